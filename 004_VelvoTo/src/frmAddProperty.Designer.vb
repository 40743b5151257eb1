<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Friend Class frmAddProperty
    Inherits System.Windows.Forms.Form
End Class
