' Button and checkbox handlers for the form's first five pages, which hold the connection, tables,
' columns, joins and prompts grids. Page 1 fills a DSN list or builds an OLE DB connection from
' the data link dialog. That connection is stored with the ODBC one and the connection type in
' shared globals that the column dialogs read later. The column grid dg03_0 and the prompt grid
' dg05_0 each have a companion grid (dg03_1, dg05_1) that gains, loses and swaps rows with them,
' so both stay aligned by index. Each handler sends any runtime error to writeLog with its own
' name and then clears it.
Option Compare Text
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System
Imports System.Windows.Forms
Imports System.ComponentModel
Partial Friend Class frmVelvoTo
    Inherits System.Windows.Forms.Form

    Public WithEvents _cmd12_0 As System.Windows.Forms.Button
    ''' <summary>
    ''' Enabled and disabled together with the location labels and option buttons by _chk12_4.
    ''' </summary>
    Public WithEvents _cmd12_1 As System.Windows.Forms.Button

    ''' <summary>
    ''' Visual styles are switched on before InitializeComponent so the controls are created with
    ''' them. A failed license check ends the application before the form is used.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        Application.EnableVisualStyles()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        Try
            ' LicenseManager.Validate throws LicenseException when no valid license exists; the
            ' handler shows its message and then End stops the process at once.
            _license = LicenseManager.Validate(GetType(frmVelvoTo), Me)
        Catch ex As LicenseException
            MsgBox(ex.Message.ToString, , My.Application.Info.Title)
            End
        End Try
    End Sub

    ''' <summary>
    ''' Lists the available DSNs into _cmb01_1; like the other page 1 handler, it passes True as
    ''' writeLog's second argument, where the later pages pass False.
    ''' </summary>
    Private Sub _cmd01_0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _cmd01_0.Click
        On Error GoTo hError

        Call GetDSNs(_cmb01_1)

        Exit Sub
hError:
        Call writeLog("_cmd01_0_Click: " & Err.Description, True)
        Err.Clear()
    End Sub

    ''' <summary>
    ''' Opens the data link dialog and turns the ADO connection it returns into the OLE DB
    ''' connection kept in g_OleDbSource for the later column dialogs.
    ''' </summary>
    Private Sub _cmd01_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _cmd01_1.Click

        Dim cn As New ADODB.Connection

        On Error GoTo hError

        Dim dataLink As New MSDASC.DataLinks
        With dataLink
            ' Passing the form's window handle makes the data link dialog owned by this form.
            .hWnd = Me.Handle.ToInt32
        End With
        cn = dataLink.PromptNew

        ' When the dialog returns no connection, g_OleDbSource and the text box keep their earlier
        ' values.
        If cn IsNot Nothing Then
            g_OleDbSource = New OleDb.OleDbConnection(cn.ConnectionString)
            ' Resume Next only guards the copy into the text box, so a failure there skips the
            ' display without logging; the normal handler is restored right after.
            If g_OleDbSource IsNot Nothing Then On Error Resume Next : _txt01_1.Text = g_OleDbSource.ConnectionString : On Error GoTo hError
        End If

        Exit Sub
hError:
        Call writeLog("_cmd01_1_Click: " & Err.Description, True)
        Err.Clear()
    End Sub


    ''' <summary>
    ''' Checking the box enables the location labels, _cmd12_1 and both option buttons, and
    ''' unchecking disables them; IIf yields an Object that Option Strict Off converts to Boolean.
    ''' </summary>
    Private Sub _chk12_4_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _chk12_4.CheckStateChanged
        Dim value As Boolean

        On Error GoTo hError

        value = IIf(_chk12_4.CheckState = System.Windows.Forms.CheckState.Checked, True, False)

        _lbl12Loc_1.Enabled = (value)
        _lbl12Loc_2.Enabled = (value)
        _cmd12_1.Enabled = (value)
        _opt12_0.Enabled = (value)
        _opt12_1.Enabled = (value)

        Exit Sub
hError:
        Call writeLog("_chk12_4_CheckStateChanged: " & Err.Description, False)
        Err.Clear()
    End Sub

    ''' <summary>
    ''' The dialog gets a copy of the table catalog grid dg02_0 and the aliases already in column 3
    ''' of dg02_1. On OK the picked row's first three cells plus the typed alias become a new dg02_1
    ''' row.
    ''' </summary>
    Private Sub _cmd02_0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _cmd02_0.Click
        Dim fDialog As New frmAddTable
        Dim i As Short
        Dim Aliases() As String
        Dim oGrid As DataGridView

        On Error GoTo hError

        Call initDialog(fDialog)
        With fDialog
            Call dGCopyGrid(Me.dg02_0, .DataGridView1)
            .gAlias = dGCreateList(Me.dg02_1, 3, "")
            .txt(0).Text = ""
            .ShowDialog()
            If .gOk Then
                ' The array is sized from dg02_1's column count, which must be at least four for
                ' Aliases(3).
                ReDim Aliases(Me.dg02_1.ColumnCount - 1)
                With .DataGridView1
                    Aliases(0) = .CurrentRow.Cells(0).Value.ToString
                    Aliases(1) = .CurrentRow.Cells(1).Value.ToString
                    Aliases(2) = .CurrentRow.Cells(2).Value.ToString
                End With
                Aliases(3) = .txt(0).Text
                dg02_1.Rows.Add(Aliases)
            End If

            ' Runs whether or not the dialog was confirmed.
            Call dGReSizeGrid(Me.dg02_1)
        End With
        Exit Sub
hError:
        Call writeLog("_cmd02_0_Click: " & Err.Description, False)
        Err.Clear()
    End Sub

    ''' <summary>
    ''' Removes the current table row only when validRemoveTable allows it for that index; otherwise
    ''' message 3905 is shown and the row stays.
    ''' </summary>
    Private Sub _cmd02_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _cmd02_2.Click

        On Error GoTo hError

        With dg02_1
            If .CurrentRow.Index >= 0 Then
                If validRemoveTable(.CurrentRow.Index) Then
                    .Rows.RemoveAt(.CurrentRow.Index)
                Else
                    MsgBox(getMessage(3905), , vProdName)
                End If
            End If
        End With
        Exit Sub
hError:
        Call writeLog("_cmd02_2_Click: " & Err.Description, False)
        Err.Clear()
    End Sub

    ''' <summary>
    ''' Each table row in dg02_1 (cells 0 to 3) is loaded into the dialog with the catalog and
    ''' database name, plus the formulas for that database. On OK a seven-cell row is added to
    ''' dg03_0, with a matching row in dg03_1.
    ''' </summary>
    Private Sub _cmd03_0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _cmd03_0.Click
        Dim fDialog As New frmAddColumn
        Dim i As Integer
        Dim gCol(5) As String
        Dim gdg() As String
        Dim Column As String

        On Error GoTo hError

        Call initDialog(fDialog)

        fDialog.gCn_Type = g_cnType
        fDialog.gCn_Oledb = g_OleDbSource
        fDialog.gCn_Odbc = g_OdbcSource

        With dg02_1
            For i = 0 To .RowCount - 1
                Call fDialog.addColumns(g_tableCatalog, .Rows(i).Cells(0).Value.ToString(), _
                                        .Rows(i).Cells(1).Value.ToString(), .Rows(i).Cells(2).Value.ToString(), _
                                        .Rows(i).Cells(3).Value.ToString(), lblDatabase.Text)
            Next i
        End With

        Call addFormulas(lblDatabase.Text, fDialog.cmb(0), fDialog.lblt(2), "")

        Call dGReSizeGrid(fDialog.DataGridView1)

        fDialog.cmb(2).SelectedIndex = 0
        ' Column 4 of dg03_0 holds the aliases already used, handed to the dialog as a list.
        fDialog.gAliases = dGCreateList(dg03_0, 4, "")
        fDialog.ShowDialog()

        If fDialog.gOk Then
            With dg03_0
                ' Sized by dg03_0's column count, which must be at least seven since gdg(6) is
                ' written.
                ReDim gdg(.ColumnCount - 1)
                i = fDialog.DataGridView1.CurrentRow.Index
                ' And evaluates both sides, and the row test only governs the source cells; cells
                ' 3 to 6 are filled either way.
                If i >= 0 And i < fDialog.DataGridView1.RowCount Then
                    ' Source cells 0 to 2 are copied only while the expression still equals the
                    ' picked row's "table.column", for example "ORDERS" and "AMOUNT" giving
                    ' "ORDERS.AMOUNT". For an edited expression they stay empty.
                    gdg(0) = "" : gdg(1) = "" : gdg(2) = ""
                    If (Trim(fDialog.txt(0).Text) = _
                        fDialog.DataGridView1.Rows(i).Cells(2).Value.ToString & _
                        "." & fDialog.DataGridView1.Rows(i).Cells(3).Value.ToString) Then
                        gdg(0) = fDialog.DataGridView1.Rows(i).Cells(0).Value.ToString
                        gdg(1) = fDialog.DataGridView1.Rows(i).Cells(1).Value.ToString
                        gdg(2) = fDialog.DataGridView1.Rows(i).Cells(2).Value.ToString
                    End If
                End If
                gdg(3) = fDialog.txt(0).Text
                gdg(4) = fDialog.txt(1).Text
                gdg(5) = fDialog.cmb(1).Text
                gdg(6) = fDialog.cmb(2).Text
                .Rows.Add(gdg)
            End With
            ' The dg03_1 row keeps the two grids the same length; its flag "A" is none of the L, M
            ' or P values that block deletion in _cmd03_2_Click, so a new column can be deleted.
            Dim gdg2() As String
            ReDim gdg2(dg03_1.ColumnCount - 1)
            gdg2(0) = "A"
            dg03_1.Rows.Add(gdg2)
        End If

        Exit Sub
hError:
        Call writeLog("cmd03: " & Err.Description, False)
        Err.Clear()
    End Sub

    ''' <summary>
    ''' Opens the column dialog filled from dg03_0's current row and writes the results back to that
    ''' same row. The dialog gets the same tables and formulas as the add handler.
    ''' </summary>
    Private Sub _cmd03_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _cmd03_1.Click
        Dim fDialog As New frmAddColumn
        Dim i As Integer
        Dim OldIndex As Integer

        On Error GoTo hError

        Call initDialog(fDialog)

        fDialog.gCn_Type = g_cnType
        fDialog.gCn_Oledb = g_OleDbSource
        fDialog.gCn_Odbc = g_OdbcSource

        With dg02_1
            For i = 0 To .RowCount - 1
                Call fDialog.addColumns(g_tableCatalog, .Rows(i).Cells(0).Value.ToString(), _
                                        .Rows(i).Cells(1).Value.ToString(), .Rows(i).Cells(2).Value.ToString(), _
                                        .Rows(i).Cells(3).Value.ToString(), lblDatabase.Text)
            Next i
        End With

        Call addFormulas(lblDatabase.Text, fDialog.cmb(0), fDialog.lblt(2), "")

        Call dGReSizeGrid(fDialog.DataGridView1)

        With dg03_0
            ' With no rows the first branch does nothing and the handler runs on to its end.
            If .RowCount <= 0 Then
            ElseIf .RowCount = 0 Then
                Exit Sub
            Else
                ' The row index is kept so the results go back to the row that was edited.
                OldIndex = .CurrentRow.Index
                With .CurrentRow
                    ' The row's own alias is passed as the third argument when the alias list is
                    ' built.
                    fDialog.gAliases = dGCreateList(dg03_0, 4, .Cells(4).Value.ToString)
                    Call setListIndex(fDialog.cmb(1), .Cells(5).Value.ToString)
                    Call setListIndex(fDialog.cmb(2), .Cells(6).Value.ToString)
                    fDialog.txt(0).Text = .Cells(3).Value.ToString
                    fDialog.txt(1).Text = .Cells(4).Value.ToString
                    ' Positions the dialog's grid using column 2 and the current expression.
                    Call dGShowGrid(fDialog.DataGridView1, 2, .Cells(3).Value.ToString)
                End With
                fDialog.ShowDialog()
                If fDialog.gOk Then
                    i = fDialog.DataGridView1.CurrentRow.Index
                    If i >= 0 And i < fDialog.DataGridView1.RowCount Then
                        ' As when adding, source cells 0 to 2 are replaced only while the
                        ' expression still reads "table.column" for the picked row; otherwise they
                        ' keep their old values.
                        If (Trim(fDialog.txt(0).Text) = _
                            fDialog.DataGridView1.Rows(i).Cells(2).Value.ToString & _
                            "." & fDialog.DataGridView1.Rows(i).Cells(3).Value.ToString) Then
                            .Rows(OldIndex).Cells(0).Value = fDialog.DataGridView1.Rows(i).Cells(0).Value.ToString
                            .Rows(OldIndex).Cells(1).Value = fDialog.DataGridView1.Rows(i).Cells(1).Value.ToString
                            .Rows(OldIndex).Cells(2).Value = fDialog.DataGridView1.Rows(i).Cells(2).Value.ToString
                        End If
                    End If
                    .Rows(OldIndex).Cells(3).Value = fDialog.txt(0).Text
                    ' The alias is changed only if canChangeAlias accepts the old one; otherwise
                    ' message 4527 is shown and the other edits are still saved.
                    If canChangeAlias(.Rows(OldIndex).Cells(4).Value.ToString) Then
                        .Rows(OldIndex).Cells(4).Value = fDialog.txt(1).Text
                    Else
                        MsgBox(getMessage(4527), , vProdName)
                    End If
                    .Rows(OldIndex).Cells(5).Value = fDialog.cmb(1).Text
                    .Rows(OldIndex).Cells(6).Value = fDialog.cmb(2).Text
                End If
            End If
        End With

        Exit Sub
hError:
        Call writeLog("_cmd03_1_Click: " & Err.Description, False)
        Err.Clear()
    End Sub

    ''' <summary>
    ''' The flag in dg03_1 at the same index decides whether the column may be removed.
    ''' </summary>
    Private Sub _cmd03_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _cmd03_2.Click
        Dim fDialog As New frmAddColumn
        Dim i As Integer

        On Error GoTo hError

        With dg03_0
            If .RowCount = 0 Then Exit Sub
            i = .CurrentRow.Index
            ' Option Compare Text makes these cases case-insensitive, so "l" blocks deletion just
            ' as "L" does.
            Select Case dg03_1.Rows(i).Cells(0).Value.ToString
                Case "L"
                    MsgBox(getMessage(4481), , vProdName)
                Case "M"
                    MsgBox(getMessage(4482), , vProdName)
                Case "P"
                    MsgBox(getMessage(4483), , vProdName)
                Case Else
                    ' Both grids lose the same index, keeping them aligned.
                    .Rows.RemoveAt(i)
                    dg03_1.Rows.RemoveAt(i)
                    .ClearSelection()
                    .CurrentRow.Selected = True
            End Select
        End With
        Exit Sub
hError:
        Call writeLog("_cmd03_2_Click: " & Err.Description, False)
        Err.Clear()
    End Sub

    ''' <summary>
    ''' Moves the current column up one place, and its dg03_1 row with it. For example, row 3 swaps
    ''' with row 2, and the current cell moves to row 2 so the selection follows the moved row; row
    ''' 0 cannot move.
    ''' </summary>
    Private Sub _cmd03_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _cmd03_3.Click
        Dim fDialog As New frmAddColumn
        Dim i, j As Integer

        On Error GoTo hError

        With dg03_0
            If .RowCount = 0 Then Exit Sub
            .ClearSelection()
            i = .CurrentRow.Index
            If i >= 1 And i < .RowCount Then
                j = i - 1
                .ClearSelection()
                Call dGSwapRow(dg03_0, i, j)
                Call dGSwapRow(dg03_1, i, j)
                .CurrentCell = .Rows(j).Cells(2)
                .CurrentRow.Selected = True
            End If
        End With
        Exit Sub
hError:
        Call writeLog("_cmd03_3_Click: " & Err.Description, False)
        Err.Clear()
    End Sub

    ''' <summary>
    ''' Moves the current column down one place in both grids. With five rows, row 4 fails the upper
    ''' bound and stays where it is.
    ''' </summary>
    Private Sub _cmd03_4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _cmd03_4.Click
        Dim fDialog As New frmAddColumn
        Dim i, j As Integer

        On Error GoTo hError

        With dg03_0
            If .RowCount = 0 Then Exit Sub
            .ClearSelection()
            i = .CurrentRow.Index
            ' The upper bound keeps j inside the grid.
            If i >= 0 And i < .RowCount - 1 Then
                j = i + 1
                .ClearSelection()
                Call dGSwapRow(dg03_0, i, j)
                Call dGSwapRow(dg03_1, i, j)
                .CurrentCell = .Rows(j).Cells(2)
                .CurrentRow.Selected = True
            End If
        End With
        Exit Sub
hError:
        Call writeLog("_cmd03_4_Click: " & Err.Description, False)
        Err.Clear()
    End Sub

    ''' <summary>
    ''' Adds a join row to dg04_4 from the current rows of the four page 4 grids. Cell 2 of the
    ''' dg04_0 and dg04_1 rows gives each side's name, and cell 0 of the dg04_2 and dg04_3 rows
    ''' gives the column. For example "ORDERS" and "CUSTID" give "ORDERS" and "ORDERS.CUSTID".
    ''' </summary>
    Private Sub _cmd04_0_Click(ByVal sender As System.Object, ByVal e1 As System.EventArgs) Handles _cmd04_0.Click
        Dim gRows(4) As Integer
        Dim gCols() As String
        Dim HasError As Short

        On Error GoTo hError

        gRows(0) = dg04_0.CurrentRow.Index
        gRows(1) = dg04_1.CurrentRow.Index
        gRows(2) = dg04_2.CurrentRow.Index
        gRows(3) = dg04_3.CurrentRow.Index

        ' Each of the four grids must have a current row, or message 4532 is shown.
        If gRows(0) < 0 Or gRows(1) < 0 Or gRows(2) < 0 Or gRows(3) < 0 Then
            MsgBox(getMessage(4532), , vProdName)
        ElseIf dg04_0.Rows(gRows(0)).Cells(1).Value.ToString = dg04_1.Rows(gRows(1)).Cells(1).Value.ToString _
                And dg04_0.Rows(gRows(0)).Cells(2).Value.ToString = dg04_1.Rows(gRows(1)).Cells(2).Value.ToString Then
            MsgBox(getMessage(4484), , vProdName)
        ElseIf gRows(2) >= 0 And gRows(3) >= 0 Then
            With Me.dg04_4
                ReDim gCols(.ColumnCount - 1)
                gCols(0) = dg04_0.Rows(gRows(0)).Cells(2).Value.ToString
                gCols(1) = dg04_0.Rows(gRows(0)).Cells(2).Value.ToString _
                            & "." & dg04_2.Rows(gRows(2)).Cells(0).Value.ToString
                gCols(2) = dg04_1.Rows(gRows(1)).Cells(2).Value.ToString
                gCols(3) = dg04_1.Rows(gRows(1)).Cells(2).Value.ToString _
                            & "." & dg04_3.Rows(gRows(3)).Cells(0).Value.ToString
                .Rows.Add(gCols)
            End With
            dGReSizeGrid(Me.dg04_4)
        End If


        Exit Sub
hError:
        Call writeLog("_cmd04_0_Click: " & Err.Description, False)
        Err.Clear()
    End Sub

    ''' <summary>
    ''' dGRemoveRow removes a row of dg04_4; no check is made here first.
    ''' </summary>
    Private Sub _cmd04_1_Click(ByVal sender As System.Object, ByVal e1 As System.EventArgs) Handles _cmd04_1.Click

        On Error GoTo hError
        Call dGRemoveRow(Me.dg04_4)


        Exit Sub
hError:
        Call writeLog("_cmd04_1_Click: " & Err.Description, False)
        Err.Clear()
    End Sub

    ''' <summary>
    ''' The prompt dialog gets the names already in column 0 of dg05_0. On OK its three text boxes
    ''' and combo become a new row, and dg05_1 gains an all-empty row so both grids keep the same
    ''' count.
    ''' </summary>
    Private Sub _cmd05_0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _cmd05_0.Click
        Dim fDialog As New frmAddPrompt
        Dim gCol() As String
        Dim gdg() As String
        Dim i As Integer

        On Error GoTo hError
        Call initDialog(fDialog)
        With dg05_0
            ' The combo starts on its first entry, so a choice is always shown.
            fDialog.cmb(0).SelectedIndex = 0
            fDialog.gPrompts = dGCreateList(dg05_0, 0, "")
            fDialog.ShowDialog()
            If fDialog.gOk = True Then
                ReDim gCol(.ColumnCount - 1)
                gCol(0) = fDialog.txt(0).Text
                gCol(1) = fDialog.txt(1).Text
                gCol(2) = fDialog.cmb(0).Text
                gCol(3) = fDialog.txt(2).Text
                .Rows.Add(gCol)
                ReDim gdg(dg05_1.ColumnCount - 1)
                For i = 0 To UBound(gdg)
                    gdg(i) = ""
                Next
                dg05_1.Rows.Add(gdg)
            End If
            ' The grid is resized even when the dialog is cancelled.
            Call dGReSizeGrid(Me.dg05_0)
        End With
        Exit Sub
hError:
        Call writeLog("_cmd05_0_Click: " & Err.Description, False)
        Err.Clear()
    End Sub
End Class
