Option Compare Text
Option Strict Off
Option Explicit On

''' <summary>
''' Dialog for one prompt (query parameter). The caller fills gPrompts and the controls, then
''' reads gOk and the controls after ShowDialog.
''' </summary>
Friend Class frmAddPrompt
    Inherits System.Windows.Forms.Form

    Public gOk As Boolean   ' True when accepted (frmVelvoTo.ButtonsPages1To5.vb _cmd05_0_Click, frmVelvoTo.ButtonsPages5To9.vb _cmd05_1_Click)
    Public gPrompts As String   ' existing prompt names as "A|B|" from dGCreateList (frmVelvoTo.ButtonsPages1To5.vb, frmVelvoTo.ButtonsPages5To9.vb)

    Private Sub cmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd.Click
        Dim Index As Short = cmd.GetIndex(eventSender)
        Select Case Index
            Case 0 ' aceptar
                If txt(0).Text = "" Then MsgBox(locale.getMessage(3705), MsgBoxStyle.OkOnly, vProdName) : Exit Sub
                ' Conditions name the prompt as <<name>>, so it must be a plain identifier.
                If Not validIdentifier(txt(0).Text) Then MsgBox(locale.getMessage(3706) & vbCrLf & vbCrLf & locale.getMessage(3028), MsgBoxStyle.OkOnly, vProdName) : Exit Sub
                ' Only a whole entry of gPrompts matches, ignoring case: "Year" is not refused by "Years|".
                If InStr(1, "|" & gPrompts, "|" & txt(0).Text & "|", CompareMethod.Text) > 0 Then MsgBox(locale.getMessage(3707), MsgBoxStyle.OkOnly, vProdName) : Exit Sub
                ' Callers always read a selected type.
                If cmb(0).SelectedIndex = -1 Then cmb(0).SelectedIndex = 0
                gOk = True
            Case 1 ' cancelar
                gOk = False
        End Select
        ' Closing a dialog shown with ShowDialog does not dispose it; Mono only enables the forms behind it again on close.
        Me.Close()
    End Sub

    Private Sub txt_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt.Enter
        Dim Index As Short = txt.GetIndex(eventSender)
        sel(txt(Index))
    End Sub

End Class
