' Click handlers for the buttons on pages 9 to 11 of the form. They cover moving a measure row in
' dg09_0, adding, deleting, reordering and viewing dimensions and levels in dg10_0/dg10_1, opening
' the hierarchy dialog, and adding members to dg11_0. Column 0 of dg10_1 tags each row "D" for a
' dimension header or "L" for a level, and level rows follow their header. The handlers walk those
' runs by row index, using the current row index of dg10_0 directly as an index into dg10_1.
' Option Compare Text makes every "D"/"L" test and the Select Case label match case-insensitive.
' Each handler logs errors through writeLog and clears them instead of showing them.
Option Compare Text
Option Strict Off
Option Explicit On

Imports System.Data.OleDb
Imports System.ComponentModel
Imports System.Runtime.InteropServices

Partial Friend Class frmVelvoTo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Swaps the current row of dg09_0 with the row below it. For example, in five rows the current
    ''' row 2 trades places with row 3, and the selection then sits on row 3.
    ''' </summary>
    Private Sub _cmd09_4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _cmd09_4.Click
        'movimientos hacia abajo
        Dim xIni As Integer, xFin As Integer

        On Error GoTo err

        With Me.dg09_0
            If .RowCount = 0 Then
                Exit Sub
            End If
            xIni = .CurrentRow.Index
            ' The upper bound keeps the last row from moving down, since there is no row below to
            ' swap with.
            If xIni >= 0 And xIni < .RowCount - 1 Then
                xFin = xIni + 1
                dGSwapRow(Me.dg09_0, xIni, xFin)
                ' Moving the current cell to the new index keeps the same item selected, so
                ' repeated clicks keep pushing it down.
                .CurrentCell = .Rows(xFin).Cells(2)
                .CurrentRow.Selected = True
            End If
        End With
        Exit Sub
err:
        writeLog("_cmd09_4_Click: " & Err.Description, False)
        Err.Clear()
    End Sub

    'agregar Dimension
    Private Sub _cmd10_0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _cmd10_0.Click
        ' Works out the row index passed to editDimension. It skips the current dimension header
        ' and then every level row after it. With D0 L1 L2 D3, a current row of 0 or 1 gives n =
        ' 3.
        On Error GoTo err
        Dim f As New frmAddDimension
        Dim n As Integer

        initDialog(f)
        ' With an empty grid there is no current row, so editDimension receives -1.
        If dg10_0.RowCount = 0 Then
            editDimension(f, -1, True)
            Exit Sub
        End If
        n = dg10_0.CurrentRow.Index
        If dg10_1.Rows(n).Cells(0).Value.ToString() = "D" Then
            n = n + 1
        End If
        While n < dg10_1.RowCount
            If dg10_1.Rows(n).Cells(0).Value.ToString() = "L" Then
                n = n + 1
            Else
                Exit While
            End If
        End While
        ' Running past the end clamps n to the last row: with D0 L1 L2, n reaches 3 and becomes 2.
        If n >= dg10_1.RowCount Then
            n = n - 1
        End If
        editDimension(f, n, True)
        Exit Sub
err:
        writeLog("_cmd10_0_Click: " & Err.Description, False)
        Err.Clear()
    End Sub
    'eliminar dimension
    Private Sub _cmd10_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _cmd10_1.Click
        Dim i As Integer
        Dim n As Integer

        ' Deleting a level removes one row from both grids. Deleting a dimension removes its
        ' header and every level row after it.
        On Error GoTo err

        With dg10_0
            If .RowCount = 0 Then
                Exit Sub
            End If
            n = .CurrentRow.Index
            If Me.dg10_1.Rows(n).Cells(0).Value.ToString() = "D" Then
                ' Before a dimension is deleted, its own levels are scanned up to the next header.
                ' A level with a blank column 2 in dg10_0 aborts the whole deletion with message
                ' 4485, and nothing is removed.
                For i = n + 1 To .RowCount - 1
                    '    'checar que no sea padre de la siguiente dimension
                    If Me.dg10_1.Rows(i).Cells(0).Value.ToString() = "D" Then
                        '    'checar que sea padre de la siguiente dimension
                        Exit For
                    End If
                    If .Rows(i).Cells(2).Value.ToString() = "" Then
                        '    'la siguiente es hija
                        MsgBox(locale.getMessage(4485), MsgBoxStyle.OkOnly, miscAcc.vProdName)
                        Exit Sub
                    End If
                Next
            End If


            If Me.dg10_1.Rows(n).Cells(0).Value.ToString() = "L" Then
                ' For a level, actDimension gets dg10_0 column 1 and removeLvlProperties gets
                ' dg10_1 columns 1 and 2, before the row goes from both grids at the same index.
                actDimension(.Rows(n).Cells(1).Value.ToString(), "A")
                removeLvlProperties(Me.dg10_1.Rows(n).Cells(1).Value.ToString(), _
                    Me.dg10_1.Rows(n).Cells(2).Value.ToString())
                .Rows.RemoveAt(n)
                Me.dg10_1.Rows.RemoveAt(n)
            Else
                '    'eliminar todo el árbol
                .Rows.RemoveAt(n)
                Me.dg10_1.Rows.RemoveAt(n)
                ' The header may have been the last row. Checking first avoids reading Rows(n)
                ' past the end.
                If n >= .RowCount Then
                    '      'se eliminó el último grid, salir
                    Exit Sub
                End If
                ' After each removal the rows below shift up, so n already points at the next row
                ' and is never incremented. For example, with D2 L3 L4 D5, removing at 2 three
                ' times leaves the old D5 at index 2, which ends the loop.
                While Me.dg10_1.Rows(n).Cells(0).Value.ToString() = "L"
                    '      'desproteger
                    If Me.dg10_1.Rows(n).Cells(3).Value.ToString() <> "" Then
                        actDimension(Me.dg10_1.Rows(n).Cells(3).Value.ToString(), "A")
                    End If
                    .Rows.RemoveAt(n)
                    Me.dg10_1.Rows.RemoveAt(n)
                    ' The check after every removal stops the loop when the dimension's levels run
                    ' to the end of the grid.
                    If n >= .RowCount Then
                        '      'última línea
                        Exit While
                    End If
                End While
            End If
        End With


        Exit Sub
err:
        writeLog("_cmd10_1_Click: " & Err.Description, False)
        Err.Clear()

    End Sub
    'agregar Nivel
    Private Sub _cmd10_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _cmd10_2.Click
        Dim f As frmAddLevel
        Dim n As Integer, v As Integer

        On Error GoTo err

        With dg10_0
            If .RowCount = 0 Then
                MsgBox(locale.getMessage(4486), MsgBoxStyle.OkOnly, miscAcc.vProdName)
                Exit Sub
            End If
            n = .CurrentRow.Index
            v = IIf(dg10_1.Rows(n).Cells(0).Value.ToString() = "D", 0, 1)
        End With
        ' Time dimensions refuse new levels (message 4487).
        If dimTiempo(n) = True Then
            MsgBox(locale.getMessage(4487), MsgBoxStyle.OkOnly, miscAcc.vProdName)
            Exit Sub
        End If
        ' VB's And evaluates both operands, so dimParentChild runs for header rows too, but only a
        ' level row with a parent/child result is refused.
        If dg10_1.Rows(n).Cells(0).Value.ToString() = "L" And dimParentChild(n) = True Then
            'mensaje: campos padre/hijo y dimensiones de tiempo no pressentan agregación de niveles.
            MsgBox(locale.getMessage(4528), MsgBoxStyle.OkOnly, miscAcc.vProdName)
            Exit Sub
        End If

        ' levelPlace turns the selected row into the index that editLevel receives.
        n = levelPlace(n)
        'inicializar dialogo
        f = New frmAddLevel
        initDialog(f)
        editLevel(f, n, True, "")

        Exit Sub
err:
        writeLog("_cmd10_2_Click: " & Err.Description, False)
        Err.Clear()
    End Sub
    'subir Nivel
    Private Sub _cmd10_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _cmd10_3.Click
        Dim i As Integer
        Dim j As Integer, n As Integer

        On Error GoTo err

        With dg10_0
            If .RowCount = 0 Then
                Exit Sub
            End If
            j = .CurrentRow.Index
            ' puedeMover decides whether the row may go up. When it refuses, nothing changes.
            If Me.puedeMover(j, -1) = True Then
                n = j - 1
                ' dg10_0 and dg10_1 hold the same rows in the same order and are always swapped or
                ' removed together. A number in column 0 of dg10_2 is remapped below; its rows
                ' hold the dimension name there, compared as text so that the move goes on.
                dGSwapRow(Me.dg10_0, j, n)
                dGSwapRow(Me.dg10_1, j, n)
                ' References in dg10_2 are exchanged, not just rewritten. With j = 4 and n = 3, a
                ' "4" becomes 3 and a "3" becomes 4. The Else matters: without it, a cell just set
                ' to 3 would match the second test and turn back into 4.
                For i = 0 To Me.dg10_2.RowCount - 1
                    If Me.dg10_2.Rows(i).Cells(0).Value.ToString() = CStr(j) Then
                        Me.dg10_2.Rows(i).Cells(0).Value = n
                    Else
                        If Me.dg10_2.Rows(i).Cells(0).Value.ToString() = CStr(n) Then
                            Me.dg10_2.Rows(i).Cells(0).Value = j
                        End If
                    End If
                Next i

                ' The selection follows the moved row to its new index.
                .CurrentCell = .Rows(n).Cells(0)
                .CurrentRow.Selected = True
            End If
        End With

        Exit Sub
err:
        writeLog("_cmd10_3_Click: " & Err.Description, False)
        Err.Clear()
    End Sub
    'bajar Nivel
    Private Sub _cmd10_4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _cmd10_4.Click
        Dim i As Integer
        Dim j As Integer, n As Integer

        On Error GoTo err

        With dg10_0
            If .RowCount = 0 Then
                Exit Sub
            End If
            j = .CurrentRow.Index
            ' Same exchange as the move-up handler, with n one row below j.
            If puedeMover(j, 1) = True Then
                n = j + 1
                dGSwapRow(Me.dg10_0, j, n)
                dGSwapRow(Me.dg10_1, j, n)
                For i = 0 To Me.dg10_2.RowCount - 1
                    If Me.dg10_2.Rows(i).Cells(0).Value.ToString() = CStr(j) Then
                        Me.dg10_2.Rows(i).Cells(0).Value = n
                    Else
                        If Me.dg10_2.Rows(i).Cells(0).Value.ToString() = CStr(n) Then
                            Me.dg10_2.Rows(i).Cells(0).Value = j
                        End If
                    End If
                Next i

                .CurrentCell = .Rows(n).Cells(0)
                .CurrentRow.Selected = True
            End If
        End With

        Exit Sub
err:
        writeLog("_cmd10_4_Click: " & Err.Description, False)
        Err.Clear()

    End Sub
    'ver dimension
    Private Sub _cmd10_5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _cmd10_5.Click
        Dim f As frmAddDimension, j As Integer, l As frmAddLevel, n As Integer

        On Error GoTo err
        With dg10_0
            ' A current row whose dg10_0 column 2 is not blank is moved up through the level rows
            ' to the dimension header above it, so that header is what gets opened.
            If .RowCount <= 0 Then
                MsgBox(locale.getMessage(4488), MsgBoxStyle.OkOnly, miscAcc.vProdName)
                Exit Sub
            End If
            n = .CurrentRow.Index
            'checar si es hija
            If .Rows(n).Cells(2).Value.ToString() <> "" Then
                'ver el padre
                While Me.dg10_1.Rows(n).Cells(0).Value.ToString() = "L"
                    n = n - 1
                End While
            End If
            If Me.dg10_1.Rows(n).Cells(0).Value.ToString() = "D" Then
                f = New frmAddDimension
                initDialog(f)
                With Me.dg10_1
                    ' Loads the dimension dialog from dg10_1: column 1 is the name and column 2
                    ' goes to txtDTim(0). Column 11 is converted by CBool2 into goHide, and column
                    ' 12 is used for goOptions.
                    f.txtNombre.Text = .Rows(n).Cells(1).Value.ToString()
                    f.txtDTim(0).Text = .Rows(n).Cells(2).Value.ToString()
                    actDimension(.Rows(n).Cells(2).Value.ToString(), "A")

                    f.goHide = CBool2(.Rows(n).Cells(11).Value.ToString())
                    ' goOptions must be exactly four characters. A value such as "01" falls back
                    ' to "0000", while "0110" is kept.
                    f.goOptions = IIf(Len(.Rows(n).Cells(12).Value.ToString()) <> 4, "0000", _
                        .Rows(n).Cells(12).Value.ToString())
                    ' Checkbox j reads column j + 3, so chk(0) uses column 3 and chk(1) uses
                    ' column 4. A blank cell gives an unchecked box, and any other text is
                    ' converted to a CheckState under Option Strict Off.
                    For j = 0 To f.chk.Count() - 1
                        f.chk(j).CheckState = IIf(.Rows(n).Cells(j + 3).Value.ToString() = "", 0, .Rows(n).Cells(j + 3).Value.ToString())
                    Next

                    ' When column 10 is "1", the total-level text comes from column 2 of the next
                    ' row. The bound check skips this when the header is the last row.
                    If .Rows(n).Cells(10).Value.ToString() = "1" Then
                        If n < .RowCount - 1 Then
                            f.txtNivelTotal.Text = .Rows(n + 1).Cells(2).Value.ToString()
                        End If
                    End If
                    If .Rows(n).Cells(3).Value.ToString() = "1" Then
                        'rellenar los campos de UNBALANCED del nivel tiempo
                        j = n + 1
                        ' AndAlso keeps Rows(j) from being read once j reaches RowCount. The scan
                        ' stops at the first following row with a blank column 5.
                        While j < .RowCount AndAlso .Rows(j).Cells(5).Value.ToString() <> ""
                            ' Message 3042 + k maps to txtDTim(21 + k) and chkDTim(k). A row whose
                            ' column 5 equals message 3045 fills txtDTim(24) from its column 2 and
                            ' checks chkDTim(3). Rows matching no label are skipped without ending
                            ' the scan.
                            Select Case .Rows(j).Cells(5).Value.ToString()
                                Case locale.getMessage(3042)
                                    f.txtDTim(21).Text = .Rows(j).Cells(2).Value.ToString()
                                    f.chkDTim(0).CheckState = System.Windows.Forms.CheckState.Checked
                                Case locale.getMessage(3043)
                                    f.txtDTim(22).Text = .Rows(j).Cells(2).Value.ToString()
                                    f.chkDTim(1).CheckState = System.Windows.Forms.CheckState.Checked
                                Case locale.getMessage(3044)
                                    f.txtDTim(23).Text = .Rows(j).Cells(2).Value.ToString()
                                    f.chkDTim(2).CheckState = System.Windows.Forms.CheckState.Checked
                                Case locale.getMessage(3045)
                                    f.txtDTim(24).Text = .Rows(j).Cells(2).Value.ToString()
                                    f.chkDTim(3).CheckState = System.Windows.Forms.CheckState.Checked
                                Case locale.getMessage(3046)
                                    f.txtDTim(25).Text = .Rows(j).Cells(2).Value.ToString()
                                    f.chkDTim(4).CheckState = System.Windows.Forms.CheckState.Checked
                                Case locale.getMessage(3047)
                                    f.txtDTim(26).Text = .Rows(j).Cells(2).Value.ToString()
                                    f.chkDTim(5).CheckState = System.Windows.Forms.CheckState.Checked
                                Case locale.getMessage(3048)
                                    f.txtDTim(27).Text = .Rows(j).Cells(2).Value.ToString()
                                    f.chkDTim(6).CheckState = System.Windows.Forms.CheckState.Checked
                                Case locale.getMessage(3049)
                                    f.txtDTim(28).Text = .Rows(j).Cells(2).Value.ToString()
                                    f.chkDTim(7).CheckState = System.Windows.Forms.CheckState.Checked
                                Case locale.getMessage(3050)
                                    f.txtDTim(29).Text = .Rows(j).Cells(2).Value.ToString()
                                    f.chkDTim(8).CheckState = System.Windows.Forms.CheckState.Checked
                                Case locale.getMessage(3051)
                                    f.txtDTim(30).Text = .Rows(j).Cells(2).Value.ToString()
                                    f.chkDTim(9).CheckState = System.Windows.Forms.CheckState.Checked
                            End Select
                            j = j + 1
                            If j = .RowCount Then
                                Exit While
                            End If
                        End While
                    End If
                End With
                ' editDimension gets the header's index, not the row the user had selected.
                editDimension(f, n, False)
            Else
                'ver nivel
                'checar si no es padre
                If dg10_0.Rows(n).Cells(2).Value.ToString() <> "" Then
                    MsgBox(locale.getMessage(4526), MsgBoxStyle.OkOnly, miscAcc.vProdName)
                    Exit Sub
                End If
                l = New frmAddLevel
                'inicializar dialogo
                initDialog(l)
                With Me.dg10_1.Rows(n)
                    ' The level dialog takes its two text fields from columns 2 and 3 of the level
                    ' row.
                    l.txt(0).Text = .Cells(2).Value.ToString()
                    l.txt(1).Text = .Cells(3).Value.ToString()
                End With
                editLevel(l, n, False, "A")
            End If

        End With
        Exit Sub
err:
        writeLog("_cmd10_5_Click: " & Err.Description, False)
        Err.Clear()
    End Sub
    'definir jerarquias
    Private Sub _cmd10_6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _cmd10_6.Click
        On Error GoTo err
        Dim fN As New frmAddHierarchy

        initDialog(fN)
        ' The hierarchy dialog is shown modally and closed after it returns.
        fN.ShowDialog()
        If fN.vOk = True Then
        End If
        fN.Close()

        Exit Sub
err:
        writeLog("_cmd10_6_Click: " & Err.Description, False)
        Err.Clear()
    End Sub
    'Agregar miembros
    Private Sub _cmd11_0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _cmd11_0.Click
        Dim gGrpDim As String = ""

        On Error GoTo err
        Dim f As New frmAddMember
        Dim i As Integer

        initDialog(f)
        ' The reference grid in the member dialog is built from three sources: one row per
        ' measure, one row per dg10_1 row with a non-blank column 2, and one row per existing
        ' member. Each row array is sized to that grid's column count, but only the first two
        ' cells are filled.
        f.DataGridView1.Rows.Clear()
        With f.DataGridView1
            Dim fila() As String
            For i = 0 To Me.dg09_0.RowCount - 1
                ReDim fila(.ColumnCount - 1)
                fila(0) = "Measures"
                fila(1) = Me.dg09_0.Rows(i).Cells(2).Value.ToString
                .Rows.Add(fila)
            Next

            'volcar grid de dimensiones incluyendo medidas
            For i = 0 To Me.dg10_1.RowCount - 1
                ' Under Option Strict Off the cell Value is compared with the empty string
                ' late-bound, without ToString.
                If Me.dg10_1.Rows(i).Cells(2).Value <> "" Then
                    ReDim fila(.ColumnCount - 1)
                    fila(0) = Me.dg10_1.Rows(i).Cells(1).Value.ToString
                    fila(1) = Me.dg10_1.Rows(i).Cells(2).Value.ToString
                    .Rows.Add(fila)
                End If
            Next

            For i = 0 To Me.dg11_0.RowCount - 1
                ReDim fila(.ColumnCount - 1)
                fila(0) = Me.dg11_0.Rows(i).Cells(0).Value.ToString
                fila(1) = Me.dg11_0.Rows(i).Cells(1).Value.ToString
                .Rows.Add(fila)
            Next
        End With

        'cmbLevel
        With Me.dg10_1
            f.gDimLevel = ""
            f.cmb(0).Items.Add("Measures")
            ' gGrpDim carries the most recent header name, so each level is prefixed with the
            ' dimension above it. D "Time", L "Year", L "Month" gives "Time:Year|Time:Month|". A
            ' level before any header would get an empty prefix, ":Year|".
            For i = 0 To .RowCount - 1
                If .Rows(i).Cells(0).Value.ToString() = "D" Then
                    f.cmb(0).Items.Add(.Rows(i).Cells(1).Value.ToString)
                    gGrpDim = .Rows(i).Cells(1).Value.ToString
                End If
                If .Rows(i).Cells(0).Value.ToString() = "L" Then
                    f.gDimLevel = f.gDimLevel & gGrpDim & ":" & .Rows(i).Cells(2).Value.ToString & "|"
                End If
            Next
        End With

        'añadir measures
        With Me.dg09_0
            ' Measures are appended after the levels, and existing members come last. Adding
            ' measure "Sales" to the example above yields "Time:Year|Time:Month|Measures:Sales|".
            For i = 0 To .RowCount - 1
                f.gDimLevel = f.gDimLevel & "Measures:" & .Rows(i).Cells(2).Value.ToString & "|"
            Next
        End With
        With Me.dg11_0
            For i = 0 To .RowCount - 1
                f.gDimLevel = f.gDimLevel & _
                    .Rows(i).Cells(0).Value.ToString & ":" & .Rows(i).Cells(1).Value.ToString & "|"
            Next
        End With
        With f
            'cmbFormula
            addFormulas("mdx", .cmb(1), .Label4, "mdx")
            dGReSizeGrid(f.DataGridView1)
            ' The input fields are cleared before the dialog opens, so a reused form shows no
            ' earlier entry.
            .txt(0).Text = ""
            .txt(1).Text = ""
            .txt(2).Text = ""
            .cmb(2).Text = ""
            .ShowDialog()
            ' Only an accepted dialog appends a row. Columns 0 to 4 come from cmb(0), txt(0),
            ' txt(1), txt(2) and cmb(2), and the new columns 0 and 1 then appear in the next
            ' dialog's reference grid and in gDimLevel.
            If .gOk = True Then
                With Me.dg11_0
                    Dim fila(.ColumnCount - 1) As String
                    fila(0) = f.cmb(0).Text : fila(1) = f.txt(0).Text : fila(2) = f.txt(1).Text
                    fila(3) = f.txt(2).Text : fila(4) = f.cmb(2).Text
                    .Rows.Add(fila)
                End With
            End If
            ' The member grid is resized whether or not a row was added.
            dGReSizeGrid(Me.dg11_0)
        End With

        Exit Sub
err:
        writeLog("_cmd11_0_Click: " & Err.Description, False)
        Err.Clear()
    End Sub
End Class
