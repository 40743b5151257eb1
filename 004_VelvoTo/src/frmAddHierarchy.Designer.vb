<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Friend Class frmAddHierarchy
    Inherits System.Windows.Forms.Form
End Class
