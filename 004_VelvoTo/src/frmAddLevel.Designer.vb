<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Friend Class frmAddLevel
    Inherits System.Windows.Forms.Form
End Class
