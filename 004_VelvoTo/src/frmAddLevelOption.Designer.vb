<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Friend Class frmAddLevelOption
    Inherits System.Windows.Forms.Form
End Class
