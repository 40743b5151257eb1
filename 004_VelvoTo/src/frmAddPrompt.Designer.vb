<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Friend Class frmAddPrompt
    Inherits System.Windows.Forms.Form
End Class
