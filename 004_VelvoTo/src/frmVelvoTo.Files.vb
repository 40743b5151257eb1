' Loads and saves a cube definition for the form and builds the path of its output file. openFile
' takes a name from a dialog into g_file and calls openDefinition. openDefinition first resets the
' form with initFile(False), then reads the file line by line and fills text boxes, check boxes,
' grids and the g_sql, g_cube and g_insert texts. saveFile uses g_file, or asks for a name when it
' is empty, and then calls saveDefinition. outFile combines the destination in lblArch.Text with a
' cut value, and initFile(True) clears everything, including g_file, after a failed load.
Option Compare Text
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports ADODB

Partial Friend Class frmVelvoTo
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' With _opt12_0 checked, each cut's output goes in a subfolder named after the cut; otherwise
	''' outFile writes a .cub file named after the cut beside the destination. When a definition
	''' loads, _opt12_1 is set to the opposite of _opt12_0.
	''' </summary>
	Public WithEvents _opt12_1 As System.Windows.Forms.RadioButton
	Public WithEvents _opt12_0 As System.Windows.Forms.RadioButton
	
	''' <summary>
	''' Characters not allowed in file names become underscores, then lblArch.Text is split at
	''' backslashes into folder and file name. Example: destination C:\out\sales.cub and cut
	''' East/West give C:\out\East_West\sales.cub when _opt12_0 is checked. In that case the folder
	''' is created first, and any failure of MkDir, such as the folder already existing, is ignored.
	''' Otherwise the result is C:\out\East_West.cub. An empty cut returns the destination
	''' unchanged.
	''' </summary>
	Private Function outFile(ByRef corte As String) As String
10:     On Error GoTo L1
        ' If lblArch.Text holds no backslash, folder stays empty and f is the whole text, so the
        ' result is a path relative to the current directory.
        Dim f, folder As String
20:     Dim i As Integer
30:     Dim corteAux As String
40:     Dim j() As String
50:     corteAux = corte
60:     corteAux = Replace(corteAux, ":", "_")
70:     corteAux = Replace(corteAux, "\", "_")
80:     corteAux = Replace(corteAux, "/", "_")
90:     corteAux = Replace(corteAux, vbCrLf, "_")
100:    corteAux = Replace(corteAux, vbTab, "_")
110:    corteAux = Replace(corteAux, Chr(34), "_")
120:    corteAux = Replace(corteAux, "*", "_")
130:    corteAux = Replace(corteAux, "?", "_")
140:    corteAux = Replace(corteAux, "<", "_")
150:    corteAux = Replace(corteAux, ">", "_")
160:    corteAux = Replace(corteAux, "|", "_")
	
170:    If corteAux = "" Then
180:      outFile = lblArch.Text
190:      Exit Function
200:    End If
210:    j = Split(lblArch.Text, "\")
220:    folder = ""
230:	  For i = 0 To UBound(j) - 1
240:      folder = folder & j(i) & "\"
250:    Next i
260:	  f = j(UBound(j))
270:    If _opt12_0.Checked Then
280:      On Error Resume Next
290:      MkDir(folder & corteAux)
300:      On Error GoTo 0
310:      f = folder & corteAux & "\" & f
320:    Else
330:      f = folder & corteAux & ".cub"
340:    End If
350:    outFile = f
360:    Exit Function
        Resume
' An error is logged with the path built so far, and the function returns Nothing.
L1:
370:    writeLog("outFile: " & Err.Description & " (" & f & ")", False)
380:    Err.Clear()
End Function
	
	''' <summary>
	''' b decides whether g_file is kept: openDefinition passes False because it has just set the
	''' name it reads, while its error path passes True. The connection is closed before the grids
	''' and globals are emptied. The output options then go back to their defaults, with only
	''' _chk12_2 checked and _opt12_0 selected, before tabInit(0, 1) runs.
	''' </summary>
	Private Sub initFile(ByRef b As Boolean)
10:     On Error GoTo L1
20:     If b Then g_file = ""
30:     _txt01_0.Text = ""
40:     _cmb01_1.SelectedIndex = -1
50:     _txt01_2.Text = ""
60:     _txt01_3.Text = ""
	
70:     lblDatabase.Text = ""
80:     closeConnection()

        'Init Pages
90:     _dg02_0.Rows.Clear()

100:    _dg02_1.Rows.Clear()
110:    _dg03_0.Rows.Clear()
120:    _dg03_1.Rows.Clear()

130:    _dg04_4.Rows.Clear()

140:    _dg05_0.Rows.Clear()
150:    _dg05_1.Rows.Clear()

160:    _dg06_0.Rows.Clear()
170:    _dg07_0.Rows.Clear()
180:    _dg09_0.Rows.Clear()

190:    _dg10_0.Rows.Clear()
200:    _dg10_1.Rows.Clear()
210:    _dg10_2.Rows.Clear()
220:    _dg11_0.Rows.Clear()
230:    g_sql = ""
240:    g_insert = ""
250:    g_cube = ""
260:    lblArch.Text = ""
270:    _chk12_0.CheckState = System.Windows.Forms.CheckState.Unchecked
280:    _chk12_1.CheckState = System.Windows.Forms.CheckState.Unchecked
290:    _chk12_2.CheckState = System.Windows.Forms.CheckState.Checked
300:    _chk12_3.CheckState = System.Windows.Forms.CheckState.Unchecked
310:    _chk12_4.CheckState = System.Windows.Forms.CheckState.Unchecked
320:    _opt12_0.Checked = True

330:    _lbl12Loc_1.Text = ""
340:    tabInit(0, 1)
350:    Exit Sub
        Resume
' A failure stops the reset where it occurred, and later controls keep their values.
L1:
360:    writeLog("initFile: " & Err.Description, False)
370:    Err.Clear()
End Sub
	
	''' <summary>
	''' FileName is cleared before the dialog, so a cancelled dialog leaves it empty and the loaded
	''' definition and g_file stay as they are. The title and filter come from the message table.
	''' </summary>
	Private Sub openFile()
10:     On Error GoTo L1
20:     With dlgOpen
30:       .Title = getMessage(4518)
40:       .FileName = ""
50:       .Filter = getMessage(4519)
60:       .ShowDialog()
70:       If .FileName <> "" Then
80:         g_file = .FileName
90:         openDefinition()
100:      End If
110:    End With
120:    Exit Sub
        Resume
L1:
130:    writeLog("openFile: " & Err.Description, False)
140:    Err.Clear()
End Sub
	
	''' <summary>
	''' With g_file already set, the definition is saved to it without asking. Otherwise the save
	''' dialog proposes the cube name from _txt01_0; only OK with a name sets g_file and sets prompt
	''' to True, and in every other case prompt keeps its passed value. After saving, the window
	''' title and _txti13_0 show the file, the latter as its base name in double quotes. With no
	''' name, message 4523 is shown and saveDefinition is not called.
	''' </summary>
	Private Sub saveFile(ByRef prompt As Boolean)
10:     On Error GoTo L1
20:     Dim arc As Integer
30:     arc = FreeFile
40:     If g_file = "" Then
50:       With dlgSave
60:         .Title = getMessage(4520)
70:         .FileName = _txt01_0.Text
80:         .Filter = getMessage(4519)
90:         If .ShowDialog() <> DialogResult.OK Then .FileName = ""
100:        If .FileName <> "" Then
110:          prompt = True
120:          g_file = .FileName
130:        End If
140:      End With
150:    End If
160:    If g_file <> "" Then
170:      saveDefinition()
180:      title(g_file)
190:      _txti13_0.Text = """" & baseFile(g_file) & """"
200:    Else
210:      MsgBox(getMessage(4523), MsgBoxStyle.OkOnly, vProdName)
220:    End If
230:    Exit Sub
        Resume
L1:
240:    writeLog("saveFile: " & Err.Description, False)
250:    Err.Clear()
End Sub
	
	''' <summary>
	''' Reading starts only after the file opens, and initFile(False) then clears the form but keeps
	''' g_file. splitField breaks each line into fields, and each field is key=value. The value is
	''' split on | into grid cells before replaceField runs, then replaceField is applied to each
	''' cell and to the whole value separately. After the loop the definition is translated from its
	''' saved locale to the current one when they differ, the current locale id is set again and
	''' openConnection runs.
	''' </summary>
	Private Sub openDefinition()
10:     Dim l() As String
20:     Dim i As Integer
30:     Dim ln As String
40:     Dim lOpc As String
50:     Dim lLoc As String
60:     Dim arc As Integer
70:     Dim fl() As String
80:     Dim lclCur As String
90:     Dim flds() As String
92:     Dim n As Integer
94:     Dim j As Integer
100:    lOpc = ""
110:    lLoc = ""
120:    On Error GoTo L1
130:    ReDim l(0)
140:    arc = FreeFile
150:    FileOpen(arc, g_file, OpenMode.Input)
160:    initFile(False)
170:    Do While Not EOF(arc)
180:      ln = LineInput(arc)
190:      flds = splitField(ln)
200:      For n = 0 To UBound(flds)
210:        fl = Split(flds(n), "=")
220:        If UBound(fl) = 0 Then
240:          l(0) = fl(0)
250:        Else
260:          l = Split(fl(1), "|")
270:          fl(1) = replaceField(fl(1))
280:        End If
290:        For j = 0 To UBound(l)
300:          l(j) = replaceField(l(j))
310:        Next
320:        Select Case fl(0)
            ' Keys are matched without regard to case, since Option Compare Text also governs
            ' Select Case, and unknown keys are skipped. Grid keys add one row per line, and
            ' Column and Prompt also add a row to dg03_1 and dg05_1 so those grids grow along with
            ' dg03_0 and dg05_0. Sql, CreateCube and InsertInto accumulate: lines Sql=SELECT a and
            ' Sql=FROM t give SELECT a, CrLf, FROM t. Check box keys turn their number into a
            ' CheckState. In Condition and Measure rows, a flag cell holding 0 becomes False and
            ' any other value becomes True.
            Case "LocaleId"
330:          lLoc = fl(1)
340:        Case "LanguageId"
350:          lOpc = fl(1)
360:        Case "CubeName"
370:          _txt01_0.Text = fl(1)
380:        Case "DataSource"
390:          setListIndex(_cmb01_1, fl(1))
400:        Case "User"
410:          _txt01_2.Text = fl(1)
420:        Case "Password"
430:          _txt01_3.Text = fl(1)
440:        Case "OLEDB"
450:          _txt01_1.Text = fl(1)
460:        Case "DistinctValues"
470:          _chk03_0.CheckState = CShort(fl(1))
480:        Case "Table"
490:          dGAddRow(dg02_1, l)
500:        Case "Column"
510:          dGAddRow(dg03_0, l)
520:          Dim w() As String
530:          ReDim w(0)
540:          w(0) = "A"
550:          dg03_1.Rows.Add(w)
560:        Case "Join"
570:          dGAddRow(dg04_4, l)
580:        Case "PromptFile"
590:          g_promptFile = fl(1)
600:        Case "Prompt"
610:          dGAddRow(dg05_0, l)
620:          Dim w() As String
630:          ReDim w(dg05_1.ColumnCount - 1)
640:          For i = 0 To UBound(w)
650:            w(i) = ""
660:          Next
670:          dg05_1.Rows.Add(w)
680:        Case "Condition"
690:          dGAddRow(dg06_0, l)
700:          i = dg06_0.RowCount - 1
710:          If dg06_0.Rows(i).Cells(0).Value.ToString = "0" Then dg06_0.Rows(i).Cells(0).Value = False Else dg06_0.Rows(i).Cells(0).Value = True
720:          If dg06_0.Rows(i).Cells(1).Value.ToString = "0" Then dg06_0.Rows(i).Cells(1).Value = False Else dg06_0.Rows(i).Cells(1).Value = True
730:          If dg06_0.Rows(i).Cells(7).Value.ToString = "0" Then dg06_0.Rows(i).Cells(7).Value = False Else dg06_0.Rows(i).Cells(7).Value = True
740:        Case "Order"
750:          dGAddRow(dg07_0, l)
760:        Case "Sql"
770:          g_sql = g_sql & IIf(g_sql = "", "", vbCrLf) & fl(1)
780:        Case "Measure"
790:          dGAddRow(dg09_0, l)
800:          i = dg09_0.RowCount - 1
810:          If dg09_0.Rows(i).Cells(6).Value.ToString = "0" Then dg09_0.Rows(i).Cells(6).Value = False Else dg09_0.Rows(i).Cells(6).Value = True
820:          actDimension(l(1), "M")
830:        Case "DisplayStruct"
            ' Only l(1) to l(3) are copied, into the first three cells. A 0 in the third cell is
            ' shown blank; the text is compared, as an error in the condition of an If under
            ' Resume Next runs its Then part and blanked every type.
            Dim ds As DataGridView
840:          ds = dg10_0
850:          Dim w() As String
860:          ReDim w(dg10_0.ColumnCount - 1)
870:          For i = 0 To UBound(w)
880:            w(i) = ""
890:          Next
900:          i = ds.Rows.Add(w)
920:          For j = 0 To 2
930:            ds.Rows(i).Cells(j).Value = l(j + 1)
940:          Next
950:          On Error Resume Next

960:          If CStr(ds.Rows(i).Cells(2).Value) = "0" Then ds.Rows(i).Cells(2).Value = ""
970:          On Error GoTo L1
980:          ds = Nothing
990:        Case "Structure"
1000:         dGAddRow(dg10_1, l)
1010:         If l(0) = "L" Then actDimension(l(3), "L")
1020:       Case "Property"
1030:         dGAddRow(dg10_2, l)
1040:         If l(2) <> "" Then actDimension(l(3), "P")
1050:       Case "Member"
1060:         dGAddRow(dg11_0, l)
1070:       Case "DestFile"
1080:         lblArch.Text = fl(1)
1090:       Case "Multiple"
1100:         _chk12_4.CheckState = CShort(fl(1))
1110:       Case "MultipleField"
1120:         _lbl12Loc_1.Text = fl(1)
1130:       Case "MultipleType"
1140:         _opt12_0.Checked = VB.IIf(fl(1) = 1, True, False)
1150:         _opt12_1.Checked = Not _opt12_0.Checked
1160:       Case "DeferData"
1170:         _chk12_0.CheckState = CShort(fl(1))
1180:       Case "AttemptDefer"
1190:         _chk12_1.CheckState = CShort(fl(1))
1200:       Case "AttemptAnalysis"
1210:         _chk12_2.CheckState = CShort(fl(1))
1220:       Case "Passthrough"
1230:         _chk12_3.CheckState = CShort(fl(1))
1240:       Case "CreateCube"
1250:         g_cube = g_cube & IIf(g_cube = "", "", vbCrLf) & fl(1)
1260:       Case "InsertInto"
1270:         g_insert = g_insert & IIf(g_insert = "", "", vbCrLf) & fl(1)
1280:       Case "Advanced"
1290:         setAdvance(VB.IIf(fl(1) = 1, True, False))
1300:       End Select
1310:     Next n
1320:   Loop
1330:   FileClose(arc)
1340:   If lLoc = "" Then
1360:     Select Case lOpc
          ' Without a LocaleId line, LanguageId chooses the saved locale; 0 and numbers other than
          ' 1 and 2 map to the same id.
          Case 0
1370:       lLoc = "XX09"
          Case 1
1380:       lLoc = "XX0a"
          Case 2
1390:       lLoc = "XX16"
          Case Else
1400:       lLoc = "XX09"
1410:     End Select
1420:   End If
1430:   lclCur = frmLocale.LorvoRoLoc1.localeId
1440:   If lclCur <> lLoc Then translateDefinition(lLoc, lclCur)
1450:   frmLocale.LorvoRoLoc1.setLocaleId(lclCur)
1460:   openConnection()
1470:   Exit Sub
        Resume
' On an error the file is closed, and the failure is logged and shown with the file name.
' initFile(True) then empties the form and g_file, so a failed load does not leave part of a
' definition loaded.
L1:
        FileClose(arc)
1480:   If lclCur <> "" Then frmLocale.LorvoRoLoc1.setLocaleId(lclCur) ' not read yet when the file failed first
1490:   writeLog("openDefinition: " & Err.Description & " (" & g_file & ")", False)
1500:   MsgBox(getMessage(4524) & g_file & ".", MsgBoxStyle.OkOnly, vProdName)
1510:   initFile(True)
1520:   Err.Clear()
End Sub
End Class
