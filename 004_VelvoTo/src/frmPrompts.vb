' Collects a value for each prompt in a grid, where column 1 holds the prompt's type and column 2
' its value, and reports the result through the public fields. The accept button can check every
' value, then sets vOk and closes the form. The reject button clears vOk and closes it, so callers
' read vOk once the form is gone. The third button writes the value column to a text file, one
' line per row, and leaves the form open. vCubeName is the default file name until a file has been
' chosen.
Imports VB = Microsoft.VisualBasic

Imports ADODB

Friend Class frmPrompts
	Inherits System.Windows.Forms.Form
	Public vLanguageId As miscAcc.LorvoRoLanguageIds
	''' <summary>
	''' Set True only when accept passes validation and False by reject, so the caller can tell the
	''' two apart after the form closes.
	''' </summary>
	Public vOk As Boolean
	Public vCubeName As String
	Private Sub cmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd.Click
        ' cmd is a button array, and the index says which button fired: 0 accept, 1 reject, 2
        ' save.
        Dim Index As Short = cmd.GetIndex(eventSender)
        Dim i, a As Integer
        Select Case Index
            Case 0 'Acepta
                ' Checking stops at the first bad row, shows a message and exits before vOk is
                ' set, so the form stays open for the value to be corrected.
                If chkVerify.CheckState = System.Windows.Forms.CheckState.Checked Then
                    With DataGridView1
                        For i = 0 To .RowCount - 1
                            If .Rows(i).Cells(2).Value.ToString = "" Then
                                MsgBox(locale.getMessage(4804), MsgBoxStyle.OkOnly, miscAcc.vProdName)
                                Exit Sub
                            End If
                            ' Type names are matched against localized messages, so column 1 must
                            ' hold text in the current language. Rows of any other type only need
                            ' a non-empty value.
                            Select Case .Rows(i).Cells(1).Value.ToString
                                Case locale.getMessage(3010) 'Fecha
                                    If Not IsDate(.Rows(i).Cells(2).Value.ToString) Then
                                        .CurrentCell = DataGridView1.Rows(i).Cells(2)
                                        .CurrentCell.Selected = True
                                        MsgBox(locale.getMessage(4805), MsgBoxStyle.OkOnly, miscAcc.vProdName)
                                        Exit Sub
                                    End If
                                Case locale.getMessage(3011) 'Numerico
                                    If Not IsNumeric(.Rows(i).Cells(2).Value.ToString) Then
                                        .CurrentCell = DataGridView1.Rows(i).Cells(2)
                                        .CurrentCell.Selected = True
                                        MsgBox(locale.getMessage(4806), MsgBoxStyle.OkOnly, miscAcc.vProdName)
                                        Exit Sub
                                    End If
                            End Select
                        Next i
                    End With
                End If
                vOk = True
            Case 1 'Rechaza
                vOk = False
            Case 2 'Escoger
                With dlgSave
                    ' Any error in the save path jumps to Salir1, which closes the file and says
                    ' why, leaving the dialog open as after a save.
                    On Error GoTo Salir1
                    .Title = locale.getMessage(4809)
                    ' lblArch(1) keeps the last chosen file, so a second save offers that file
                    ' rather than the cube name.
                    If lblArch.Item(1).Text = "" Then
                        .FileName = vCubeName
                    Else
                        .FileName = lblArch.Item(1).Text
                    End If
                    .Filter = locale.getMessage(4810)
                    If .ShowDialog() <> DialogResult.OK Then Exit Sub
                    If .FileName <> "" Then
                        lblArch.Item(1).Text = .FileName
                    End If
                    If lblArch.Item(1).Text = "" Then
                        MsgBox(locale.getMessage(4812), MsgBoxStyle.OkOnly, miscAcc.vProdName)
                        Exit Sub
                    End If
                    a = FreeFile()
                    ' The user is asked before the file is opened, so answering No leaves any
                    ' existing file untouched.
                    If MsgBox(locale.getMessage(4811), MsgBoxStyle.YesNo, miscAcc.vProdName) = MsgBoxResult.Yes Then
                        ' Output mode replaces whatever the file held before.
                        FileOpen(a, lblArch.Item(1).Text, OpenMode.Output)
                        With DataGridView1
                            For i = 0 To .RowCount - 1
                                PrintLine(a, .Rows(i).Cells(2).Value.ToString) ' Write information in it.
                            Next i
                        End With
                        FileClose(a)
                    End If
                    ' Keeps normal flow out of the handler below and skips Me.Close, so saving
                    ' never ends the dialog.
                    Exit Sub
Salir1:
                    Dim reason As String = Err.Description ' read before getMessage, whose On Error clears Err
                    FileClose(a)
                    MsgBox(locale.getMessage(4813) & reason, MsgBoxStyle.OkOnly, miscAcc.vProdName)
                    Exit Sub
                End With
        End Select
        Me.Close()
    End Sub
    Private Sub DataGridView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView1.DoubleClick
        Dim Fila As Integer
        Dim Columna As Integer
        Fila = DataGridView1.CurrentRow.Index
        Columna = DataGridView1.CurrentCell.ColumnIndex
        ' A double click outside any cell gives no valid position, so it is ignored.
        If Columna < 0 Or Fila < 0 Then
            Exit Sub
        Else
            ' Only the exact text DATE is acted on, unlike the localized names used in validation.
            ' For the row at index 3, the value cell becomes 3.
            Select Case DataGridView1.Rows(Fila).Cells(1).Value.ToString
                Case "DATE"
                    DataGridView1.Rows(Fila).Cells(2).Value = Fila
                Case Else
            End Select
        End If
    End Sub
End Class
