Option Compare Text

Friend Class frmAddMeasure
	Inherits System.Windows.Forms.Form
	
	'UPGRADE_NOTE: DefInt A-Z statement was removed. Variables were explicitly declared as type Short. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="92AFD9FD-2F83-4AC7-A119-3CA11F2FEFE5"'
	
	Public gOk As Boolean
	Public gMss As String ' contiene todos los mnombres de medidas que no pueden ser usados
	
	Private Sub chk_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chk.CheckStateChanged
		Dim Index As Short = chk.GetIndex(eventSender)
        Dim a As MsgBoxResult
        If chk(0).CheckState = System.Windows.Forms.CheckState.Checked Then
            'UPGRADE_WARNING: Couldn't resolve default property of object MsgBox(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
            a = MsgBox(locale.getMessage(3543) + vbCrLf + locale.getMessage(3547), MsgBoxStyle.YesNo, miscAcc.vProdName)
            ' Unchecking raises this event again, but the prompt only runs when checked.
            If a <> MsgBoxResult.Yes Then chk(0).CheckState = System.Windows.Forms.CheckState.Unchecked ' ver si lo quiere esconder
        End If

    End Sub

    Private Sub cmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd.Click
        Dim Index As Short = cmd.GetIndex(eventSender)
        Select Case Index
            Case 0 ' aceptar
                If DataGridView1.RowCount < 1 Then MsgBox(locale.getMessage(3544), MsgBoxStyle.OkOnly, miscAcc.vProdName) : Exit Sub
                If txt(0).Text = "" Then MsgBox(locale.getMessage(3545), MsgBoxStyle.OkOnly, miscAcc.vProdName) : Exit Sub
                ' ver si la medida ya existe
                If InStr(1, gMss, txt(0).Text, CompareMethod.Text) > 0 Then MsgBox(locale.getMessage(3546), MsgBoxStyle.OkOnly, miscAcc.vProdName) : Exit Sub
                ' Ensures callers always read a selected aggregate and type.
                If cmb(0).SelectedIndex = -1 Then cmb(0).SelectedIndex = 0
                If cmb(2).SelectedIndex = -1 Then cmb(2).SelectedIndex = 0
                gOk = True
            Case 1 ' cancelar
                gOk = False
        End Select
        ' Closing a dialog shown with ShowDialog does not dispose it; Mono only enables the forms behind it again on close.
        Me.Close()
    End Sub

    Private Sub frmAddMeasure_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' An edit has chosen the measure's own entries before Show; a new measure starts at the first.
        If cmb(0).SelectedIndex = -1 Then cmb(0).SelectedIndex = 0
        If cmb(1).SelectedIndex = -1 Then cmb(1).SelectedIndex = 0 ' default
        If cmb(2).SelectedIndex = -1 Then cmb(2).SelectedIndex = 0 ' ignorar campo
    End Sub

    Private Sub DataGridView1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataGridView1.Click

        Dim i, Index As Integer

        ' No current row when the grid is empty.
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub

        With DataGridView1

            If .CurrentRow.Index >= 0 Then
                If txt(0).Text = "" Then
                    ' Proposes the name from column 2 only while the name box is empty, so a typed
                    ' name is never overwritten.
                    txt(0).Text = .CurrentRow.Cells(2).Value.ToString()
                End If
            End If

        End With

        ' The aggregate list is rebuilt on each click. Sum, max and min are offered only when
        ' column 3 matches message 3011; count is always offered.
        With cmb(0)
            Index = .SelectedIndex

            ' Removing from the end keeps the remaining indexes from shifting.
            For i = .Items.Count - 1 To 0 Step -1
                .Items.RemoveAt(i)
            Next

            ' numericos
            If DataGridView1.CurrentRow.Cells(3).Value.ToString() = locale.getMessage(3011) Then
                .Items.Add(locale.getMessage(3501)) ' sum
            End If
            .Items.Add(locale.getMessage(3502)) ' count
            If DataGridView1.CurrentRow.Cells(3).Value.ToString() = locale.getMessage(3011) Then
                .Items.Add(locale.getMessage(3503)) ' max
                .Items.Add(locale.getMessage(3504)) ' min
            End If

            ' Keeps the earlier choice only if it still exists. For example, index 2 (max) on a
            ' numeric field falls back to 0 after picking a text field, where only count remains.
            ' Index 0 means sum for numeric fields and count otherwise.
            If Index >= .Items.Count Or Index = -1 Then .SelectedIndex = 0 Else .SelectedIndex = Index

        End With
    End Sub

    Private Sub txt_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt.Enter
        Dim Index As Short = txt.GetIndex(eventSender)
        sel(txt(Index))
    End Sub

End Class
