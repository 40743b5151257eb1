<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Friend Class frmAddDimensionOption
    Inherits System.Windows.Forms.Form
End Class
