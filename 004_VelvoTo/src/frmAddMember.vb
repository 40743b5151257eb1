Option Compare Text
Option Strict Off
Option Explicit On

''' <summary>
''' Dialog for one calculated member. The caller fills DataGridView1, cmb(0) and gDimLevel, then
''' reads gOk and the controls after ShowDialog.
''' </summary>
Friend Class frmAddMember
    Inherits System.Windows.Forms.Form

    Public gOk As Boolean   ' True when accepted (frmVelvoTo.ButtonsPages9To11.vb _cmd11_0_Click, frmVelvoTo.ButtonsPages11To13.vb _cmd11_1_Click)
    Public gDimLevel As String   ' "Dimension:Level|" entries, e.g. "Time:Year|Measures:Sales|" (frmVelvoTo.ButtonsPages9To11.vb, frmVelvoTo.ButtonsPages11To13.vb)

    Private Sub cmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd.Click
        Dim Index As Short = cmd.GetIndex(eventSender)
        Select Case Index
            Case 0 ' aceptar
                If txt(0).Text = "" Then MsgBox(locale.getMessage(3604), MsgBoxStyle.OkOnly, vProdName) : Exit Sub
                ' Callers always read a selected parent; the first one is "Measures".
                If cmb(0).SelectedIndex = -1 Then cmb(0).SelectedIndex = 0
                ' ver si el miembro ya existe: a whole "parent:name|" entry of gDimLevel, ignoring case
                If InStr(1, "|" & gDimLevel, "|" & cmb(0).Text & ":" & txt(0).Text & "|", CompareMethod.Text) > 0 Then MsgBox(locale.getMessage(3605), MsgBoxStyle.OkOnly, vProdName) : Exit Sub
                gOk = True
            Case 1 ' cancelar
                gOk = False
        End Select
        ' Closing a dialog shown with ShowDialog does not dispose it; Mono only enables the forms behind it again on close.
        Me.Close()
    End Sub

    Private Sub cmb_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmb.SelectedIndexChanged
        Dim Index As Short = cmb.GetIndex(eventSender)
        ' cmb(1) is the MDX function list of addFormulas: its help goes to Label4 and the function
        ' replaces the selected text of the formula.
        If Index = 1 And cmb(1).SelectedIndex >= 0 Then
            Label4.Text = formulasHelp(cmb(1).SelectedIndex)
            With txt(1)
                .Text = Mid(.Text, 1, .SelectionStart) & " " & cmb(1).Text & " " & Mid(.Text, .SelectionStart + .SelectionLength + 1)
            End With
        End If
    End Sub

    Private Sub DataGridView1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataGridView1.DoubleClick
        ' The member or level of the row goes into the formula at the cursor as [parent].[name].
        With DataGridView1
            If .CurrentRow Is Nothing Then Exit Sub
            txt(1).Text = Mid(txt(1).Text, 1, txt(1).SelectionStart) & "[" & .CurrentRow.Cells(0).Value.ToString & "].[" & _
                    .CurrentRow.Cells(1).Value.ToString & "]" & Mid(txt(1).Text, txt(1).SelectionStart + txt(1).SelectionLength + 1)
        End With
    End Sub

    Private Sub txt_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt.Enter
        Dim Index As Short = txt.GetIndex(eventSender)
        sel(txt(Index))
    End Sub

End Class
