Option Compare Text
Option Strict Off
Option Explicit On
Partial Friend Class frmVelvoTo
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Writes the definition as one "key=value" line per setting or grid row, in the order
	''' openDefinition expects to read it back. openDefinition splits each grid value on "|" into
	''' cells, so each row text written here must keep that layout. Repeated Sql, CreateCube and
	''' InsertInto lines are joined again with line breaks when the file is read.
	''' </summary>
	Private Sub saveDefinition()
		On Error GoTo fin
		
		
		Dim f As Integer
		Dim i As Integer
		' FreeFile picks an unused file number. The handler at fin closes this same number, so a
		' failure part way through still releases the file.
		f = FreeFile
		
		FileOpen(f, g_file, OpenMode.Output)
		
		' The locale comes first. On load, if it differs from the current locale, openDefinition
		' calls translateDefinition to convert the grid text from the saved locale to the current
		' one.
		PrintLine(f, "LocaleId=" & frmLocale.LorvoRoLoc1.localeId)
		
		PrintLine(f, "CubeName=" & miscAcc.changeField(_txt01_0.Text))
		
		PrintLine(f, "DataSource=" & miscAcc.changeField(_cmb01_1.Text))
		
		PrintLine(f, "User=" & miscAcc.changeField(_txt01_2.Text))
		
		PrintLine(f, "Password=" & miscAcc.changeField(_txt01_3.Text))
		
		PrintLine(f, "OLEDB=" & miscAcc.changeField(_txt01_1.Text))
		
		PrintLine(f, "DistinctValues=" & _chk03_0.CheckState)
		
		With dg02_1
			
			For i = 0 To .RowCount - 1
				PrintLine(f, "Table=" & miscAcc.dGSaveRow(dg02_1, i))
			Next i
		End With
		
		With dg03_0
			
			For i = 0 To .RowCount - 1
				PrintLine(f, "Column=" & miscAcc.dGSaveRow(dg03_0, i))
			Next i
		End With
		
		With dg04_4
			
			For i = 0 To .RowCount - 1
				PrintLine(f, "Join=" & miscAcc.dGSaveRow(dg04_4, i))
			Next i
		End With
		
		With dg05_0
			' PromptFile is written once before the Prompt rows. On load it only sets g_promptFile
			' and adds no row.
			PrintLine(f, "PromptFile=" & miscAcc.changeField(g_promptFile))
			
			For i = 0 To .RowCount - 1
				PrintLine(f, "Prompt=" & miscAcc.dGSaveRow(dg05_0, i))
			Next i
		End With
		
		With dg06_0
			
			For i = 0 To .RowCount - 1
				' Condition rows use their own row writer. On load, cells 0, 1 and 7 of each row
				' are turned into Booleans: "0" becomes False and any other text becomes True.
				PrintLine(f, "Condition=" & miscAcc.dGSaveRow6(dg06_0, i))
			Next i
		End With
		
		With dg07_0
			
			For i = 0 To .RowCount - 1
				PrintLine(f, "Order=" & miscAcc.dGSaveRow(dg07_0, i))
			Next i
		End With
		
		PrintLine(f, "Sql=" & miscAcc.changeLines(miscAcc.changeField(g_sql), "Sql="))
		
		With dg09_0
			
			For i = 0 To .RowCount - 1
				' On load, cell 6 of each Measure row becomes a Boolean, and the dimension named
				' in the second cell is marked "M".
				PrintLine(f, "Measure=" & miscAcc.dGSaveRow9(dg09_0, i))
			Next i
		End With
		
		With dg10_0
			
			For i = 0 To .RowCount - 1
				' The leading 1 or 0 comes from the Structure row at the same index: "D" gives 1.
				' This expects dg10_1 to have at least as many rows as dg10_0. openDefinition
				' skips this flag and fills the first three cells from the next three values.
				PrintLine(f, "DisplayStruct=" & IIf(dg10_1.Rows(i).Cells(0).Value.ToString = "D", 1, 0) & "|" & miscAcc.dGSaveRow(dg10_0, i))
			Next i
		End With
		
		With dg10_1
			
			For i = 0 To .RowCount - 1
				PrintLine(f, "Structure=" & miscAcc.dGSaveRow(dg10_1, i))
			Next i
		End With
		
		With dg10_2
			
			For i = 0 To .RowCount - 1
				PrintLine(f, "Property=" & miscAcc.dGSaveRow(dg10_2, i))
			Next i
		End With
		
		With dg11_0
			
			For i = 0 To .RowCount - 1
				PrintLine(f, "Member=" & miscAcc.dGSaveRow(dg11_0, i))
			Next i
		End With
		
		PrintLine(f, "DestFile=" & miscAcc.changeField((lblArch.Text)))
		
		PrintLine(f, "Multiple=" & _chk12_4.CheckState)
		
		PrintLine(f, "MultipleField=" & miscAcc.changeField(_lbl12Loc_1.Text))
		
		' A 1 means _opt12_0 (folder per cut in outFile). On load, 1 checks _opt12_0 and any other
		' value checks _opt12_1.
		PrintLine(f, "MultipleType=" & IIf(_opt12_0.Checked, 1, 0))
		
		PrintLine(f, "DeferData=" & _chk12_0.CheckState)
		
		PrintLine(f, "AttemptDefer=" & _chk12_1.CheckState)
		
		PrintLine(f, "AttemptAnalysis=" & _chk12_2.CheckState)
		
		PrintLine(f, "Passthrough=" & _chk12_3.CheckState)
		
		PrintLine(f, "CreateCube=" & miscAcc.changeLines(miscAcc.changeField(g_cube), "CreateCube="))
		
		PrintLine(f, "InsertInto=" & miscAcc.changeLines(miscAcc.changeField(g_insert), "InsertInto="))
		
		PrintLine(f, "Advanced=" & IIf(g_advance, 1, 0))
		
		FileClose(f)
		
		Exit Sub
' After a write error, the file is closed and left holding whatever lines were already written.
' The user then gets message 4525 with the path.
fin: 
		FileClose(f)
		writeLog("saveDefinition: " & Err.Description & " (" & g_file & ")", False)
		MsgBox(getMessage(4525) & g_file, , vProdName)
		Err.Clear()
	End Sub
	''' <summary>
	''' Any Column row counts as work to keep. saveFile only shows a dialog when no file is set yet;
	''' otherwise it overwrites the current file silently before the reset clears g_file.
	''' </summary>
	Public Sub mnuFileNew_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles mnuFileNew.Click
		On Error GoTo fin
		
		If dg03_0.RowCount > 0 Then saveFile(True)
		
		initFile(True)
		
		Exit Sub
fin: 
		writeLog("mnuFileNew_Click: " & Err.Description, False)
		Err.Clear()
	End Sub
	
	Public Sub mnuFileOpen_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles mnuFileOpen.Click
		On Error GoTo fin
		
		openFile()
		
		Exit Sub
fin: 
		writeLog("mnuFileOpen_Click: " & Err.Description, False)
		Err.Clear()
	End Sub
	Public Sub mnuFileSave_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles mnuFileSave.Click
		On Error GoTo fin
		
		saveFile(False)
		
		Exit Sub
fin: 
		writeLog("mnuFileSave_Click: " & Err.Description, False)
		Err.Clear()
	End Sub
	''' <summary>
	''' Clearing g_file forces saveFile to show the save dialog.
	''' </summary>
	Public Sub mnuFileSaveAs_Click(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles mnuFileSaveAs.Click
		On Error GoTo fin
		
		g_file = ""
		saveFile(True)
		
		Exit Sub
fin: 
		writeLog("mnuFileSaveAs_Click: " & Err.Description, False)
		Err.Clear()
	End Sub
	''' <summary>
	''' Finds the first dg03_0 row whose cell 4 equals field, then writes status into the dg03_1 row
	''' at the same index. This relies on the two grids being row-aligned, which openDefinition
	''' keeps by adding an "A" row for each Column. Callers use "A", "M", "L" and "P". With Option
	''' Compare Text the match ignores case. An empty field or no match changes nothing.
	''' </summary>
	Private Sub actDimension(ByRef field As String, ByRef status As String)
		Dim i As Integer
		
		On Error GoTo fin
		
		If field = "" Then Exit Sub
		
		With dg03_0
			For i = 0 To .RowCount - 1
				If field = .Rows(i).Cells(4).Value.ToString Then
					dg03_1.Rows(i).Cells(0).Value = status
					Exit For
				End If
			Next i
		End With
		
		Exit Sub
fin: 
		writeLog("actDimension: " & Err.Description, False)
		Err.Clear()
	End Sub
	''' <summary>
	''' Reads back the status written by actDimension through the same row alignment. Returns "" for
	''' an empty field, no match or an error.
	''' </summary>
	Private Function getDimension(ByRef field As String) As String
		Dim i As Integer
		
		On Error GoTo fin
		
		getDimension = ""
		
		If field = "" Then Exit Function
		
		With dg03_0
			For i = 0 To .RowCount - 1
				If field = .Rows(i).Cells(4).Value.ToString Then
					getDimension = dg03_1.Rows(i).Cells(0).Value.ToString
					Exit For
				End If
			Next i
		End With
		
		Exit Function
fin: 
		writeLog("getDimension: " & Err.Description, False)
		Err.Clear()
	End Function
	''' <summary>
	''' Rewrites a fixed set of text cells in each grid with translate(text, ori, dest). ori and
	''' dest are locale ids, as passed by openDefinition. An error stops at that cell, leaving the
	''' later cells and grids untranslated.
	''' </summary>
	Private Sub translateDefinition(ByRef ori As String, ByRef dest As String)
		'UPGRADE_NOTE: i se actualizó a i_Renamed.
		Dim i_Renamed As Integer
		
		On Error GoTo fin
		
		With dg03_0
			For i_Renamed = 0 To .RowCount - 1
				.Rows(i_Renamed).Cells(5).Value = translate(.Rows(i_Renamed).Cells(5).Value.ToString, ori, dest)
				.Rows(i_Renamed).Cells(6).Value = translate(.Rows(i_Renamed).Cells(6).Value.ToString, ori, dest)
			Next 
		End With
		
		With dg05_0
			For i_Renamed = 0 To .RowCount - 1
				.Rows(i_Renamed).Cells(2).Value = translate(.Rows(i_Renamed).Cells(2).Value.ToString, ori, dest)
			Next 
		End With
		
		With dg06_0
			For i_Renamed = 0 To .RowCount - 1
				.Rows(i_Renamed).Cells(0).Value = translate(.Rows(i_Renamed).Cells(0).Value.ToString, ori, dest)
				.Rows(i_Renamed).Cells(1).Value = translate(.Rows(i_Renamed).Cells(1).Value.ToString, ori, dest)
				.Rows(i_Renamed).Cells(3).Value = translate(.Rows(i_Renamed).Cells(3).Value.ToString, ori, dest)
				.Rows(i_Renamed).Cells(6).Value = translate(.Rows(i_Renamed).Cells(6).Value.ToString, ori, dest)
				.Rows(i_Renamed).Cells(7).Value = translate(.Rows(i_Renamed).Cells(7).Value.ToString, ori, dest)
			Next 
		End With
		
		With dg07_0
			For i_Renamed = 0 To .RowCount - 1
				.Rows(i_Renamed).Cells(5).Value = translate(.Rows(i_Renamed).Cells(5).Value.ToString, ori, dest)
				.Rows(i_Renamed).Cells(6).Value = translate(.Rows(i_Renamed).Cells(6).Value.ToString, ori, dest)
			Next 
		End With
		
		With dg09_0
			For i_Renamed = 0 To .RowCount - 1
				.Rows(i_Renamed).Cells(3).Value = translate(.Rows(i_Renamed).Cells(3).Value.ToString, ori, dest)
				.Rows(i_Renamed).Cells(4).Value = translate(.Rows(i_Renamed).Cells(4).Value.ToString, ori, dest)
				.Rows(i_Renamed).Cells(5).Value = translate(.Rows(i_Renamed).Cells(5).Value.ToString, ori, dest)
			Next 
		End With
		
		With dg10_0
			For i_Renamed = 0 To .RowCount - 1
				.Rows(i_Renamed).Cells(2).Value = translate(.Rows(i_Renamed).Cells(2).Value.ToString, ori, dest)
			Next 
		End With
		
		With dg10_1
			For i_Renamed = 0 To .RowCount - 1
				'UPGRADE_WARNING: No se pudo resolver la propiedad predeterminada del objeto dg10_1.Rows(...).Cells().Value.
				.Rows(i_Renamed).Cells(5).Value = translate(.Rows(i_Renamed).Cells(5).Value, ori, dest)
			Next 
		End With
		
		Exit Sub
fin: 
		writeLog("translateDefinition: " & Err.Description, False)
		Err.Clear()
	End Sub
	
	Private Sub ShowAboutBox(ByRef tiempo As Integer)
		On Error GoTo fin
		
		fillAboutBox()
		With frmSplash
			' A tiempo of 0 sets vClose to True; any other value sets it to False. vTime is 1500
			' either way.
			.vClose = (tiempo = 0)
			.vTime = 1500
			.ShowDialog()
		End With
		
		Exit Sub
fin: 
		writeLog("ShowAboutBox: " & Err.Description, False)
		Err.Clear()
	End Sub
	
	''' <summary>
	''' Only shows or hides the page-12 controls. Their values are still saved and loaded whether
	''' they are visible or not.
	''' </summary>
	Private Sub showAdvance(ByRef v As Boolean)
		On Error GoTo fin
		
		_chk12_0.Visible = v
		_chk12_1.Visible = v
		_chk12_2.Visible = v
		_chk12_3.Visible = v
		_chk12_4.Visible = v
		_opt12_0.Visible = v
		_opt12_1.Visible = v
		_cmd12_1.Visible = v
		_lbl12Loc_1.Visible = v
		_lbl12Loc_2.Visible = v
		_cmd12_1.Visible = v
		
		Exit Sub
fin: 
		writeLog("showAdvance: " & Err.Description, False)
		Err.Clear()
	End Sub
	Public Sub title(ByRef f As String)
		On Error GoTo fin
		
		If f = "" Then
			Me.Text = getMessage(3057)
		Else
			Me.Text = getMessage(3057) & " - " & f
		End If
		
		Exit Sub
fin: 
		writeLog("title: " & Err.Description, False)
		Err.Clear()
	End Sub
	
	''' <summary>
	''' Returns False when the alias is still referenced by any of the following: Condition cell 2,
	''' Order cell 4, Measure cell 1, a DisplayStruct row whose Structure type is "L" and whose cell
	''' 2 is blank, or the multiple-output field while Multiple is checked. For example, "T1" in
	''' cell 4 of an Order row gives False. Any error also gives False. With Option Compare Text,
	''' the match ignores case.
	''' </summary>
	Public Function canChangeAlias(ByRef alias_Renamed As String) As Boolean
		Dim i As Integer
		
		On Error GoTo fin
		
		With dg06_0
			For i = 0 To .RowCount - 1
				If Convert.ToString(.Rows(i).Cells(2).Value) = alias_Renamed Then
					canChangeAlias = False
					Exit Function
				End If
			Next i
		End With
		
		With dg07_0
			For i = 0 To .RowCount - 1
				If Convert.ToString(.Rows(i).Cells(4).Value) = alias_Renamed Then
					canChangeAlias = False
					Exit Function
				End If
			Next i
		End With
		
		With dg09_0
			For i = 0 To .RowCount - 1
				If Convert.ToString(.Rows(i).Cells(1).Value) = alias_Renamed Then
					canChangeAlias = False
					Exit Function
				End If
			Next i
		End With
		
		With dg10_0
			For i = 0 To .RowCount - 1
				' dg10_1 is read at dg10_0's row index, so the two grids must stay row-aligned.
				' And does not short-circuit, so both cells are read on every row.
				If dg10_1.Rows(i).Cells(0).Value.ToString = "L" And .Rows(i).Cells(2).Value.ToString = "" Then
					If .Rows(i).Cells(1).Value.ToString = alias_Renamed Then
						canChangeAlias = False
						Exit Function
					End If
				End If
			Next i
		End With
		
		If _chk12_4.CheckState = System.Windows.Forms.CheckState.Checked And _lbl12Loc_1.Text = alias_Renamed Then
			canChangeAlias = False
			Exit Function
		End If
		
		canChangeAlias = True
		
		Exit Function
fin: 
		canChangeAlias = False
		writeLog("canChangeAlias: " & Err.Description, False)
		Err.Clear()
	End Function
	Private Sub _txt01_0_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles _txt01_0.Enter
		miscAcc.sel(_txt01_0)
	End Sub
	Private Sub _txt01_1_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles _txt01_1.Enter
		miscAcc.sel(_txt01_1)
	End Sub
	Private Sub _txt01_2_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles _txt01_2.Enter
		miscAcc.sel(_txt01_2)
	End Sub
	Private Sub _txt01_3_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles _txt01_3.Enter
		miscAcc.sel(_txt01_3)
	End Sub
	Private Sub _txti13_0_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles _txti13_0.Enter
		miscAcc.sel(_txti13_0)
	End Sub
	Private Sub _txti13_1_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles _txti13_1.Enter
		miscAcc.sel(_txti13_1)
	End Sub
	
	''' <summary>
	''' End stops the whole process at once, without raising the form's closing events.
	''' </summary>
	Private Sub finish()
		End
	End Sub
	
	''' <summary>
	''' Removes every dg10_2 row whose cell 0 equals d and cell 1 equals l, and sets the dimension
	''' named in cell 3 back to "A". The loop runs backward because RemoveAt shifts later rows up.
	''' With matches at rows 1 and 3, it removes 3 and then 1; a forward loop would skip the row
	''' that moves into a removed slot. There is no error handler, so exceptions reach the caller.
	''' </summary>
	Private Sub removeLvlProperties(ByRef d As String, ByRef l As String)
		Dim i As Integer
		
		With dg10_2
			For i = .RowCount - 1 To 0 Step -1
				If .Rows(i).Cells(0).Value.ToString = d And .Rows(i).Cells(1).Value.ToString = l Then
					actDimension(.Rows(i).Cells(3).Value.ToString, "A")
					.Rows.RemoveAt(i)
				End If
			Next i
		End With
	End Sub
End Class
