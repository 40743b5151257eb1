<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Friend Class frmAddDimension
    Inherits System.Windows.Forms.Form
End Class
