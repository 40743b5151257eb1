Option Compare Text
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class frmVelvoTo
	Inherits System.Windows.Forms.Form
	Public WithEvents _lbl12Loc_1 As System.Windows.Forms.Label
	Public WithEvents lblArch As System.Windows.Forms.Label
	''' <summary>
	''' Fills frmAddMember's grid and gDimLevel from three sources: measures in dg09_0, rows of
	''' dg10_1 with a non-empty column 2, and the other rows of dg11_0. It then loads the current
	''' dg11_0 row into the dialog and writes the fields back only when the dialog reports gOk. If
	''' dg11_0 has no current row, reading CurrentRow.Index raises an error, the handler jumps to
	''' fin and the dialog is never shown.
	''' </summary>
	Private Sub _cmd11_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _cmd11_1.Click
		On Error GoTo fin
		Dim sDimension As String
		On Error GoTo fin
		Dim ObjMember As New frmAddMember
		Dim i As Integer
		Dim curRow As Integer
		Dim aMDG(), aDDG(), aUsed() As String
		mensajes.initDialog(ObjMember)
		With ObjMember
			.DataGridView1.Rows.Clear()
			
			'Pone las columnas de la mascara default
			With .DataGridView1
				' The array is ReDimmed on each pass so every Rows.Add gets a fresh array sized to
				' the dialog grid's columns. The dialog grid must have at least two columns.
				For i = 0 To dg09_0.RowCount - 1
					ReDim aMDG(.ColumnCount - 1)
					aMDG(0) = "Measures"
					aMDG(1) = dg09_0.Rows(i).Cells(2).Value.ToString
					.Rows.Add(aMDG)
				Next i
				For i = 0 To dg10_1.RowCount - 1
					If dg10_1.Rows(i).Cells(2).Value.ToString <> "" Then
						ReDim aDDG(.ColumnCount - 1)
						aDDG(0) = dg10_1.Rows(i).Cells(1).Value.ToString
						aDDG(1) = dg10_1.Rows(i).Cells(2).Value.ToString
						.Rows.Add(aDDG)
					End If
				Next i
				For i = 0 To dg11_0.RowCount - 1
					If dg11_0.CurrentRow.Index >= 0 Then
						curRow = dg11_0.CurrentRow.Index
						' A row is skipped only when both column 0 and column 1 equal the current
						' row's values, so the member being edited does not list itself. Any
						' duplicate row with the same two values is skipped as well.
						If dg11_0.Rows(curRow).Cells(0).Value.ToString <> dg11_0.Rows(i).Cells(0).Value.ToString Or dg11_0.Rows(curRow).Cells(1).Value.ToString <> dg11_0.Rows(i).Cells(1).Value.ToString Then
							ReDim aUsed(.ColumnCount - 1)
							aUsed(0) = dg11_0.Rows(i).Cells(0).Value.ToString
							aUsed(1) = dg11_0.Rows(i).Cells(1).Value.ToString
							.Rows.Add(aUsed)
						End If
					End If
				Next i
			End With
			
			With dg10_1
				' gDimLevel is cleared first because the three loops below only append
				' "name:item|" pairs to it.
				ObjMember.gDimLevel = ""
				ObjMember.cmb(0).Items.Add("Measures")
				For i = 0 To .RowCount - 1
					If .Rows(i).Cells(0).Value.ToString = "D" Then
						'llena la lista de dimensiones en el formulario ObjMember
						ObjMember.cmb(0).Items.Add(.Rows(i).Cells(1).Value.ToString)
						'guarda el nombre de la ultima dimensión
						sDimension = .Rows(i).Cells(1).Value.ToString
					End If
					' A level row attaches to sDimension, the nearest preceding "D" row. For
					' example, rows D Time, L Year, L Month add "Time:Year|Time:Month|". A level
					' row that comes before any "D" row yields ":Year|", because sDimension is
					' still Nothing.
					If .Rows(i).Cells(0).Value.ToString = "L" Then
						'asume que el último nombre de dimensión guardado contiene
						'los niveles de la última dimensión. A esta cadena las va concatenando
						'cada uno de los niveles
						ObjMember.gDimLevel = ObjMember.gDimLevel & sDimension & ":" & .Rows(i).Cells(2).Value.ToString & "|"
					End If
				Next i
			End With
			
			With dg09_0
				For i = 0 To .RowCount - 1
					' Measures are added under the fixed prefix, e.g. "Measures:Sales|".
					ObjMember.gDimLevel = ObjMember.gDimLevel & "Measures:" & .Rows(i).Cells(2).Value.ToString & "|"
				Next i
			End With
			
			With dg11_0
				For i = 0 To .RowCount - 1
					If .CurrentRow.Index >= 0 Then
						' The same exclusion as in the grid-filling loop above keeps the edited
						' member out of gDimLevel.
						If .CurrentRow.Cells(0).Value.ToString <> .Rows(i).Cells(0).Value.ToString Or .CurrentRow.Cells(1).Value.ToString <> .Rows(i).Cells(1).Value.ToString Then
							ObjMember.gDimLevel = ObjMember.gDimLevel & .Rows(i).Cells(0).Value.ToString & ":" & .Rows(i).Cells(1).Value.ToString & "|"
						End If
					End If
				Next i
			End With
			
			miscAcc.addFormulas("mdx", .cmb(1), .Label4, "mdx")
			
			miscAcc.dGReSizeGrid(.DataGridView1)
			'busca el renglon seleccioando
			With dg11_0.CurrentRow
				curRow = .Index
				If curRow >= 0 Then
					' Cells 0 to 4 map to cmb(0), txt(0), txt(1), txt(2) and cmb(2). The same
					' mapping is used to write the values back below.
					miscAcc.setListIndex(ObjMember.cmb(0), .Cells(0).Value.ToString)
					ObjMember.txt(0).Text = .Cells(1).Value.ToString
					ObjMember.txt(1).Text = .Cells(2).Value.ToString
					ObjMember.txt(2).Text = .Cells(3).Value.ToString
					ObjMember.cmb(2).Text = .Cells(4).Value.ToString
					ObjMember.ShowDialog()
					If ObjMember.gOk = True Then
						.Cells(0).Value = ObjMember.cmb(0).Text
						.Cells(1).Value = ObjMember.txt(0).Text
						.Cells(2).Value = ObjMember.txt(1).Text
						.Cells(3).Value = ObjMember.txt(2).Text
						.Cells(4).Value = ObjMember.cmb(2).Text
					End If
				End If
			End With
			miscAcc.dGReSizeGrid(dg11_0)
		End With
		Exit Sub
' Errors are logged with the handler name. No message is shown to the user, and any partial
' changes remain.
fin: 
		Call misc.writeLog("_cmd11_1_Click: " & VB.Err.Description, False)
		VB.Err.Clear()
	End Sub
	Private Sub _cmd11_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _cmd11_2.Click
		On Error GoTo fin
		Call miscAcc.dGRemoveRow(dg11_0)
		miscAcc.dGReSizeGrid(dg11_0)
		Exit Sub
fin: 
		Call misc.writeLog("_cmd11_2_Click: " & VB.Err.Description, False)
		VB.Err.Clear()
	End Sub
	Private Sub _cmd12_0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _cmd12_0.Click
		Dim Y As String
		On Error GoTo fin
		With dlgSave
			.Title = locale.getMessage(4490)
			' The dialog starts from the last chosen file name, or from the text in _txt01_0 when
			' no file has been chosen yet.
			If lblArch.Text = "" Then
				.FileName = _txt01_0.Text
			Else
				.FileName = lblArch.Text
			End If
			
			' The filter is message 4491 with its final character removed.
			.Filter = locale.getMessage(4491).Substring(0, locale.getMessage(4491).Length - 1)
			
			.ShowDialog()
			' lblArch takes whatever name the dialog holds when it closes.
			If .FileName <> "" Then
				lblArch.Text = .FileName
			End If
		End With
		Exit Sub
fin: 
		Dim reason As String = VB.Err.Description ' read before getMessage, whose On Error clears Err
		Call misc.writeLog("_cmd12_0_Click: " & locale.getMessage(4492) & ": " & reason, False)
		MsgBox(locale.getMessage(4492), MsgBoxStyle.OkOnly, miscAcc.vProdName)
		VB.Err.Clear()
	End Sub
	Private Sub _cmd12_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _cmd12_1.Click
		'guarda el archivo a procesar
		Dim sTexto As String
		On Error GoTo fin
		Dim i As Integer
		With dg03_0
			For i = 0 To .RowCount - 1
				If .Rows(i).Cells(1).Value.ToString <> "" Then
					' Builds "col3|col4|" pairs for rows whose column 1 is filled. For example,
					' rows (A,B) and (C,D) give "A|B|C|D|". sTexto starts as Nothing, which
					' concatenates as empty.
					sTexto = sTexto & .Rows(i).Cells(3).Value.ToString & "|" & .Rows(i).Cells(4).Value.ToString & "|"
				End If
			Next i
		End With
		_lbl12Loc_1.Text = miscAcc.selectField(sTexto)
		Exit Sub
fin: 
		Dim reason As String = VB.Err.Description ' read before getMessage, whose On Error clears Err
		Call misc.writeLog("_cmd12_1_Click: " & locale.getMessage(4492) & ": " & reason, False)
		MsgBox(locale.getMessage(4492), MsgBoxStyle.OkOnly, miscAcc.vProdName)
		VB.Err.Clear()
	End Sub
	Private Sub _cmd13_0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _cmd13_0.Click
		On Error GoTo fin
		' Clearing both caches makes the next _cmd13_1 regenerate the cube and insert text.
		g_cube = ""
		g_insert = ""
		Exit Sub
fin: 
		Call misc.writeLog("_cmd13_0_Click: " & VB.Err.Description, False)
		VB.Err.Clear()
	End Sub
    Private Sub _cmd13_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _cmd13_1.Click
        '=================================================================================
        '=  Llena la forma "Cubo XML" con las sentencias del cubo y el insert
        '=================================================================================
        Dim sCubo, sInsertTable As String
        On Error GoTo fin
        Dim objMdx As New frmMdx

        mensajes.initDialog(objMdx)

        ' A non-empty cache takes priority over generation, so text edited in an earlier dialog is
        ' shown again.
        If g_cube <> "" Then
            sCubo = g_cube
        Else
            sCubo = genCube()
        End If
        'inserts
        If g_insert <> "" Then
            sInsertTable = g_insert
        Else
            ' The insert text is generated only when genPrompts(False) returns True. Otherwise
            ' sInsertTable stays Nothing and the insert box opens empty.
            If genPrompts(False) Then
                sInsertTable = genInsert("")
            End If
        End If
        With objMdx
            .txt(0).Text = sCubo
            .txt(1).Text = sInsertTable
            .ShowDialog()
            ' After OK, text is cached only for the parts the dialog flags as modified. Unmodified
            ' parts are cleared so they are regenerated next time. Cancel leaves both caches as
            ' they were.
            If .gOk = True Then
                If .gModCube = True Then
                    g_cube = .txt(0).Text
                Else
                    g_cube = ""
                End If
                If .gModInsert = True Then
                    g_insert = .txt(1).Text
                Else
                    g_insert = ""
                End If
            End If
        End With
        Exit Sub
fin:
        Call misc.writeLog("_cmd13_1_Click: " & VB.Err.Description, False)
        VB.Err.Clear()
    End Sub
	Private Sub _cmd13_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _cmd13_2.Click
		On Error GoTo fin
        createCube(True)
		Exit Sub
fin: 
		Call misc.writeLog("_cmd13_2_Click: " & VB.Err.Description, False)
		VB.Err.Clear()
	End Sub
	Private Sub _cmd13_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _cmd13_3.Click
		On Error GoTo fin
		saveFile(False)
		Exit Sub
fin: 
		Call misc.writeLog("_cmd13_3_Click: " & VB.Err.Description, False)
		VB.Err.Clear()
	End Sub
	Private Sub _cmd13_4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _cmd13_4.Click
		On Error GoTo err_dbl_click
		' End terminates the process after endApp, so the Exit Sub that follows is not reached.
		endApp()
		End
		Exit Sub
err_dbl_click: 
		Call misc.writeLog("_cmd13_4_Click: " & VB.Err.Description, False)
		VB.Err.Clear()
	End Sub
    Private Sub _cmd13_5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _cmd13_5.Click
        On Error GoTo fin
        genPrompts(True)
        Exit Sub
fin:
        Call misc.writeLog("_cmd13_5_Click: " & VB.Err.Description, False)
        VB.Err.Clear()
    End Sub
	''' <summary>
	''' r is the row index in both dg10_0 and dg10_1, where -1 means no row. It is ByRef because an
	''' append replaces it with the new row's index. fAdd selects add (append or insert at r) over
	''' an overwrite of row r. setDimension runs after On Error is set, so its errors also land in
	''' fin and the dialog is skipped.
	''' </summary>
	Private Sub editDimension(ByRef f As frmAddDimension, ByRef r As Integer, ByRef fAdd As Boolean)
		Dim i, j, elevel As Integer
        Dim aValues(), bValues() As String
        Dim fTime As String
		On Error GoTo fin
		
		setDimension(f)
		
		'pasar los datos de la dimension al formulario de cubo
		With f
			'actulizar el tipo de dimension
            actDimension(.txtDTim(0).Text, "A")
			
			' With no row, gDims is left empty. Otherwise the list comes from
			' miscAcc.dGCreateDimList using both grids, r and fAdd.
			If r = - 1 Then
				.gDims = ""
				r = - 1
			Else
				.gDims = miscAcc.dGCreateDimList(dg10_0, dg10_1, r, fAdd)
			End If
			
			.ShowDialog()
			
			If .gOk = True Then
                ' chk(7) requests a total level, whose name is read from txtNivelTotal.
                If .chk(7).CheckState = System.Windows.Forms.CheckState.Checked Then
                    fTime = .txtNivelTotal.Text
                End If
                'actualizar el título del renglon ------------------------------
				With dg10_0
                    ReDim aValues(.ColumnCount - 1)
                    aValues(0) = f.txtNombre.Text
                    aValues(1) = ""
                    ' Column 2 holds message 3037 only when chk(0) is checked.
                    aValues(2) = IIf(f.chk(0).CheckState = System.Windows.Forms.CheckState.Checked, locale.getMessage(3037), "")
					' An edit rewrites row r; an add appends when the grid is empty or r is the last
					' row, otherwise inserts at r.
					If Not fAdd Then
						.Rows(r).SetValues(aValues)
					ElseIf .RowCount = 0 Or r = dg10_0.RowCount - 1 Then
						r = .Rows.Add(aValues)
					Else
						.Rows.Insert(r, aValues)
					End If
				End With
				
				With dg10_1
                    ReDim bValues(.ColumnCount - 1)
                    bValues(0) = "D"
                    bValues(1) = f.txtNombre.Text
                    bValues(2) = f.txtDTim(0).Text
                    ' Check states are written as their numeric text into indexes 3 onward. They
                    ' stay below indexes 11 and 12 only while chk has at most eight boxes.
                    For j = 0 To f.chk.Count - 1
                        bValues(j + 3) = f.chk(j).CheckState
                    Next
                    bValues(11) = CInt(f.goHide)
                    bValues(12) = f.goOptions
					If Not fAdd Then
						.Rows(r).SetValues(bValues)
					' The test uses dg10_0, where r may have just been updated, so both grids take
					' the same branch. For example, with 5 rows and r = 4, the add above sets r =
					' 5 and dg10_0 then has 6 rows, so 5 = 6 - 1 and dg10_1 also appends at index
					' 5.
					ElseIf .RowCount = 0 Or r = dg10_0.RowCount - 1 Then
						.Rows.Add(bValues)
					Else
						.Rows.Insert(r, bValues)
					End If
                    ' With a total level, addAutoLevel places it directly after r, and its label
                    ' is copied into both grids. Otherwise any existing total level of this
                    ' dimension is removed.
                    If fTime <> "" Then
                        elevel = addAutoLevel(r, f.txtNombre.Text, locale.getMessage(3036))
                        .Rows(elevel).Cells(2).Value = fTime
                        dg10_0.Rows(elevel).Cells(0).Value = fTime
					Else
                        removeAutoLevel(r, f.txtNombre.Text, locale.getMessage(3036))
					End If
					
                    If f.chk(0).CheckState = System.Windows.Forms.CheckState.Checked Then
                        ' Time levels start after the total level when there is one. Each call
                        ' returns the new row, so the levels chain in checkbox order. Text boxes
                        ' i+21, i+1 and i+11 supply the name and extra columns for time type i.
                        If fTime = "" Then
                            elevel = r
                        Else
                            elevel = r + 1
                        End If
                        'crear los niveles de la dimension----------------------------------
                        For i = 0 To f.chkDTim.Count - 1
                            If f.chkDTim(i).CheckState = System.Windows.Forms.CheckState.Checked Then
                                elevel = addAutoLevel(elevel, f.txtNombre.Text, miscAcc.dimTimeType(i))
                                .Rows(elevel).Cells(2).Value = f.txtDTim(i + 21).Text
                                .Rows(elevel).Cells(3).Value = f.txtDTim(0).Text
                                .Rows(elevel).Cells(6).Value = f.txtDTim(i + 1).Text
                                .Rows(elevel).Cells(7).Value = f.txtDTim(i + 11).Text
                                dg10_0.Rows(elevel).Cells(0).Value = f.txtDTim(i + 21).Text
                                dg10_0.Rows(elevel).Cells(1).Value = f.txtDTim(0).Text
                            Else
                                removeAutoLevel(r, f.txtNombre.Text, miscAcc.dimTimeType(i))
                            End If
                        Next
                        actDimension(f.txtDTim(0).Text, "L")
					Else
                        ' With chk(0) unchecked, every time-type level of this dimension is
                        ' removed.
                        For i = 0 To f.chkDTim.Count - 1
                            removeAutoLevel(r, f.txtNombre.Text, miscAcc.dimTimeType(i))
                        Next i
                    End If
						
                    ' Copies the dimension name in column 1 down the run of "L" rows that directly
                    ' follows r, stopping at the first non-level row. When column 4, which holds
                    ' chk(1)'s stored state, reads 0, column 15 of those levels is blanked.
                    elevel = r + 1
                    While elevel < .RowCount
                        If .Rows(elevel).Cells(0).Value.ToString <> "L" Then Exit While
                        .Rows(elevel).Cells(1).Value = .Rows(r).Cells(1).Value.ToString
                        If Val(.Rows(r).Cells(4).Value) = 0 Then
                            .Rows(elevel).Cells(15).Value = ""
                        End If
                        elevel += 1
                    End While
                End With
				
                'set current cell to selected row
                With dg10_0
                    ' Selects the row after the dimension, which is its first level when one
                    ' exists; the dimension itself when it is the last row.
                    .CurrentCell = .Rows(Math.Min(r + 1, .RowCount - 1)).Cells(0)
                    .CurrentRow.Selected = True
                End With
			End If
		End With
		Exit Sub
fin: 
        Call misc.writeLog("editDimension: " & VB.Err.Description, False)
		VB.Err.Clear()
	End Sub
    Private Sub setDimension(ByVal f As frmAddDimension)
        '= General: Llena los arrays temporales que se usarán para las
        '= dimensiones
        Dim j As Integer

        ' Collects "col3|col4|" pairs for dg03_0 rows whose column 5 equals message 3010 and whose
        ' matching dg03_1 row is marked "A". This relies on dg03_1 being row-aligned with dg03_0.
        With dg03_0
            f.gColsDate = ""
            For j = 0 To .RowCount - 1
                If .Rows(j).Cells(5).Value.ToString = locale.getMessage(3010) AndAlso dg03_1.Rows(j).Cells(0).Value.ToString = "A" Then
                    f.gColsDate = f.gColsDate & .Rows(j).Cells(3).Value.ToString & "|" & .Rows(j).Cells(4).Value.ToString & "|"
                End If
            Next
            ' With no qualifying columns, the dialog's chk(0) is disabled.
            If f.gColsDate = "" Then
                f.chk(0).Enabled = False
            End If
        End With
    End Sub
    ''' <summary>
    ''' Makes sure a level row of type tipo for dimension exists at r+1 in both grids and returns
    ''' r+1. On error it logs and returns 1. With an empty grid and r = -1, the test -1 = 0 - 1
    ''' holds, so both grids append and 0 is returned.
    ''' </summary>
    Private Function addAutoLevel(ByRef r As Integer, ByRef dimension As String, ByRef tipo As String) As Integer
        On Error GoTo fin
        Dim elevel As Integer
        Dim b() As String
        Dim aValues() As String

        elevel = r + 1

        'BD_DIM_LEV
        ReDim aValues(dg10_1.ColumnCount - 1)
        Dim i As Integer
        For i = 0 To UBound(aValues)
            aValues(i) = ""
        Next


        'BD
        ReDim b(dg10_0.ColumnCount - 1)
        For i = 0 To UBound(b)
            b(i) = ""
        Next i

        With dg10_1
            If r = .RowCount - 1 Then
                'agrega renglones al final
                .Rows.Add(aValues)
                dg10_0.Rows.Add(b)
            Else
                ' An existing row is reused only when row r+1 is an "L" row of this type and row
                ' r's column 1 equals dimension. The And operator evaluates all three comparisons.
                If .Rows(elevel).Cells(0).Value.ToString = "L" And .Rows(r).Cells(1).Value.ToString = dimension And .Rows(elevel).Cells(5).Value.ToString = tipo Then
                    'el nivel ya está creado
                    addAutoLevel = elevel
                Else
                    'inserta renglon
                    .Rows.Insert(elevel, aValues)
                    ' Inserts one new row into dg10_0 at the same index so the two grids stay
                    ' aligned.
                    dg10_0.Rows.Insert(elevel, 1)
                End If
            End If
            ' Runs on every path, so a reused row is also relabelled and its type is copied into
            ' dg10_0 column 2.
            .Rows(elevel).Cells(0).Value = "L"
            .Rows(elevel).Cells(1).Value = dimension
            .Rows(elevel).Cells(5).Value = tipo
            dg10_0.Rows(elevel).Cells(2).Value = tipo
        End With
        addAutoLevel = elevel

        Exit Function
fin:
        addAutoLevel = 1
        Call misc.writeLog("addAutoLevel: " & VB.Err.Description, False)
        VB.Err.Clear()
    End Function
    ''' <summary>
    ''' Scans from r+1 to the end for the first "L" row matching both dimension and tipo. It deletes
    ''' that row from both grids at the same index and stops, so at most one row is removed per
    ''' call.
    ''' </summary>
    Private Sub removeAutoLevel(ByRef r As Integer, ByRef dimension As String, ByRef tipo As String)
        On Error GoTo fin
        Dim elevel As Integer

        With dg10_1
            elevel = r + 1
            While elevel < .RowCount
                If .Rows(elevel).Cells(0).Value.ToString = "L" And .Rows(elevel).Cells(1).Value.ToString = dimension And .Rows(elevel).Cells(5).Value.ToString = tipo Then
                    .Rows.RemoveAt(elevel)
                    dg10_0.Rows.RemoveAt(elevel)
                    Exit Sub
                End If
                elevel = elevel + 1
            End While
        End With
        Exit Sub
fin:
        Call misc.writeLog("removeAutoLevel: " & VB.Err.Description, False)
        VB.Err.Clear()
    End Sub
End Class
