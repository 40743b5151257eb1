<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Friend Class frmAddMember
    Inherits System.Windows.Forms.Form
End Class
