Option Compare Text
Option Strict Off
Option Explicit On

''' <summary>
''' Dialog for defining hierarchies. The caller reads vOk after ShowDialog.
''' </summary>
Friend Class frmAddHierarchy
    Inherits System.Windows.Forms.Form

    Public vOk As Boolean   ' True when the dialog was accepted (frmVelvoTo.7.vb _cmd10_6_Click)

End Class
