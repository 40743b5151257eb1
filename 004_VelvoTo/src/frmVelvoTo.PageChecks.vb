Option Compare Text
Option Strict Off
Option Explicit On
Imports System.Data.Odbc
Imports VB = Microsoft.VisualBasic
Partial Friend Class frmVelvoTo
	Inherits System.Windows.Forms.Form
	Public WithEvents _chk12_0 As System.Windows.Forms.CheckBox
	Public WithEvents _chk12_1 As System.Windows.Forms.CheckBox


	Private Sub tabInit09()
	
		' Every step routine logs errors and returns instead of raising them. Validators return
		' False on error.
		On Error GoTo ErrorHandler
		
		Dim i As Integer
		Dim NewRow() As Object
		
		With dg09_0
			' The grid is filled only while it is empty, so coming back to this step keeps the
			' user's edits. Only dg03_0 rows whose column 5 holds message 3011 become rows here.
			If .RowCount = 0 Then
				For i = 0 To dg03_0.RowCount - 1
					If dg03_0.Rows(i).Cells(5).Value.ToString = locale.getMessage(3011) Then 'Modelo Dimencional
						'UPGRADE_WARNING: Couldn't resolve default property of object NewRow(0). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
						'UPGRADE_WARNING: Couldn't resolve default property of object NewRow(1). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
						'UPGRADE_WARNING: Couldn't resolve default property of object NewRow(2). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
						ReDim NewRow(.ColumnCount - 1)
						NewRow(0) = dg03_0.Rows(i).Cells(3).Value.ToString 'Tipo de dimension
						NewRow(1) = dg03_0.Rows(i).Cells(4).Value.ToString 'Nombre fisico
						NewRow(2) = dg03_0.Rows(i).Cells(4).Value.ToString 'Nombre logico
						NewRow(3) = locale.getMessage(3501)
						NewRow(4) = locale.getMessage(3505)
						NewRow(5) = locale.getMessage(3524)
						NewRow(6) = False
						.Rows.Add((NewRow))
					End If
				Next 
			End If
			' actDimension runs for every row each time the step is entered, including rows
			' already present.
			For i = 0 To .RowCount - 1
				actDimension((.Rows(i).Cells(2).Value.ToString), ("M"))
			Next 
		End With
		
		Call miscAcc.dGReSizeGrid(dg09_0)
		
		Exit Sub
ErrorHandler: 
		Call misc.writeLog("tabInit09: " & Err.Description, False)
		Err.Clear()
		
	End Sub
	
	
	Private Sub tabInit10()
		
		On Error GoTo ErrorHandler
		
		Call miscAcc.dGReSizeGrid(dg10_0)
		
		Exit Sub
ErrorHandler: 
		
		Call misc.writeLog("tabInit10: " & Err.Description, False)
		Err.Clear()
		
	End Sub
	
	
	Private Sub tabInit11(ByRef direction As Integer)
		
		On Error GoTo ErrorHandler
		
		Call miscAcc.dGReSizeGrid(dg11_0)
		Exit Sub
ErrorHandler: 
		
		Call misc.writeLog("tabInit11: " & Err.Description, False)
		Err.Clear()
		
	End Sub
	
	
	Private Sub tabInit12()
		
		On Error GoTo ErrorHandler
		
		' The final options step always allows going forward.
		cmdForward.Enabled = True
		Exit Sub
ErrorHandler: 
		
		Call misc.writeLog("tabInit12: " & Err.Description, False)
		Err.Clear()
		
	End Sub
	
	
	Private Sub tabInit13()
		
		On Error GoTo ErrorHandler
		
		' The summary is the last step, so only Back is enabled.
		cmdForward.Enabled = False
		cmdBack.Enabled = True
		
		_txti13_0.Text = Chr(34) & baseFile(g_file) & Chr(34)
		_txti13_1.Text = Chr(34) & My.Application.Info.DirectoryPath & Chr(92) & My.Application.Info.AssemblyName & ".exe" & Chr(34) & " " & "/localeid:" & frmLocale.LorvoRoLoc1.localeId & " /c " & fileName(g_file)
		
		Exit Sub
ErrorHandler: 
		
		Call misc.writeLog("tabInit13: " & Err.Description, False)
		Err.Clear()
		
	End Sub
	
	
	Private Function tabValid(ByRef tabIndex_Renamed As Integer, ByRef direction As Integer) As Boolean
		
		On Error GoTo ErrorHandler
		
		tabValid = False
		
		' Steps with no rules return True. An index with no Case keeps the initial False.
		Select Case tabIndex_Renamed
			Case 0 'Origen
				tabValid = tabValid01
			Case 1 'Tablas fisicas
				tabValid = tabValid02
			Case 2 'Vistas logicas
				tabValid = True
			Case 3 'relaciones
				tabValid = tabValid04
			Case 4 'Friendly Name
				tabValid = True
			Case 5 'Agrupaciones de Atributos
				tabValid = tabValid06
			Case 6 'Atributos
				tabValid = True
			Case 7 'Jerarquias
				tabValid = tabValid08(direction)
				
			Case 8 'Modelos dimensionales
				tabValid = tabValid09
			Case 9 'Jerarquia de dimensiones
				tabValid = tabValid10
			Case 10 'Propiedades adicionales de las jerarquias
				tabValid = True
			Case 11 'Ubicacion y opciones finales
				tabValid = tabValid12
			Case 12 'summary
				tabValid = True
		End Select
		
		Exit Function
ErrorHandler: 
		
		tabValid = False
		Call misc.writeLog("tabValid: " & Err.Description, False)
		Err.Clear()
		
	End Function
	
	
	Private Function tabValid01() As Boolean
		
		On Error GoTo ErrorHandler
		
		tabValid01 = False
		
		' Only the server name is checked before trying to connect.
		If _txt01_0.Text = "" Then 'Validar nombre del servidor origen de datos
			MsgBox(locale.getMessage(4500))
			Exit Function
		End If
		
		' openConnection shows its own message when the open fails and leaves the connection
		' closed. The Closed state below is the only failure signal it gives.
		Call openConnection()
		
		If g_cnType = "oledb" Then
			If g_OleDbSource.State = ConnectionState.Closed Then
				MsgBox(locale.getMessage(4501), MsgBoxStyle.OKOnly, vProdName)
				Exit Function
			End If
		Else
			If g_OdbcSource.State = ConnectionState.Closed Then
				MsgBox(locale.getMessage(4501), MsgBoxStyle.OKOnly, vProdName)
				Exit Function
			End If
		End If
		
		cmdBack.Enabled = True
		tabValid01 = True
		
		Exit Function
ErrorHandler: 
		
		tabValid01 = False
		Call misc.writeLog("tabValid01: " & Err.Description, False)
		Err.Clear()
		
	End Function
	
	
	Private Function tabValid02() As Boolean
		
		On Error GoTo ErrorHandler
		
		tabValid02 = False
		
		With dg02_1
			' At least one table or view must be selected.
			If .RowCount = 0 Then 'Validar al menos una tabla o vista
				MsgBox(locale.getMessage(4502), MsgBoxStyle.OKOnly, vProdName)
				Exit Function
			End If
			
			tabValid02 = True
		End With
		
		Exit Function
ErrorHandler: 
		
		tabValid02 = False
		Call misc.writeLog("tabValid02: " & Err.Description, False)
		Err.Clear()
		
	End Function
	
	
	Private Function tabValid04() As Boolean
		
		On Error GoTo ErrorHandler
		
		Dim table As String
		Dim i As Integer
		Dim j As Integer
		Dim bFound As Boolean
		Dim result As MsgBoxResult
		tabValid04 = True
		
		With dg02_1
			'Si no hay tablas seleccionadas no se valida
			If .RowCount = 0 Then
				Exit Function
			End If
		End With
		
		' Si no hay relaciones solamente enviar un mensaje de advertencia
		With dg04_4
			' With no relationships, Yes accepts the step. No falls through to the per-table
			' check, where every table then asks for confirmation.
			If .RowCount = 0 Then
				result = MsgBox(locale.getMessage(4503) & vbCrLf & locale.getMessage(4541) & vbCrLf & locale.getMessage(4542), MsgBoxStyle.YesNo, vProdName)
				If result = MsgBoxResult.Yes Then
					tabValid04 = True
					Exit Function
				End If
			End If
		End With
		
		For i = 0 To dg02_1.RowCount - 1
			bFound = False
			table = dg02_1.Rows(i).Cells(2).Value.ToString
			'Buscar si cada tabla tiene por lo menos una relacion de uno de los lados de la relacion
			With dg04_4
				For j = 0 To .RowCount - 1
					If .Rows(j).Cells(0).Value.ToString = table Or .Rows(j).Cells(2).Value.ToString = table Then
						bFound = True
						Exit For
					End If
					
					' A table also counts as related when its column 3 name equals the text before
					' the first "." of either side's column value. For example, "Sales.Amount"
					' matches "Sales".
					If Mid(.Rows(j).Cells(1).Value.ToString, 1, InStr(1, .Rows(j).Cells(1).Value.ToString, ".", CompareMethod.Text) - 1) = dg02_1.Rows(i).Cells(3).Value.ToString Then
						bFound = True
						Exit For
					End If
					
					If Mid(.Rows(j).Cells(3).Value.ToString, 1, InStr(1, .Rows(j).Cells(3).Value.ToString, ".", CompareMethod.Text) - 1) = dg02_1.Rows(i).Cells(3).Value.ToString Then
						bFound = True
						Exit For
					End If
				Next 
				
				If Not bFound Then
					' Yes moves on to the next unrelated table. No fails the step at the first one
					' refused.
					If MsgBox(locale.getMessage(4504) & dg02_1.Rows(i).Cells(3).Value.ToString & locale.getMessage(4505) & vbCrLf & locale.getMessage(4543) & vbCrLf & locale.getMessage(4544), MsgBoxStyle.YesNo, vProdName) = MsgBoxResult.No Then
						tabValid04 = False
						Exit Function
					End If
				End If
			End With
		Next 
		
		Exit Function
ErrorHandler: 
		
		tabValid04 = False
		Call misc.writeLog("tabValid04: " & Err.Description, False)
		Err.Clear()
		
	End Function
	
	
	Private Function tabValid06() As Boolean
		
		On Error GoTo ErrorHandler
		
		Dim i As Integer
		Dim nr As Integer
		tabValid06 = False
		
		With dg06_0
			'Se valida que cuando menos se indique la key
			For i = 0 To .RowCount - 1
				' The number of rows checked in column 0 must equal the number checked in column
				' 7. For example, 3 and 3 passes, while 3 and 2 leaves nr = 1 and fails.
				If .Rows(i).Cells(0).Value = True Then
					nr = nr + 1
				End If
				If .Rows(i).Cells(7).Value = True Then
					nr = nr - 1
				End If
			Next 
		End With
		
		If nr <> 0 Then
			MsgBox(locale.getMessage(4506), 0, vProdName)
			Exit Function
		End If
		
		tabValid06 = True
		
		Exit Function
ErrorHandler: 
		
		tabValid06 = False
		Call misc.writeLog("tabValid06: " & Err.Description, False)
		Err.Clear()
		
	End Function
	
	
	Private Function tabValid08(ByRef direction As Integer) As String
		
		On Error GoTo ErrorHandler
		
		Dim tSQL As String = ""
		Dim oServer As System.Data.OleDb.OleDbDataAdapter
		Dim oServer2 As System.Data.Odbc.OdbcDataAdapter
		Dim myCursor As System.Windows.Forms.Cursor
		
		' Going back skips validation, so prompts are not shown when leaving the step backwards.
		If direction < 0 Then
			tabValid08 = CStr(True)
			Exit Function 'No se hacen validaciones si se va hacia atras
		End If
		
		' g_sql holds the generated SQL. While it is empty, prompt values are collected first and
		' the SQL is built from them. If the prompt dialog is cancelled, tSQL stays empty.
		If g_sql = "" Then ' If there's no SQL string yet then
			If genPrompts((False)) Then ' Register Prompts
				tSQL = genSQL("", True) ' Then generate SQL string
			End If
		Else
			tSQL = g_sql
		End If
		
		myCursor = setPointer(System.Windows.Forms.Cursors.WaitCursor)
		
		If g_cnType = "oledb" Then
			oServer = New System.Data.OleDb.OleDbDataAdapter(tSQL, g_OleDbSource)
		Else
			oServer2 = New System.Data.Odbc.OdbcDataAdapter(tSQL, g_OdbcSource)
		End If
		
		myCursor = setPointer(myCursor)
		' CStr(True) gives "True". tabValid assigns that to a Boolean, which works because Option
		' Strict is Off.
		tabValid08 = CStr(True)
		
		Exit Function
ErrorHandler: 
		
		' The cursor is restored on the error path as well as the normal path.
		myCursor = setPointer(myCursor)
		tabValid08 = CStr(False)
		Dim reason As String = Err.Description ' read before getMessage, whose On Error clears Err
		Call misc.writeLog("tabValid08: " & locale.getMessage(4507) & ": " & reason, True)
		Err.Clear()
		Exit Function
		
	End Function
	
	
	Private Function tabValid09() As Boolean
		
		On Error GoTo ErrorHandler
		
		tabValid09 = False
		
		With dg09_0
			' At least one dimensional model row is required.
			If .RowCount = 0 Then
				MsgBox(locale.getMessage(4508), 0, vProdName)
				Exit Function
			End If
		End With
		
		tabValid09 = True
		
		Exit Function
ErrorHandler: 
		
		tabValid09 = False
		Call misc.writeLog("tabValid09: " & Err.Description, False)
		Err.Clear()
		
	End Function
	
	
	Private Function tabValid10() As Boolean
		
		On Error GoTo ErrorHandler
		
		Dim nh As Integer
		Dim nl As Integer
		Dim i As Integer
		Dim j As Integer
		
		tabValid10 = False
		
		With dg10_1
			'Indicar que debe haber por lo menos 2 niveles en la seccion de jerarquias y dimensiones
			nh = 0
			For i = 0 To .RowCount - 1
				If .Rows(i).Cells(0).Value.ToString = "D" Then
					nh = nh + 1
				End If
			Next 
			' At least two "D" header rows are required.
			If nh < 2 Then
				MsgBox(locale.getMessage(4509), 0, vProdName)
				Exit Function
			End If
			
			'Indicar que debe haber por lo menos un nivel de jerarquia
			nl = -1
			' Rows in dg10_1 are "D" dimension headers, each followed by its level rows. nl starts
			' at -1 so the first header is not reported. Each later header checks that the
			' dimension before it had at least one level. Rows whose column 5 is the Measures text
			' are not counted as levels.
			For i = 0 To .RowCount - 1
				If .Rows(i).Cells(0).Value.ToString = "D" Then
					If nl = 0 Then 'Si en la iteracion anterior no hubo niveles
						noLevels(i)
						Exit Function
					Else
						nl = 0 'Si puse vlid en 0 ya le puedo sumar pk el nuevo dimension esta vacio OJO
					End If
				Else
					If .Rows(i).Cells(5).Value.ToString <> locale.getMessage(3036) Then  'Medidas
						nl = nl + 1
					End If
				End If
			Next 
			
			'Verificar que el nombre de la key este indicado para cada level en las dimensiones seleccionadas
			'Only General Dimensions need Key Parameter if have been defined, Type Dimensions don't needs it
			For i = 0 To .RowCount - 1
				If .Rows(i).Cells(0).Value.ToString = "D" Then
					' For a dimension whose column 4 is 1, the key name in column 15 is read from
					' the next row. If that row's column 5 is not empty, it is read from the row
					' after it instead.
					' The last dimension without levels is left to the check after the loop.
					If Val(.Rows(i).Cells(4).Value.ToString) = 1 And i < .RowCount - 1 Then
						j = i + 1
						If (.Rows(j).Cells(5).Value.ToString) <> "" Then
							j = j + 1
						End If
						If .Rows(j).Cells(15).Value.ToString = "" Then
							MsgBox(locale.getMessage(4529), 0, vProdName)
							Exit Function
						End If
					End If
				End If
			Next 
			
		End With
		
		' The loop above checks a dimension only when the next header is reached. This check
		' covers the last dimension, and i is RowCount here.
		If nl = 0 Then
			noLevels(i)
			Exit Function
		End If
		
		tabValid10 = True
		
		Exit Function
ErrorHandler: 
		
		tabValid10 = False
		Call misc.writeLog("tabValid10: " & Err.Description, False)
		Err.Clear()
		
	End Function
	
	
	Function tabValid12() As Boolean
		
		On Error GoTo ErrorHandler
		
		tabValid12 = False
		
		' CheckState 1 is Checked. Both options together are rejected.
		If _chk12_0.CheckState = 1 And _chk12_1.CheckState = 1 Then
			MsgBox(locale.getMessage(4459), 0, vProdName)
			Exit Function
		End If
		
		' An output file must have been chosen before the summary.
		If lblArch.Text = "" Then
			MsgBox(locale.getMessage(4510), 0, vProdName)
			Exit Function
		End If
		
		tabValid12 = True
		
		Exit Function
ErrorHandler: 
		
		tabValid12 = False
		Call misc.writeLog("tabValid12: " & Err.Description, False)
		Err.Clear()
		
	End Function
	
	
	Private Sub openConnection()
		
		If _txt01_1.Text = "" Then
			' An empty OLE DB connection string selects ODBC. g_cnType is set before opening, so
			' closeConnection and the validators use the same connection.
			g_cnType = "odbc"
			
			'UPGRADE_WARNING: Couldn't resolve default property of object g_OdbcSource. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			If g_OdbcSource Is Nothing Then
				g_OdbcSource = New System.Data.Odbc.OdbcConnection
			End If
			
			'UPGRADE_WARNING: Couldn't resolve default property of object g_OdbcSource.State. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			If g_OdbcSource.State <> ConnectionState.Closed Then
				'UPGRADE_WARNING: Couldn't resolve default property of object g_OdbcSource.Close. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				g_OdbcSource.Close()
			End If
			
			'UPGRADE_WARNING: Couldn't resolve default property of object g_OdbcSource.State. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			If g_OdbcSource.State = ConnectionState.Closed Then
				' This builds for example "DSN=Sales;UID=u;PWD=p;". UID and PWD are added only
				' when their boxes are filled.
				g_cnStr = "DSN=" & _cmb01_1.Text & ";"
			End If
			If _txt01_2.Text <> "" Then
				g_cnStr = g_cnStr & "UID=" & _txt01_2.Text & ";"
			End If
			If _txt01_3.Text <> "" Then
				g_cnStr = g_cnStr & "PWD=" & _txt01_3.Text & ";"
			End If
			
			'UPGRADE_WARNING: Couldn't resolve default property of object g_OdbcSource.ConnectionString. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			g_OdbcSource.ConnectionString = g_cnStr
			
			Try
				'UPGRADE_WARNING: Couldn't resolve default property of object g_OdbcSource.Open. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				g_OdbcSource.Open()
			Catch ex As Exception
				MsgBox(locale.getMessage(4513) & ex.Message, MsgBoxStyle.OKOnly, vProdName)
				Call misc.writeLog("openConnection: " & ex.ToString, False)
				Exit Sub
			End Try
			
		Else
			g_cnType = "oledb"
			'UPGRADE_WARNING: Couldn't resolve default property of object g_OleDbSource. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			If g_OleDbSource Is Nothing Then
				g_OleDbSource = New System.Data.OleDb.OleDbConnection
			End If
			
			'UPGRADE_WARNING: Couldn't resolve default property of object g_OleDbSource.State. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			If g_OleDbSource.State <> ConnectionState.Closed Then
				'UPGRADE_WARNING: Couldn't resolve default property of object g_OleDbSource.Close. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				g_OleDbSource.Close()
			End If
			
			g_cnStr = _txt01_1.Text
			'UPGRADE_WARNING: Couldn't resolve default property of object g_OleDbSource.ConnectionString. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			g_OleDbSource.ConnectionString = g_cnStr
			
			Try
				'UPGRADE_WARNING: Couldn't resolve default property of object g_OleDbSource.Open. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				g_OleDbSource.Open()
			Catch ex As Exception
				MsgBox(locale.getMessage(4513) & ex.Message, MsgBoxStyle.OKOnly, vProdName)
				Call misc.writeLog("openConnection: " & ex.ToString, False)
				Exit Sub
			End Try
			
		End If
		
	End Sub
	
	
	Private Sub closeConnection()
		
		' Errors are ignored, so nothing is raised when the selected connection was never created.
		On Error Resume Next
		
		If g_cnType = "oledb" Then
			'UPGRADE_WARNING: Couldn't resolve default property of object g_OleDbSource.State. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			If g_OleDbSource.State = ConnectionState.Open Then
				'UPGRADE_WARNING: Couldn't resolve default property of object g_OleDbSource.Close. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				g_OleDbSource.Close()
			End If
		Else
			'UPGRADE_WARNING: Couldn't resolve default property of object g_OdbcSource.State. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			If g_OdbcSource.State = ConnectionState.Open Then
				'UPGRADE_WARNING: Couldn't resolve default property of object g_OdbcSource.Close. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				g_OdbcSource.Close()
			End If
		End If
		
	End Sub
	
	
	''' <summary>
	''' r arrives as the row after the dimension that has no levels, or RowCount after the loop
	''' ends. It steps back one row, then up to the nearest "D" header, so focus lands on that
	''' dimension. For example, rows D, L, D, D give r = 3, which moves to header 2.
	''' </summary>
	Private Sub noLevels(ByRef r As Integer)
		
		On Error GoTo ErrorHandler
		
		r = r - 1 'Regresarme al dimension para posicionar el foco
		MsgBox(locale.getMessage(4514), 0, vProdName)
		
		With dg10_1
			Do Until .Rows(r).Cells(0).Value.ToString = "D"
				r = r - 1 'Regresarme hasta el encabezado de dimension
			Loop 
		End With
		
		dg10_0.CurrentCell = dg10_0.Rows(r).Cells(0)
		dg10_0.CurrentRow.Selected = True
		
		Exit Sub
ErrorHandler: 
		
		Call misc.writeLog("noLevels: " & Err.Description, False)
		Err.Clear()
		
	End Sub
	
	
	Private Function validRemoveTable(ByRef row As Integer) As Boolean
		
		On Error GoTo ErrorHandler
		
		Dim i As Integer
		Dim bValid As Boolean
		
		validRemoveTable = False
		bValid = True
		
		With dg03_0
			
			For i = 0 To .RowCount - 1
				If dg02_1.Rows(row).Cells(3).Value.ToString = .Rows(i).Cells(2).Value.ToString Then
					bValid = False
					Exit For
				End If
			Next 
			
		End With
		
		validRemoveTable = bValid
		
		Exit Function
ErrorHandler: 
		
		validRemoveTable = False
		Call misc.writeLog("validRemoveTable: " & Err.Description, False)
		Err.Clear()
		
	End Function
	
	
	Private Sub readPrompts()
		
		On Error GoTo ErrorHandler
		
		Dim i As Integer
		Dim j As Integer
		Dim tmp As String
		
		' An empty g_promptFile means there is nothing to load. The file is read one line per
		' prompt row, in order. Lines beyond the row count are ignored.
		If g_promptFile <> "" Then
			i = 0
			j = FreeFile
			FileOpen(j, g_promptFile, OpenMode.Input)
			Do Until EOF(j)
				
				If i > dg05_0.RowCount - 1 Then Exit Do
				tmp = LineInput(j)
				
				Select Case dg05_0.Rows(i).Cells(2).Value.ToString
					Case locale.getMessage(3010) 'Date
						' A Date or Numeric line that does not parse is stored as empty, so the
						' prompt dialog shows that value as missing.
						dg05_1.Rows(i).Cells(0).Value = IIf(IsDate(tmp), tmp, "")
					Case locale.getMessage(3011) 'Numeric
						dg05_1.Rows(i).Cells(0).Value = IIf(IsNumeric(tmp), tmp, "")
					Case Else
						dg05_1.Rows(i).Cells(0).Value = tmp
				End Select
				
				i = i + 1
			Loop 
			FileClose(j)
		End If
		
		Exit Sub
ErrorHandler: 
		
		Call misc.writeLog("readPrompts: " & Err.Description, False)
		Err.Clear()
		FileClose(j)
		
	End Sub
	
	
	Private Function genPrompts(ByRef force As Boolean) As Boolean
		
		On Error GoTo ErrorHandler
		
		Dim frm As frmPrompts
		Dim oldCursor As System.Windows.Forms.Cursor = System.Windows.Forms.Cursor.Current
		' The arrow cursor is set so the dialog is not shown under a wait cursor. The old cursor
		' is put back at the end.
		System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Arrow
		Dim i As Integer
		Dim bFilled As Boolean
		Dim NewRow() As String
		
		' Unless forced, the dialog is skipped when every prompt already has a value. With no
		' prompt rows, bFilled stays True and the result is True.
		If Not force Then
			'Si todos los prompts tienen valor no se muestra el dialogo
			bFilled = True
			With dg05_1
				For i = 0 To .RowCount - 1
					If .Rows(i).Cells(0).Value.ToString = "" Then
						bFilled = False
						Exit For
					End If
				Next 
			End With
			If bFilled Then
				genPrompts = True
				Exit Function
			End If
		End If
		
		frm = New frmPrompts
		Call mensajes.initDialog(frm)
		
		With dg05_0
			If .RowCount = 0 Then
				genPrompts = True
				Exit Function
			End If
			
			For i = 0 To .RowCount - 1
				ReDim NewRow(.ColumnCount - 1)
				NewRow(0) = .Rows(i).Cells(1).Value.ToString
				NewRow(1) = .Rows(i).Cells(2).Value.ToString
				NewRow(2) = IIf(dg05_1.Rows(i).Cells(0).Value.ToString = "", .Rows(i).Cells(3).Value.ToString, dg05_1.Rows(i).Cells(0).Value.ToString)
				frm.DataGridView1.Rows.Add(NewRow)
			Next 
			
			Call miscAcc.dGReSizeGrid(frm.DataGridView1)
			frm.lblArch(1).Text = g_promptFile
			frm.vCubeName = _txt01_0.Text
			frm.ShowDialog()
			
			' Values are copied back by row index, so the dialog grid rows must line up with
			' dg05_1. The verify checkbox is kept only in row 0, column 1.
			If frm.vOk Then
				g_promptFile = frm.lblArch(1).Text
				For i = 0 To .RowCount - 1
					dg05_1.Rows(i).Cells(0).Value = frm.DataGridView1.Rows(i).Cells(2).Value.ToString
				Next 
				dg05_1.Rows(0).Cells(1).Value = CInt(frm.chkVerify.CheckState)
				genPrompts = True
			Else
				' A cancelled dialog returns False, so tabValid08 builds no SQL and g_sql stays
				' empty.
				genPrompts = False
			End If
		End With
		frm.Dispose()
		
		System.Windows.Forms.Cursor.Current = oldCursor
		
		Exit Function
ErrorHandler: 
		
		genPrompts = False
		Call misc.writeLog("genPrompts: " & Err.Description, False)
		Err.Clear()
		
	End Function
End Class
