Option Compare Text
Option Strict Off
Option Explicit On

''' <summary>
''' Dialog for one prompt (query parameter). The caller fills gPrompts and the controls, then
''' reads gOk and the controls after ShowDialog.
''' </summary>
Friend Class frmAddPrompt
    Inherits System.Windows.Forms.Form

    Public gOk As Boolean   ' True when accepted (frmVelvoTo.5.vb _cmd05_0_Click, frmVelvoTo.6.vb _cmd05_1_Click)
    Public gPrompts As String   ' existing prompt names as "A|B|" from dGCreateList (frmVelvoTo.5.vb/6.vb)

End Class
