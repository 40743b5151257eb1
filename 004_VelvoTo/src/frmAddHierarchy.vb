Option Compare Text
Option Strict Off
Option Explicit On

''' <summary>
''' Dialog for defining hierarchies. The caller reads vOk after ShowDialog.
''' </summary>
Friend Class frmAddHierarchy
    Inherits System.Windows.Forms.Form

    Public vOk As Boolean   ' True when the dialog was accepted (frmVelvoTo.ButtonsPages9To11.vb _cmd10_6_Click)

    Private Sub cmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd.Click
        ' cmd(0) accepts, cmd(1) cancels; the caller reads vOk after the dialog closes.
        vOk = (cmd.GetIndex(eventSender) = 0)
        Me.Close()
    End Sub

End Class
