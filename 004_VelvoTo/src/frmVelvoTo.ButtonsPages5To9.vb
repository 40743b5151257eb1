' Click handlers for the buttons on pages 5 to 9 of the form: the prompts grid dg05_0 and its
' row-aligned partner dg05_1, the conditions grid dg06_0, the field grid dg07_0, the SQL view and
' edit actions, and the measures grid dg09_0. The available fields come from dg03_0, which these
' handlers only read. They fill dialogs with the column values, fill them back in when the dialog
' reports gOk, and resize the grid. The SQL handlers share g_sql: while it is empty a statement is
' built with genSQL, otherwise the stored text is used as is. Every handler sends runtime errors
' to its L label, which logs the handler name with Err.Description and clears the error, so a
' failure only ends that click.
Option Compare Text
Option Strict Off
Option Explicit On

Imports System.Data.Odbc
Imports System.Data.OleDb

Partial Friend Class frmVelvoTo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Its Text is passed as the first argument to addFormulas when the condition dialog is
    ''' prepared.
    ''' </summary>
    Public WithEvents lblDatabase As System.Windows.Forms.Label

    'Filtro 5
    Private Sub _cmd05_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _cmd05_1.Click
        On Error GoTo L1
        Dim dia As New frmAddPrompt
        initDialog(dia)
        With dg05_0
            ' Returns before the dialog is shown, because an empty grid has no CurrentRow to read.
            If Not ((.RowCount) > 0) Then Exit Sub

            With .CurrentRow
                dia.txt(0).Text = .Cells(0).Value.ToString
                dia.txt(1).Text = .Cells(1).Value.ToString
                ' The mapping is not in column order: txt(2) holds column 3 and cmb(0) holds
                ' column 2. The write-back below mirrors it, so change both together if the
                ' columns move.
                dia.txt(2).Text = .Cells(3).Value.ToString
                setListIndex(dia.cmb(0), .Cells(2).Value.ToString)
                ' The list is built from column 0, with the current row's name as the third
                ' argument; the measure handlers pass "" when adding and the current name when
                ' editing.
                dia.gPrompts = dGCreateList(dg05_0, 0, .Cells(0).Value.ToString)
                dia.ShowDialog()
                ' On cancel the row stays as it was, but the grid is still resized below.
                If dia.gOk Then
                    .Cells(0).Value = dia.txt(0).Text
                    .Cells(1).Value = dia.txt(1).Text
                    .Cells(2).Value = dia.cmb(0).Text
                    .Cells(3).Value = dia.txt(2).Text
                End If
            End With
            dGReSizeGrid(dg05_0)
        End With
        Exit Sub
        Resume
L1:
        writeLog("_cmd05_1_Click: " + Err.Description, False)
        Err.Clear()
    End Sub

    Private Sub _cmd05_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _cmd05_2.Click
        On Error GoTo L1
        ' The index is read before dGRemoveRow acts on dg05_0, so both grids lose the row at the
        ' same position.
        If dg05_0.RowCount > 0 Then dg05_1.Rows.RemoveAt(dg05_0.CurrentRow.Index) ' keeps dg05_1 row-aligned with dg05_0
        dGRemoveRow(dg05_0)
        Exit Sub
        Resume
L1:
        writeLog("_cmd05_2_Click: " + Err.Description, False)
        Err.Clear()
    End Sub

    Private Sub _cmd05_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _cmd05_3.Click
        Dim l_row As Integer
        Dim l_row_ant As Integer

        On Error GoTo L1
        Dim dia As New frmAddPrompt()
        initDialog(dia)
        With dg05_0

            If .RowCount = 0 Then Exit Sub

            'Fila activa
            l_row = .CurrentRow.Index

            ' The top row cannot move up: index 0 fails the test and nothing happens, while index
            ' 3 swaps with index 2.
            If l_row >= 1 And l_row < .RowCount Then
                l_row_ant = l_row - 1
                ' The selection is cleared first, so only the moved row is selected afterwards.
                .ClearSelection()
                dGSwapRow(dg05_0, l_row, l_row_ant)
                ' Swapping the same pair in dg05_1 keeps the two grids row-aligned.
                dGSwapRow(dg05_1, l_row, l_row_ant)
                ' The current cell follows the moved row, so repeated clicks keep moving the same
                ' row.
                .CurrentCell = .Rows(l_row_ant).Cells(2)
                .CurrentRow.Selected = True
            End If
        End With
        Exit Sub
        Resume
L1:
        writeLog("_cmd05_3_Click: " + Err.Description, False)
        Err.Clear()
    End Sub

    Private Sub _cmd05_4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _cmd05_4.Click
        Dim l_row As Integer
        Dim l_row_sig As Integer

        On Error GoTo L1
        Dim dia As New frmAddPrompt()
        initDialog(dia)
        With dg05_0

            If .RowCount = 0 Then Exit Sub

            'Fila activa
            l_row = .CurrentRow.Index

            ' The last row cannot move down: with 4 rows, index 3 fails 3 < 3.
            If l_row >= 0 And l_row < .RowCount - 1 Then

                l_row_sig = l_row + 1

                .ClearSelection()
                dGSwapRow(dg05_0, l_row, l_row_sig)
                dGSwapRow(dg05_1, l_row, l_row_sig)
                .CurrentCell = .Rows(l_row_sig).Cells(2)
                .CurrentRow.Selected = True
            End If
        End With
        Exit Sub
        Resume
L1:
        writeLog("_cmd05_4_Click: " + Err.Description, False)
        Err.Clear()
    End Sub


    'Filtro 6
    Private Sub _cmd06_0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _cmd06_0.Click
        Dim idx As Integer
        Dim lRow As Integer
        Dim sValues() As String
        Dim comb As DataGridViewComboBoxColumn

        On Error GoTo L1
        ' The default instance keeps its state between calls, hence the clearing of rows, combos
        ' and text boxes below.
        Dim dia As frmAddCondition = frmAddCondition
        initDialog(dia)
        dia.DataGridView1.Rows.Clear() ' the default instance keeps the columns of the last time
        ' The dialog grid gets a copy of the field list in dg03_0, and the chosen row's column 4
        ' becomes the condition's field.
        dGCopyGrid(dg03_0, dia.DataGridView1)
        addFormulas(lblDatabase.Text, dia.cmb(1), dia.Label2(1), "")
        With dg05_0
            ' Without prompts, the prompt combo and its label are disabled.
            If .RowCount = 0 Then
                dia.cmb(2).Enabled = False
                dia.Label2(2).Enabled = False
            Else
                dia.cmb(2).Enabled = True ' the default instance keeps a state set when no prompt was defined
                dia.Label2(2).Enabled = True
                dia.cmb(2).Items.Clear()
                For idx = 0 To .RowCount - 1
                    ' Each item reads "name   (column 1)", for example "A   (B)" for a prompt with
                    ' A in column 0 and B in column 1.
                    dia.cmb(2).Items.Add(.Rows(idx).Cells(0).Value.ToString + "   " _
                                       + "(" + .Rows(idx).Cells(1).Value.ToString + ")")
                Next
            End If
        End With

        With dg03_0
            dia.cmb(3).Items.Clear()
            ' The field combo uses the same format, from columns 3 and 4 of dg03_0.
            For idx = 0 To .RowCount - 1
                dia.cmb(3).Items.Add(.Rows(idx).Cells(3).Value.ToString + "   " _
                                   + "(" + .Rows(idx).Cells(4).Value.ToString + ")")
            Next
        End With
        dia.txt(0).Text = ""
        dia.txt(1).Text = ""
        dia.ShowDialog()

        If dia.gOk Then
            With dg06_0
                ' Indices 0 to 7 are filled, so dg06_0 needs at least 8 columns; with fewer, the
                ' assignment raises an error that is logged.
                ReDim sValues(.ColumnCount - 1)
                sValues(0) = CStr(False)
                sValues(1) = CStr(False)
                sValues(2) = dia.DataGridView1.CurrentRow.Cells(4).Value.ToString
                sValues(3) = dia.cmb(0).Text
                sValues(4) = dia.txt(0).Text
                sValues(5) = dia.txt(1).Text
                sValues(6) = ""
                sValues(7) = CStr(False)
                ' Rows.Add returns the index of the new row, which is used below to set its
                ' default.
                lRow = .Rows.Add(sValues)
                'Valor por defecto Semantica
                comb = dg06_0.Columns(6)
                ' The combo column's items are only filled on the first add, with two localized
                ' messages; each new row starts on the first of them.
                If comb.Items.Count = 0 Then
                    comb.Items.Insert(0, locale.getMessage(3034))
                    comb.Items.Insert(1, locale.getMessage(3035))
                End If
                dg06_0.Rows(lRow).Cells(6).Value = comb.Items(0)
            End With
            dGReSizeGrid(dg06_0)
        End If
        Exit Sub
        Resume
L1:
        writeLog("_cmd06_0_Click: " + Err.Description, False)
        Err.Clear()
    End Sub


    Private Sub _cmd06_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _cmd06_1.Click
        Dim idx As Integer
        Dim i As Integer

        On Error GoTo L1
        Dim dia As frmAddCondition = frmAddCondition
        initDialog(dia)
        dia.DataGridView1.Rows.Clear() ' the default instance keeps the columns of the last time
        dGCopyGrid(dg03_0, dia.DataGridView1)
        addFormulas(lblDatabase.Text, dia.cmb(1), dia.Label2(1), "")
        With dg05_0
            If .RowCount = 0 Then
                dia.cmb(2).Enabled = False
                dia.Label2(2).Enabled = False
            Else
                dia.cmb(2).Enabled = True ' the default instance keeps a state set when no prompt was defined
                dia.Label2(2).Enabled = True
                dia.cmb(2).Items.Clear()
                For idx = 0 To .RowCount - 1
                    dia.cmb(2).Items.Add(.Rows(idx).Cells(0).Value.ToString + "   " _
                                       + "(" + .Rows(idx).Cells(1).Value.ToString + ")")
                Next
            End If
        End With

        'Añadir elementos a combos
        With dg03_0
            dia.cmb(3).Items.Clear()
            For idx = 0 To .RowCount - 1
                dia.cmb(3).Items.Add(.Rows(idx).Cells(3).Value.ToString + "   " _
                                   + "(" + .Rows(idx).Cells(4).Value.ToString + ")")
            Next
        End With

        ' With no current condition row, CurrentRow is Nothing and reading its cells raises an
        ' error that goes to L1.
        With dg06_0.CurrentRow
            dia.txt(0).Text = .Cells(4).Value.ToString
            dia.txt(1).Text = .Cells(5).Value.ToString
            ' Finds the dg03_0 row whose field (column 4) matches the condition's stored field
            ' (column 2), and positions the dialog grid on that row's column 3 value. The match is
            ' case-insensitive under Option Compare Text.
            For i = 0 To dg03_0.RowCount - 1
                If .Cells(2).Value.ToString = dg03_0.Rows(i).Cells(4).Value.ToString Then
                    dGShowGrid(dia.DataGridView1, 3, dg03_0.Rows(i).Cells(3).Value.ToString)

                    Exit For
                End If
            Next
            setListIndex(dia.cmb(0), .Cells(3).Value.ToString)
            dia.ShowDialog()
            If dia.gOk Then
                ' Both flags and column 7 are reset to False on every accepted edit.
                .Cells(0).Value = False
                .Cells(1).Value = False
                .Cells(2).Value = dia.DataGridView1.CurrentRow.Cells(4).Value.ToString
                .Cells(3).Value = dia.cmb(0).Text
                .Cells(4).Value = dia.txt(0).Text
                .Cells(5).Value = dia.txt(1).Text
                ' Column 6 is set to message 3034, the first item that the add handler inserts,
                ' whatever it held before.
                .Cells(6).Value = locale.getMessage(3034)
                .Cells(7).Value = False
                dGReSizeGrid(dg06_0)
            End If
        End With
        Exit Sub
        Resume
L1:
        writeLog("_cmd06_1_Click: " + Err.Description, False)
        Err.Clear()
    End Sub


    Private Sub _cmd06_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _cmd06_2.Click
        On Error GoTo L1
        ' dGRemoveRow acts on dg06_0 alone; this grid has no partner grid.
        dGRemoveRow(dg06_0)
        dGReSizeGrid(dg06_0)
        Exit Sub
        Resume
L1:
        writeLog("_cmd06_2_Click: " + Err.Description, False)
        Err.Clear()
    End Sub

    'Filtro 7
    Private Sub _cmd07_0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _cmd07_0.Click
        Dim rCol As Integer
        Dim cadena As String
        Dim campo As String
        Dim rRow As Integer
        Dim i As Integer
        Dim encontrado As Boolean
        Dim datos() As String

        On Error GoTo L1
        ' Builds a pipe-delimited list of "column 3|column 4|" pairs for each dg03_0 field not yet
        ' in dg07_0. For example, with fields X and Y in dg03_0 and X already in dg07_0, only Y's
        ' pair is added.
        cadena = ""
        With dg03_0
            For rRow = 0 To (.RowCount - 1)
                encontrado = False
                For i = 0 To dg07_0.RowCount - 1
                    ' Option Compare Text makes this comparison case-insensitive, so a field
                    ' differing only in case counts as already added.
                    If .Rows(rRow).Cells(4).Value.ToString = dg07_0.Rows(i).Cells(4).Value.ToString Then
                        encontrado = True
                        Exit For
                    End If
                Next
                If encontrado = False Then
                    cadena = cadena & .Rows(rRow).Cells(3).Value.ToString & "|" _
                                    & .Rows(rRow).Cells(4).Value.ToString & "|"
                End If
            Next
            ' selectField receives that list and returns a field value. If no dg03_0 row holds
            ' that value in column 4, the loop below adds nothing.
            campo = selectField(cadena)
            For rRow = 0 To (.RowCount - 1)
                If .Rows(rRow).Cells(4).Value.ToString = campo Then
                    ' The array is sized by dg07_0 but filled for every dg03_0 column, so dg07_0
                    ' needs at least as many columns as dg03_0.
                    ReDim datos(dg07_0.ColumnCount - 1)
                    For rCol = 0 To .ColumnCount - 1
                        ' Option Strict Off lets the cell's Object value go into a String slot.
                        datos(rCol) = (.Rows(rRow).Cells(rCol).Value)
                    Next
                    dg07_0.Rows.Add(datos)
                    ' Only the first matching dg03_0 row is copied.
                    Exit For
                End If
            Next
            dGReSizeGrid(dg07_0)
        End With
        Exit Sub
        Resume
L1:
        writeLog("_cmd07_0_Click: " + Err.Description, False)
        Err.Clear()
    End Sub

    Private Sub _cmd07_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _cmd07_1.Click
        On Error GoTo L1
        dGRemoveRow(dg07_0)
        Exit Sub
        Resume
L1:
        writeLog("_cmd07_1_Click: " + Err.Description, False)
        Err.Clear()
    End Sub


    Private Sub _cmd07_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _cmd07_2.Click
        Dim l_row As Integer
        Dim l_row_ant As Integer

        On Error GoTo L1
        With dg07_0

            If .RowCount = 0 Then Exit Sub

            'Fila activa
            l_row = .CurrentRow.Index

            If l_row >= 1 And l_row < .RowCount Then
                l_row_ant = l_row - 1
                ' Unlike page 5, only dg07_0 is swapped; no second grid is kept aligned.
                dGSwapRow(dg07_0, l_row, l_row_ant)
                .CurrentCell = .Rows(l_row_ant).Cells(2)
                .CurrentRow.Selected = True
            End If
        End With
        Exit Sub
        Resume
L1:
        writeLog("_cmd07_2_Click: " + Err.Description, False)
        Err.Clear()
    End Sub

    Private Sub _cmd07_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _cmd07_3.Click
        Dim l_row As Integer
        Dim l_row_sig As Integer

        On Error GoTo L1
        With dg07_0

            If .RowCount = 0 Then Exit Sub

            'Fila activa
            l_row = .CurrentRow.Index

            ' Same bounds as the page 5 move down: the last row stays where it is.
            If l_row >= 0 And l_row < .RowCount - 1 Then
                l_row_sig = l_row + 1
                dGSwapRow(dg07_0, l_row, l_row_sig)
                .CurrentCell = .Rows(l_row_sig).Cells(2)
                .CurrentRow.Selected = True
            End If
        End With
        Exit Sub
        Resume
L1:
        writeLog("_cmd07_3_Click: " + Err.Description, False)
        Err.Clear()
    End Sub


    'Editor de consultas SQL
    Private Sub _cmd08_0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _cmd08_0.Click
        On Error GoTo L1
        ' This is the only call here with True. The other handlers pass False and continue only
        ' when genPrompts returns True.
        genPrompts(True)
        Exit Sub
        Resume
L1:
        writeLog("_cmd08_0_Click: " + Err.Description, False)
        Err.Clear()
    End Sub

    Private Sub _cmd08_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _cmd08_1.Click
        On Error GoTo L1
        Dim dia As frmViewData
        ' A False result stops the view, and no dialog is opened.
        If genPrompts(False) = True Then       '*** Pide los prompts si los hay

            dia = New frmViewData()
            initDialog(dia)
            ' The viewer gets the connection type and both sources from the globals; which source
            ' it uses depends on gCn_Type.
            dia.gCn_Type = g_cnType
            dia.gCn_Oledb = g_OleDbSource
            dia.gCn_Odbc = g_OdbcSource
            ' An empty g_sql means no edited statement is stored, so one is generated with genSQL.
            If g_sql = "" Then
                dia.gSql = genSQL("", True)
            Else
                dia.gSql = g_sql
            End If
            ' The query runs before the dialog is shown, and the dialog only opens when sqlRefresh
            ' left gErr False.
            dia.sqlRefresh()
            If dia.gErr = False Then dia.ShowDialog()
        End If
        Exit Sub
        Resume
L1:
        writeLog("_cmd08_1_Click: " + Err.Description, False)
        Err.Clear()
    End Sub

    Private Sub _cmd08_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _cmd08_2.Click
        On Error GoTo L1
        ' Clearing g_sql makes the next view or edit build the statement again with genSQL.
        g_sql = ""
        Exit Sub
        Resume
L1:
        writeLog("_cmd08_2_Click: " + Err.Description, False)
        Err.Clear()
    End Sub

    Private Sub _cmd08_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _cmd08_3.Click
        On Error GoTo L2
        Dim dia As frmSql
        If genPrompts(False) = True Then       '*** Pide los prompts si los hay

            dia = New frmSql()
            initDialog(dia)
            dia.gCn_Type = g_cnType
            dia.gCn_Oledb = g_OleDbSource
            dia.gCn_Odbc = g_OdbcSource
            If g_sql = "" Then
                dia.txtSql.Text = genSQL("", True)
            Else
                dia.txtSql.Text = g_sql
            End If
            dia.ShowDialog()
            ' On OK the edited text becomes g_sql. On cancel g_sql is emptied, so any edits kept
            ' from earlier are dropped as well.
            If dia.gOk <> False Then
                g_sql = dia.txtSql.Text
            Else
                g_sql = ""
            End If
        End If
        Exit Sub
        Resume
L2:
        writeLog("_cmd08_3_Click: " + Err.Description, False)
        Err.Clear()
    End Sub

    Private Sub _cmd08_4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _cmd08_4.Click
        On Error GoTo L1
        ' Passes False to saveFile.
        saveFile(False)
        Exit Sub
        Resume
L1:
        writeLog("_cmd08_4_Click: " + Err.Description, False)
        Err.Clear()
    End Sub

    'Añadir medidas
    Private Sub _cmd09_0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _cmd09_0.Click
        Dim rRow As Integer
        Dim datos() As String

        On Error GoTo L1
        Dim dia As New frmAddMeasure

        initDialog(dia)

        ' The With block only gets the reference. The IsNot Nothing test guards the cell read when
        ' the grid has no current row.
        With dg09_0.CurrentRow
            If dg09_0.CurrentRow IsNot Nothing Then
                ' actDimension is called with "A" on the current measure's column 1 before the
                ' dialog, and later with "M" on the new measure's column 1.
                actDimension(.Cells(1).Value.ToString, "A")
            End If
        End With

        With dia.DataGridView1
            ' Columns 2 to 5 of dg03_0 become columns 0 to 3 of the dialog grid.
            For rRow = 0 To dg03_0.RowCount - 1
                ReDim datos(.ColumnCount - 1)
                datos(0) = dg03_0.Rows(rRow).Cells(2).Value.ToString
                datos(1) = dg03_0.Rows(rRow).Cells(3).Value.ToString
                datos(2) = dg03_0.Rows(rRow).Cells(4).Value.ToString
                datos(3) = dg03_0.Rows(rRow).Cells(5).Value.ToString
                .Rows.Add(datos)
            Next
        End With
        dGReSizeGrid(dia.DataGridView1)

        With dia
            ' Passes the measures' column 2 with "" as the third argument, since a new measure has
            ' no current name.
            .gMss = dGCreateList(dg09_0, 2, "")
            .ShowDialog()
        End With

        If dia.gOk Then
            With dg09_0
                ReDim datos(.ColumnCount - 1)
                ' Dialog grid columns 1 and 2 are dg03_0 columns 3 and 4, so column 1 of a measure
                ' holds the same field value that dg03_0 keeps in column 4.
                datos(0) = dia.DataGridView1.CurrentRow.Cells(1).Value.ToString
                datos(1) = dia.DataGridView1.CurrentRow.Cells(2).Value.ToString
                datos(2) = dia.txt(0).Text
                datos(3) = dia.cmb(0).Text
                datos(4) = dia.cmb(1).Text
                datos(5) = dia.cmb(2).Text
                ' Hidden is stored as a Boolean, as an edit and an opened definition store it.
                .Rows(.Rows.Add(datos)).Cells(6).Value = (dia.chk(0).CheckState = CheckState.Checked)
                actDimension(datos(1), "M")
            End With
        End If
        Exit Sub
        Resume
L1:
        writeLog("_cmd09_0_Click: " + Err.Description, False)
        Err.Clear()
    End Sub

    Private Sub _cmd09_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _cmd09_1.Click
        Dim rRow As Integer

        Dim datos() As String

        On Error GoTo L1
        On Error GoTo L1

        Dim dia As New frmAddMeasure

        initDialog(dia)

        With dg09_0.CurrentRow
            ' Reading Index on a missing current row raises an error, so with no measures the
            ' handler ends in L1.
            If .Index >= 0 Then
                actDimension(.Cells(1).Value.ToString, "A")
            End If
        End With

        With dia.DataGridView1
            For rRow = 0 To dg03_0.RowCount - 1
                ReDim datos(.ColumnCount - 1)
                datos(0) = dg03_0.Rows(rRow).Cells(2).Value.ToString
                datos(1) = dg03_0.Rows(rRow).Cells(3).Value.ToString
                datos(2) = dg03_0.Rows(rRow).Cells(4).Value.ToString
                datos(3) = dg03_0.Rows(rRow).Cells(5).Value.ToString
                .Rows.Add(datos)
            Next
        End With
        dGReSizeGrid(dia.DataGridView1)

        rRow = dg09_0.CurrentRow.Index
        ' This range check only passes for an existing row, so no edit happens otherwise.
        If rRow >= 0 And rRow <= dg09_0.RowCount - 1 Then

            actDimension(dg09_0.CurrentRow.Cells(1).Value.ToString, "A")

            With dia
                ' Positions the dialog grid by its column 2, the dg03_0 column 4 value that was
                ' stored in the measure's column 1 when it was added.
                dGShowGrid(.DataGridView1, 2, dg09_0.CurrentRow.Cells(1).Value.ToString)
                .txt(0).Text = dg09_0.CurrentRow.Cells(2).Value.ToString
                setListIndex(.cmb(0), dg09_0.CurrentRow.Cells(3).Value.ToString)
                setListIndex(.cmb(1), dg09_0.CurrentRow.Cells(4).Value.ToString)
                setListIndex(.cmb(2), dg09_0.CurrentRow.Cells(5).Value.ToString)
                ' Compares the stored Boolean's text with "True", without regard to case, and maps
                ' the result to 1 for Checked or 0 for Unchecked.
                .chk(0).CheckState = IIf(dg09_0.CurrentRow.Cells(6).Value.ToString = "True", 1, 0)
                ' Passes the current measure's name as the third argument, as the prompt edit
                ' does.
                .gMss = dGCreateList(dg09_0, 2, dg09_0.CurrentRow.Cells(2).Value.ToString)
                .ShowDialog()
            End With

            If dia.gOk Then
                With dg09_0.CurrentRow
                    .Cells(0).Value = dia.DataGridView1.CurrentRow.Cells(1).Value.ToString
                    .Cells(1).Value = dia.DataGridView1.CurrentRow.Cells(2).Value.ToString
                    .Cells(2).Value = dia.txt(0).Text
                    .Cells(3).Value = dia.cmb(0).Text
                    .Cells(4).Value = dia.cmb(1).Text
                    .Cells(5).Value = dia.cmb(2).Text
                    ' Stores a Boolean, as the add handler does.
                    .Cells(6).Value = IIf(dia.chk(0).CheckState = CheckState.Checked, True, False)
                    actDimension(.Cells(1).Value.ToString, "M")
                End With

            End If
        End If

        Exit Sub
        Resume
L1:
        writeLog("_cmd09_1_Click: " + Err.Description, False)
        Err.Clear()
    End Sub

    Private Sub _cmd09_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _cmd09_2.Click

        Dim l_row As Integer

        On Error GoTo L1
        With dg09_0
            If .RowCount = 0 Then Exit Sub
            l_row = .CurrentRow.Index
            ' The cell is read and passed to actDimension before RemoveAt, because the row's
            ' values are gone after removal.
            actDimension(.CurrentRow.Cells(1).Value.ToString, "A")
            .Rows.RemoveAt(l_row)
        End With
        Exit Sub
        Resume
L1:
        writeLog("_cmd09_2_Click: " + Err.Description, False)
        Err.Clear()
    End Sub

    Private Sub _cmd09_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _cmd09_3.Click
        Dim l_row As Integer

        Dim l_row_ant As Integer

        On Error GoTo L1
        With dg09_0

            If .RowCount = 0 Then Exit Sub
            ' ClearSelection does not move the current cell, so CurrentRow below is still the row
            ' the user had.
            .ClearSelection()
            'Fila activa
            l_row = .CurrentRow.Index

            ' Same bounds as the other move-up handlers: index 0 stays, and index 2 swaps with 1.
            ' Only dg09_0 is swapped.
            If l_row >= 1 And l_row < .RowCount Then
                l_row_ant = l_row - 1
                dGSwapRow(dg09_0, l_row, l_row_ant)
                .CurrentCell = .Rows(l_row_ant).Cells(2)
                .CurrentRow.Selected = True
            End If
        End With

        Exit Sub
        Resume
L1:
        writeLog("_cmd09_3_Click: " + Err.Description, False)
        Err.Clear()
    End Sub

End Class
