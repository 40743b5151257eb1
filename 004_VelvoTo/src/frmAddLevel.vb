Option Compare Text
Option Strict Off
Option Explicit On

''' <summary>
''' Dialog for one level of a dimension. editLevel (frmVelvoTo.LevelsAndGrids.vb) fills the g*/go* fields,
''' the text boxes and DataGridView1 (six property columns), then reads them back when gOk is True.
''' </summary>
Friend Class frmAddLevel
    Inherits System.Windows.Forms.Form

    Public gOk As Boolean   ' True when accepted (frmVelvoTo.LevelsAndGrids.vb editLevel)
    Public gLevels As String   ' names of the sibling levels as "Year|Month|" (frmVelvoTo.LevelsAndGrids.vb editLevel)
    Public gCols As String   ' selectable columns as "col3|col4|" pairs (frmVelvoTo.LevelsAndGrids.vb editLevel)
    Public goOrder As Integer   ' order code, dg10_1 cell 5; empty is 0 (frmVelvoTo.LevelsAndGrids.vb editLevel)
    Public goOrderField As String   ' order field, dg10_1 cell 6 (frmVelvoTo.LevelsAndGrids.vb editLevel)
    Public goHide As Boolean   ' hidden flag, dg10_1 cell 7, via CBool2 and CInt (frmVelvoTo.LevelsAndGrids.vb editLevel)
    Public goHideIf As Integer   ' hide-member-if code, dg10_1 cell 8; empty is 0 (frmVelvoTo.LevelsAndGrids.vb editLevel)
    Public goOptions As String   ' option flags, dg10_1 cell 9 (frmVelvoTo.LevelsAndGrids.vb editLevel)
    Public goRootIf As Integer   ' root-member-if code, dg10_1 cell 10; empty is 0 (frmVelvoTo.LevelsAndGrids.vb editLevel)

    ' cmd(0) picks the column into txt(1); cmd(1) adds a property, cmd(2) removes the current one and
    ' a double click edits it; cmd(4) opens the options; cmd(5) accepts and cmd(6) cancels.
    Private Sub cmd_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmd.Click
        Dim Index As Short = cmd.GetIndex(eventSender)
        Select Case Index
            Case 0 ' campo
                Dim c As String
                c = selectField(gCols)
                If c <> "" Then
                    txt(1).Text = c
                    If txt(0).Text = "" Then txt(0).Text = c
                End If
            Case 1 ' agregar propiedad
                editProperty(-1)
            Case 2 ' eliminar propiedad
                If Not DataGridView1.CurrentRow Is Nothing Then DataGridView1.Rows.RemoveAt(DataGridView1.CurrentRow.Index)
            Case 4 ' opciones
                Dim f As New frmAddLevelOption
                initDialog(f)
                f.gCols = gCols
                f.goOrder = goOrder : f.goOrderField = goOrderField : f.goHide = goHide
                f.goHideIf = goHideIf : f.goOptions = goOptions : f.goRootIf = goRootIf
                f.ShowDialog()
                If f.gOk Then
                    goOrder = f.goOrder : goOrderField = f.goOrderField : goHide = f.goHide
                    goHideIf = f.goHideIf : goOptions = f.goOptions : goRootIf = f.goRootIf
                End If
                f.Close()
            Case 5 ' aceptar
                If txt(0).Text = "" Then MsgBox(locale.getMessage(3401), MsgBoxStyle.OkOnly, miscAcc.vProdName) : Exit Sub
                ' gLevels lists the other levels of the dimension as "name|".
                If InStr(1, "|" & gLevels, "|" & txt(0).Text & "|", CompareMethod.Text) > 0 Then MsgBox(locale.getMessage(3402), MsgBoxStyle.OkOnly, miscAcc.vProdName) : Exit Sub
                gOk = True
                Me.Close()
            Case 6 ' cancelar
                gOk = False
                Me.Close()
        End Select
    End Sub

    ''' <summary>
    ''' Opens frmAddProperty on row r of DataGridView1, or on a new row when r is -1, and writes the
    ''' six columns back on OK: name, column, sort flag, type, hidden flag, caption.
    ''' </summary>
    Private Sub editProperty(ByVal r As Integer)
        Dim f As New frmAddProperty
        Dim i As Integer
        initDialog(f)
        f.gCols = gCols
        f.gProps = ""
        With DataGridView1
            For i = 0 To .RowCount - 1
                If i <> r Then f.gProps = f.gProps & .Rows(i).Cells(0).Value.ToString & "|"
            Next
            If r >= 0 Then
                f.txt(0).Text = .Rows(r).Cells(0).Value.ToString
                f.txt(1).Text = .Rows(r).Cells(1).Value.ToString
                f.chk(0).Checked = (.Rows(r).Cells(2).Value.ToString <> "0")
                setListIndex(f.cmb(0), .Rows(r).Cells(3).Value.ToString)
                f.chk(1).Checked = (.Rows(r).Cells(4).Value.ToString <> "0")
                f.txt(2).Text = .Rows(r).Cells(5).Value.ToString
            End If
            f.ShowDialog()
            If f.gOk Then
                Dim row() As String = {f.txt(0).Text, f.txt(1).Text, IIf(f.chk(0).Checked, "1", "0"), _
                    f.cmb(0).Text, IIf(f.chk(1).Checked, "1", "0"), f.txt(2).Text}
                If r < 0 Then
                    .Rows.Add(row)
                Else
                    .Rows(r).SetValues(row)
                End If
            End If
        End With
        f.Close()
    End Sub

    Private Sub DataGridView1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataGridView1.DoubleClick
        If Not DataGridView1.CurrentRow Is Nothing Then editProperty(DataGridView1.CurrentRow.Index)
    End Sub

    Private Sub txt_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txt.Enter
        sel(txt(txt.GetIndex(eventSender)))
    End Sub

End Class
