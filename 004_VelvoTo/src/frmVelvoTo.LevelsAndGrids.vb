' Lets the user edit and reorder dimension levels kept in two grids, dg10_0 and dg10_1, whose rows
' are addressed by the same index, and routes Delete keys and double-clicks on the other grids to
' their command-button handlers. In dg10_1, column 0 marks a row as a dimension header ("D") or a
' level ("L"), and the level routines walk upward from a row to reach its header. editLevel fills
' a frmAddLevel dialog from the level's dimension, its sibling levels and the dg03 column grids,
' then either writes the result back or reverts it. Most routines trap errors with On Error and
' pass them to writeLog instead of raising. Closing the form calls finish, and the menu handlers
' switch advanced mode.
Option Compare Text
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.Win32
Imports ADODB
Imports Microsoft.VisualBasic.Compatibility
Imports System.Data.OleDb

Partial Friend Class frmVelvoTo
	Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Opens frmAddLevel for the level at row r, then writes the edited level back to row r of both
    ''' grids and appends its property rows to dg10_2. A non-empty status saves the dimension state
    ''' through getDimension before actDimension changes it, so Cancel can restore it. When
    ''' add_Renamed is true, Cancel also deletes row r from both grids so a new row is discarded.
    ''' </summary>
    Private Sub editLevel(ByRef f As frmAddLevel, ByRef r As Integer, ByRef add_Renamed As Boolean, ByRef status As String)

        Dim dimName As String = ""
        On Error GoTo ErrorHandler
        ' When status is empty, dimName stays empty, and that empty value is what Cancel later
        ' passes to actDimension.
        If status <> "" Then
            dimName = getDimension(f.txt(1).Text)
            actDimension(f.txt(1).Text, status)
        End If
        Dim pos As Integer
        Dim r1 As Integer
        With dg10_1
            ' Walks up from the row above r past every "L" row, so pos stops on the dimension
            ' header. Example: rows D,L,L,L with r=3 step pos 2, then 1, then stop at 0. If no
            ' header is above r, the index goes negative, the error handler catches it and the
            ' dialog never opens.
            pos = r - 1
            Do While .Rows(pos).Cells(0).Value.ToString = "L"
                pos = pos - 1
            Loop
        End With
        Dim visualRow As Integer
        With dg10_1
            ' visualRow is the first level row of the dimension.
            visualRow = pos + 1

            f.gLevels = ""
            ' Builds a pipe-terminated list of the dimension's other level names from column 2,
            ' such as "A|B|". Row r and rows whose column 5 holds message 3036 are skipped, and
            ' the loop stops at the first non-level row.
            For r1 = visualRow To .RowCount - 1
                If .Rows(r1).Cells(0).Value.ToString <> "L" Then Exit For ' Termina lossay
                If r1 <> r And (.Rows(r1).Cells(5).Value.ToString <> locale.getMessage(3036)) Then
                    f.gLevels = f.gLevels & .Rows(r1).Cells(2).Value.ToString & "|"
                End If
            Next
        End With
        Dim i As Integer
        With f
            'UPGRADE_WARNING: Couldn't resolve default property of object dg10_1.Rows().Cells(4).Value. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
            If Val(dg10_1.Rows(pos).Cells(4).Value) = 1 Then
                .lblDim.Text = locale.getMessage(3446) & dg10_0.Rows(pos).Cells(0).Value.ToString
            Else
                .lblDim.Text = locale.getMessage(3429) & dg10_0.Rows(pos).Cells(0).Value.ToString
            End If
            ' Passes the dimension name from the header row and the level name from row r.
            addLvlProperties(dg10_0.Rows(pos).Cells(0).Value.ToString, dg10_0.Rows(r).Cells(0).Value.ToString, f)
            'load columns

            f.gCols = ""
            ' Builds gCols as pipe-separated pairs taken from columns 3 and 4 of dg03_0. The case
            ' is chosen by column 0 of the matching dg03_1 row: "A" rows and rows of any other
            ' type are always included.
            For i = 0 To dg03_0.RowCount - 1
                ' solo para niveles y miembros calculados
                Select Case dg03_1.Rows(i).Cells(0).Value.ToString
                    Case "A"      ' Aggregate, que siempre aparece
                        f.gCols = f.gCols & dg03_0.Rows(i).Cells(3).Value.ToString & "|" & dg03_0.Rows(i).Cells(4).Value.ToString & "|"
                    ' An "L" column is offered only if no level of this dimension already uses it
                    ' in column 3. Unlike the gLevels loop, row r is not skipped here, so the
                    ' column already bound to the edited level is left out too.
                    Case "L"
                        ' verificar que el nivel este chequeado en cgAddLevels
                        ' y salteamos los comentarios
                        Dim noToOther As Boolean = False
                        For r1 = visualRow To dg10_1.RowCount - 1
                            ' This loop also stops at an empty cell, which the gLevels loop does
                            ' not check for.
                            If IsNothing(dg10_1.Rows(r1).Cells(0).Value) Then
                                Exit For
                            End If
                            If dg10_1.Rows(r1).Cells(0).Value.ToString <> "L" Then
                                Exit For ' Termina lossay
                            End If
                            If dg10_1.Rows(r1).Cells(5).Value.ToString <> locale.getMessage(3036) Then
                                If dg10_1.Rows(r1).Cells(3).Value.ToString = dg03_0.Rows(i).Cells(4).Value.ToString Then
                                    noToOther = True
                                    Exit For
                                End If
                            End If
                        Next r1
                        If Not noToOther Then
                            f.gCols = f.gCols & dg03_0.Rows(i).Cells(3).Value.ToString & "|" & dg03_0.Rows(i).Cells(4).Value.ToString & "|"
                        End If
                    Case Else
                        f.gCols = f.gCols & dg03_0.Rows(i).Cells(3).Value.ToString & "|" & dg03_0.Rows(i).Cells(4).Value.ToString & "|"
                End Select
            Next
            'load attributes
            Dim flag2 As Boolean
            flag2 = VB.IIf(Val(dg10_1.Rows(pos).Cells(4).Value) = 1, True, False)
        End With
        With dg10_1.Rows(r)
            ' Empty cells become 0 for the order, hide-if and root-if settings. Otherwise the text
            ' is assigned as it stands, which Option Strict Off allows.
            f.goOrder = VB.IIf(.Cells(5).Value.ToString = "", 0, .Cells(5).Value.ToString)
            f.goOrderField = .Cells(6).Value.ToString
            f.goHide = misc.CBool2(.Cells(7).Value.ToString)
            f.goHideIf = VB.IIf(.Cells(8).Value.ToString = "", 0, .Cells(8).Value.ToString)
            f.goOptions = .Cells(9).Value.ToString
            f.goRootIf = VB.IIf(.Cells(10).Value.ToString = "", 0, .Cells(10).Value.ToString)
        End With
        ' ShowDialog blocks until the dialog closes, and the dialog's gOk then chooses between
        ' saving and reverting.
        f.ShowDialog()
        If f.gOk Then
            With dg10_0
                ' Copies the level name and column back and selects the edited row.
                .Rows(r).Cells(0).Value = f.txt(0).Text
                .Rows(r).Cells(1).Value = f.txt(1).Text
                .CurrentCell = .Rows(r).Cells(0)
                .CurrentRow.Selected = True
            End With
            With dg10_1.Rows(r)
                ' Marks the row as a level and stores the owning dimension name from the header
                ' row in column 1. Column 4 is not written.
                .Cells(0).Value = "L"
                .Cells(1).Value = dg10_0.Rows(pos).Cells(0).Value.ToString
                .Cells(2).Value = f.txt(0).Text
                .Cells(3).Value = f.txt(1).Text
                .Cells(5).Value = f.goOrder
                .Cells(6).Value = f.goOrderField
                .Cells(7).Value = CInt(f.goHide)
                .Cells(8).Value = f.goHideIf
                .Cells(9).Value = f.goOptions
                .Cells(10).Value = f.goRootIf
                ' Runs with this row's dimension and level names before the dialog's property rows
                ' are appended to dg10_2 under the same two names.
                removeLvlProperties(.Cells(1).Value.ToString, .Cells(2).Value.ToString)
            End With
            With dg10_2
                For i = 0 To f.DataGridView1.RowCount - 1
                    ' The array is sized to the column count of dg10_2. The first two entries tie
                    ' the property to its dimension and level, the next six come from columns 0 to
                    ' 5 of the dialog grid, so dg10_2 needs at least eight columns. Each
                    ' property's column, arr(3), is marked "P".
                    Dim arr(.ColumnCount - 1) As String
                    arr(0) = dg10_1.Rows(r).Cells(1).Value.ToString
                    arr(1) = dg10_1.Rows(r).Cells(2).Value.ToString
                    arr(2) = f.DataGridView1.Rows(i).Cells(0).Value.ToString
                    arr(3) = f.DataGridView1.Rows(i).Cells(1).Value.ToString
                    arr(4) = f.DataGridView1.Rows(i).Cells(2).Value.ToString
                    arr(5) = f.DataGridView1.Rows(i).Cells(3).Value.ToString
                    arr(6) = f.DataGridView1.Rows(i).Cells(4).Value.ToString
                    arr(7) = f.DataGridView1.Rows(i).Cells(5).Value.ToString
                    .Rows.Add(arr)
                    actDimension(arr(3), "P")
                Next
            End With
            ' After the property columns, the level's own column is marked "L".
            actDimension(f.txt(1).Text, "L")
        Else
            ' Cancel puts back the state saved earlier, or passes the empty dimName when none was
            ' saved.
            actDimension(f.txt(1).Text, dimName)
            If add_Renamed Then
                dg10_0.Rows.RemoveAt(r)
                dg10_1.Rows.RemoveAt(r)
            End If
        End If
        Exit Sub
ErrorHandler:
        ' Rows already written before the failure stay as they are, and the error is only logged.
        writeLog("editLevel: " & Err.Description & ": editLevel", False)
        Err.Clear()
    End Sub
    ''' <summary>
    ''' Returns True only if the row at r may move by direction, where a positive value means down
    ''' and a negative value means up. Each refusal shows its own message and returns False: an
    ''' empty grid, a dimension header, a row whose column 2 holds message 3036, moving down from
    ''' the last row, or a target row that is a header.
    ''' </summary>
    Private Function puedeMover(ByRef r As Integer, ByRef direction As Integer) As Boolean
        On Error GoTo ErrorHandler
        puedeMover = False

        With dg10_0
            If .RowCount = 0 Then
                MsgBox(locale.getMessage(4493), MsgBoxStyle.OkOnly, vProdName)
                Exit Function
            End If

            If dg10_1.Rows(r).Cells(0).Value.ToString = "D" Then
                MsgBox(locale.getMessage(4494), MsgBoxStyle.OkOnly, vProdName)
                Exit Function
            End If
            If .Rows(r).Cells(2).Value.ToString = locale.getMessage(3036) Then
                MsgBox(locale.getMessage(4495), MsgBoxStyle.OkOnly, vProdName)
                Exit Function
            End If
            If direction > 0 Then
                If r = .RowCount - 1 Then
                    MsgBox(locale.getMessage(4496), MsgBoxStyle.OkOnly, vProdName)
                    Exit Function
                End If
            End If
            ' A level cannot cross into another dimension, and the message shown depends on the
            ' direction.
            If dg10_1.Rows(r + direction).Cells(0).Value.ToString = "D" Then
                If direction < 0 Then
                    MsgBox(locale.getMessage(4497), MsgBoxStyle.OkOnly, vProdName)
                Else
                    MsgBox(locale.getMessage(4496), MsgBoxStyle.OkOnly, vProdName)
                End If
                Exit Function
            End If
        End With
        puedeMover = True
        Exit Function
ErrorHandler:
        puedeMover = False
        writeLog("canMove: " & Err.Description, False)
        Err.Clear()
    End Function
    ''' <summary>
    ''' Walks up from orig to the nearest "D" row, which is orig itself if it is a header. Returns
    ''' True when that header's dg10_0 column 2 equals message 3037. If no header is found, the
    ''' index drops below 0 and the handler returns False.
    ''' </summary>
    Private Function dimTiempo(ByRef orig As Integer) As Boolean
        On Error GoTo ErrorHandler

        Dim initPos As Integer
        With dg10_1
            initPos = orig
            Do While .Rows(initPos).Cells(0).Value.ToString <> "D"
                initPos = initPos - 1
            Loop
            If dg10_0.Rows(initPos).Cells(2).Value.ToString = locale.getMessage(3037) Then
                dimTiempo = True
            Else
                dimTiempo = False
            End If
        End With
        Exit Function
ErrorHandler:
        dimTiempo = False
        writeLog("dimTime: " & Err.Description, False)
        Err.Clear()
    End Function
    ''' <summary>
    ''' Uses the same upward walk as dimTiempo, then tests column 4 of the header in dg10_1. CDbl
    ''' raises on an empty or non-numeric cell, so the handler returns False in that case.
    ''' </summary>
    Private Function dimParentChild(ByRef orig As Integer) As Boolean
        On Error GoTo ErrorHandler
        Dim initPos As Integer
        initPos = orig
        Do While dg10_1.Rows(initPos).Cells(0).Value.ToString <> "D"
            initPos = initPos - 1
        Loop
        With dg10_1.Rows(initPos)
            'UPGRADE_WARNING: Couldn't resolve default property of object dg10_1().Cells(4). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
            If CDbl(.Cells(4).Value) = 1 Then
                dimParentChild = True
            Else
                dimParentChild = False
            End If
        End With
        Exit Function
ErrorHandler:
        dimParentChild = False
        writeLog("dimParentChild: " & Err.Description, False)
        Err.Clear()
    End Function
    ''' <summary>
    ''' Inserts a blank row pair just after orig in both grids and returns the new row's index. The
    ''' cells are filled with "" so later .Value.ToString calls do not meet Nothing.
    ''' </summary>
    Private Function levelPlace(ByRef orig As Integer) As Integer
        On Error GoTo ErrorHandler
        Dim i As Integer
        Dim arr(dg10_0.ColumnCount - 1) As String
        For i = 0 To UBound(arr)
            arr(i) = ""
        Next
        Dim arr1(dg10_1.ColumnCount - 1) As String
        For i = 0 To UBound(arr1)
            arr1(i) = ""
        Next
        With dg10_0
            ' When orig is the last row, the pair is appended, and the old RowCount is the new
            ' row's index.
            If orig = .RowCount - 1 Then
                levelPlace = .RowCount
                .Rows.Add(arr)
                dg10_1.Rows.Add(arr1)
            Else
                ' When orig is a header and the next row's column 2 holds message 3036, the insert
                ' moves one row further down. Example: a header at 4 with that row at 5 makes orig
                ' 5, so the new rows go in at 6 and 6 is returned. orig is ByRef, so the caller's
                ' variable changes too.
                If dg10_1.Rows(orig).Cells(0).Value.ToString = "D" Then
                    If .Rows(orig + 1).Cells(2).Value.ToString = locale.getMessage(3036) Then orig = orig + 1
                End If
                .Rows.Insert(orig + 1, arr)
                dg10_1.Rows.Insert(orig + 1, arr1)
                levelPlace = orig + 1
            End If
        End With
        Exit Function
ErrorHandler:
        ' On error, returns the index of the current last row.
        levelPlace = dg10_0.RowCount - 1
        writeLog("levelPlace: " & Err.Description, False)
        Err.Clear()
    End Function
    ''' <summary>
    ''' Returns True when arch opens for input. Any failure to open it, whether the file is missing,
    ''' locked or denied, returns False and is logged.
    ''' </summary>
    Private Function existe(ByRef arch As String) As Boolean
        On Error GoTo ErrorHandler
        Dim ff As Integer
        ff = FreeFile()
        FileOpen(ff, arch, OpenMode.Input)
        FileClose(ff)
        existe = True
        Exit Function
ErrorHandler:
        FileClose(ff)
        writeLog("exists: " & Err.Description, False)
        existe = False
    End Function
    ''' <summary>
    ''' Cancel is read and written back unchanged, so this handler never stops the close. finish
    ''' runs here and again in FormClosed.
    ''' </summary>
    Private Sub frmVelvoTo_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim UnloadMode As CloseReason = eventArgs.CloseReason
        ' * nunca retorna si se esta saliendo de windows
        finish()
        eventArgs.Cancel = Cancel
    End Sub
    ''' <summary>
    ''' This has no Handles clause, so it runs only when called directly.
    ''' </summary>
    Private Sub Form_Terminate_Renamed()
        finish()
    End Sub
    Private Sub frmVelvoTo_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        finish()
    End Sub
    Private Sub dg02_1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dg02_1.KeyDown
        On Error GoTo ErrorHandler
        ' Delete without Shift runs the remove button's handler. Shift is a Boolean compared with
        ' 0, which Option Strict Off allows.
        If (e.KeyCode = System.Windows.Forms.Keys.Delete) And (e.Shift = 0) Then
            With dg02_1
                _cmd02_2_Click(_cmd02_2, New System.EventArgs())
                ' If the current row is now the last one, selection is set on that last row.
                If .CurrentRow.Index = .RowCount - 1 Then
                    .ClearSelection()
                    .Rows(.RowCount - 1).Selected = True
                End If
            End With
        End If
        Exit Sub
ErrorHandler:
        writeLog("dg02_1_KeyDown: " & Err.Description, False)
        Err.Clear()
    End Sub
    Private Sub dg03_0_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dg03_0.DoubleClick
        On Error GoTo ErrorHandler
        _cmd03_1_Click(_cmd03_1, New System.EventArgs())
        Exit Sub
ErrorHandler:
        writeLog("dg03_0_DblClick: " & Err.Description, False)
        Err.Clear()
    End Sub
    Private Sub dg03_0_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dg03_0.KeyDown
        Dim r As Integer
        On Error GoTo ErrorHandler
        If (e.KeyCode = System.Windows.Forms.Keys.Delete) And (e.Shift = 0) Then
            With dg03_0
                If .RowCount = 0 Then Exit Sub
                ' The index is taken before the delete. If it equals the new RowCount, the removed
                ' row was the last one, so the new last row is selected. Example: with 5 rows,
                ' deleting index 4 leaves RowCount 4, which matches.
                r = .CurrentRow.Index
                _cmd03_2_Click(_cmd03_2, New System.EventArgs())
                If r = .RowCount Then
                    .ClearSelection()
                    .Rows(.RowCount - 1).Selected = True
                End If
            End With
        End If
        Exit Sub
ErrorHandler:
        writeLog("dg03_0_KeyDown: " & Err.Description, False)
        Err.Clear()
    End Sub
    Private Sub dg04_4_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dg04_4.KeyDown
        On Error GoTo ErrorHandler
        Dim row As Integer
        If (e.KeyCode = System.Windows.Forms.Keys.Delete) And (e.Shift = 0) Then
            With dg04_4
                If .RowCount = 0 Then Exit Sub
                row = .CurrentRow.Index
                _cmd04_1_Click(_cmd04_1, New System.EventArgs)
                ' Compared after the delete: with 5 rows, deleting index 3 leaves 4 rows, so 3 is
                ' now the last index and the current row is reselected.
                If row = .RowCount - 1 Then
                    .ClearSelection()
                    .CurrentRow.Selected = True
                End If
            End With
        End If
        Exit Sub
ErrorHandler:
        writeLog("dg04_4_KeyDown: " & Err.Description, False)
        Err.Clear()
    End Sub
    Private Sub dg05_0_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dg05_0.DoubleClick
        On Error GoTo ErrorHandler
        _cmd05_1_Click(_cmd05_1, New System.EventArgs())
        Exit Sub
ErrorHandler:
        writeLog("dg05_0_DoubleClick: " & Err.Description, False)
        Err.Clear()
    End Sub
    Private Sub dg05_0_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dg05_0.KeyDown
        Dim r As Integer
        On Error GoTo ErrorHandler
        If (e.KeyCode = System.Windows.Forms.Keys.Delete) And (e.Shift = 0) Then
            With dg05_0
                ' Unlike the similar handlers, this one reads CurrentRow without first checking
                ' for an empty grid.
                r = .CurrentRow.Index
                _cmd05_2_Click(_cmd05_2, New System.EventArgs())
                If r = .RowCount - 1 Then
                    .ClearSelection()
                    .CurrentRow.Selected = True
                End If
            End With
        End If
        Exit Sub
ErrorHandler:
        writeLog("dg05_0_KeyDown: " & Err.Description, False)
        Err.Clear()
    End Sub
    Private Sub dg06_0_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dg06_0.DoubleClick
        On Error GoTo ErrorHandler
        _cmd06_1_Click(_cmd06_1, New System.EventArgs())
        Exit Sub
ErrorHandler:
        writeLog("dg06_0_DoubleClick: " & Err.Description, False)
        Err.Clear()
    End Sub
    Private Sub dg06_0_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dg06_0.KeyDown
        On Error GoTo ErrorHandler
        If (e.KeyCode = System.Windows.Forms.Keys.Delete) And (e.Shift = 0) Then
            With dg06_0
                _cmd06_2_Click(_cmd06_2, New System.EventArgs())
                If .CurrentRow.Index = dg06_0.RowCount - 1 Then
                    .ClearSelection()
                    .CurrentRow.Selected = True
                End If
            End With
        End If
        Exit Sub
ErrorHandler:
        writeLog("dg06_0_KeyDown: " & Err.Description, False)
        Err.Clear()
    End Sub
    Private Sub dg07_0_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dg07_0.KeyDown
        Dim r As Integer
        On Error GoTo ErrorHandler
        If (e.KeyCode = System.Windows.Forms.Keys.Delete) And (e.Shift = 0) Then
            With dg07_0
                If .RowCount = 0 Then Exit Sub
                r = .CurrentRow.Index
                _cmd07_1_Click(_cmd07_1, New System.EventArgs())
                If r = .RowCount - 1 Then
                    .ClearSelection()
                    .CurrentRow.Selected = True
                End If
            End With
        End If
        Exit Sub
ErrorHandler:
        writeLog("dg07_0_KeyDown: " & Err.Description, False)
        Err.Clear()
    End Sub
    Private Sub dg09_0_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dg09_0.DoubleClick
        On Error GoTo ErrorHandler
        _cmd09_1_Click(_cmd09_1, New System.EventArgs())
        Exit Sub
ErrorHandler:
        writeLog("dg09_0_DoubleClick: " & Err.Description, False)
        Err.Clear()
    End Sub
    Private Sub dg09_0_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dg09_0.KeyDown
        Dim r As Integer
        On Error GoTo ErrorHandler
        If (e.KeyCode = System.Windows.Forms.Keys.Delete) And (e.Shift = 0) Then
            With dg09_0
                If .RowCount = 0 Then Exit Sub
                r = .CurrentRow.Index
                _cmd09_2_Click(_cmd09_2, New System.EventArgs())
                If r = .RowCount - 1 Then
                    .ClearSelection()
                    .CurrentRow.Selected = True
                End If
            End With
        End If
        Exit Sub
ErrorHandler:
        writeLog("dg09_0_KeyDown: " & Err.Description, False)
        Err.Clear()
    End Sub
    ''' <summary>
    ''' A double-click runs the same handler as button _cmd10_5.
    ''' </summary>
    Private Sub dg10_0_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dg10_0.DoubleClick
        On Error GoTo ErrorHandler
        _cmd10_5_Click(_cmd10_5, New System.EventArgs())
        Exit Sub
ErrorHandler:
        writeLog("dg10_0_DoubleClick: " & Err.Description, False)
        Err.Clear()
    End Sub
    Private Sub dg10_0_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dg10_0.KeyDown
        Dim r As Integer
        On Error GoTo ErrorHandler
        If (e.KeyCode = System.Windows.Forms.Keys.Delete) And (e.Shift = 0) Then
            With dg10_0
                If .RowCount = 0 Then Exit Sub
                ' Same pattern as dg04_4: after the delete, if the saved index is now the last
                ' one, the current row is reselected.
                r = .CurrentRow.Index
                _cmd10_1_Click(_cmd10_1, New System.EventArgs())
                If r = .RowCount - 1 Then
                    .ClearSelection()
                    .CurrentRow.Selected = True
                End If
            End With
        End If
        Exit Sub
ErrorHandler:
        writeLog("dg10_0_KeyDown: " & Err.Description, False)
        Err.Clear()
    End Sub
    Private Sub dg11_0_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dg11_0.DoubleClick
        On Error GoTo ErrorHandler
        _cmd11_1_Click(_cmd11_1, New System.EventArgs())
        Exit Sub
ErrorHandler:
        writeLog("dg11_0_DoubleClick: " & Err.Description, False)
        Err.Clear()
    End Sub
    Private Sub dg11_0_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dg11_0.KeyDown
        Dim r As Integer
        On Error GoTo ErrorHandler
        If (e.KeyCode = System.Windows.Forms.Keys.Delete) And (e.Shift = 0) Then
            With dg11_0
                If .RowCount = 0 Then Exit Sub
                r = .CurrentRow.Index
                _cmd11_2_Click(_cmd11_2, New System.EventArgs())
                If r = .RowCount - 1 Then
                    .ClearSelection()
                    .CurrentRow.Selected = True
                End If
            End With
        End If
        Exit Sub
ErrorHandler:
        writeLog("dg11_0_KeyDown: " & Err.Description, False)
        Err.Clear()
    End Sub
    Public Sub mnuHelpAbout_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuHelpAbout.Click
        On Error GoTo ErrorHandler
        ShowAboutBox(0)
        Exit Sub
ErrorHandler:
        writeLog("mnuHelpAbout: " & Err.Description, False)
        Err.Clear()
    End Sub
    Public Sub mnuHelpContent_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuHelpContent.Click
        Dim r As Integer
        ' Failures are shown in a message box instead of being logged. The help file is looked for
        ' in the application's own folder.
        On Error Resume Next
        Process.Start(My.Application.Info.DirectoryPath & "\VelvoTo.en.chm")
        If Err.Number Then MsgBox(Err.Description)
    End Sub
    ''' <summary>
    ''' Stores v, then calls the menu handler only when the check mark differs from it. The handler
    ''' toggles the check, sets g_advance from it and calls showAdvance, so the end state equals v
    ''' and showAdvance runs only on a change.
    ''' </summary>
    Private Sub setAdvance(ByRef v As Boolean)
        On Error GoTo ErrorHandler

        g_advance = v
        If g_advance <> mnuOpcionesAvanzado.Checked Then
            Call mnuOpcionesAvanzado_Click(mnuOpcionesAvanzado, New System.EventArgs())
        End If

        Exit Sub
ErrorHandler:
        writeLog("setAdvance: " & Err.Description, False)
        Err.Clear()
    End Sub
    Public Sub mnuOpcionesAvanzado_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuOpcionesAvanzado.Click
        On Error GoTo ErrorHandler
        ' Each click flips the check mark, and g_advance and showAdvance follow from the new
        ' state.
        mnuOpcionesAvanzado.Checked = Not mnuOpcionesAvanzado.Checked
        g_advance = mnuOpcionesAvanzado.Checked
        showAdvance(g_advance)
        Exit Sub
ErrorHandler:
        writeLog("mnuAdvancedOptions: " & Err.Description, False)
        Err.Clear()
    End Sub
End Class
