' Builds the statements a local OLAP cube provider needs to create and fill a cube file, then
' opens a connection with them so the provider builds the file. genCube turns the dimension grid
' (dg10_1), the measure grid (dg09_0) and the calculated-member grid (dg11_0) into CREATE CUBE.
' genInsert walks the same rows against the field grids dg03_0 and dg03_1 to produce the matching
' INSERT INTO column list, options and source query. cubeInstruction joins both into a connection
' string, and non-empty g_cube, g_insert or g_sql replace the generated text. createCube opens
' that string once, or once per distinct value that genCorte selects, and Option Compare Text
' makes every string comparison here case-insensitive.
Option Compare Text

Imports System.Windows.Forms
Imports System
Imports System.Data.OleDb
Imports System.Data.Odbc
Imports Microsoft.VisualBasic

Partial Friend Class frmVelvoTo
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' When checked, genInsert adds ATTEMPT_ANALYSIS to the INSERT INTO options; it takes
	''' precedence over _chk12_3 if both are checked.
	''' </summary>
	Public WithEvents _chk12_2 As System.Windows.Forms.CheckBox
	''' <summary>
	''' When checked, createCube builds one cube per distinct value returned by genCorte instead of
	''' a single cube with an empty cut value.
	''' </summary>
	Public WithEvents _chk12_4 As System.Windows.Forms.CheckBox
	''' <summary>
	''' Adds PASSTHROUGH to the INSERT INTO options only when _chk12_2 is not checked.
	''' </summary>
	Public WithEvents _chk12_3 As System.Windows.Forms.CheckBox

#Region "Constantes"

#End Region
#Region "Metodos Private"

    '*****************************************************************
    'Proposito: Devuelve la expresion del campo de la fila indicada
    'Parámetro de Entrada: r - fila de la grilla de campos
    'Parámetro de Salida: expresion del campo
    '*****************************************************************
    Private Function paintField(ByRef r As Integer) As String
        Dim campo As String
        Dim d As String = ""

        On Error GoTo MyError

        ' Column 6 holds a localized aggregation label compared with messages 3104 to 3109, and
        ' column 3 holds the field; message 3104 returns the field unchanged. For example, field
        ' "ventas.importe" with the label of message 3106 gives "SUM(ventas.importe)". A label
        ' matching none of them returns "".
        With dg03_0.Rows(r)
            campo = .Cells(3).Value.ToString
            Select Case .Cells(6).Value.ToString
                Case locale.getMessage(3104)
                    d = campo
                Case locale.getMessage(3105)
                    d = "COUNT(" & campo & ")"
                Case locale.getMessage(3106)
                    d = "SUM(" & campo & ")"
                Case locale.getMessage(3107)
                    d = "AVG(" & campo & ")"
                Case locale.getMessage(3108)
                    d = "MIN(" & campo & ")"
                Case locale.getMessage(3109)
                    d = "MAX(" & campo & ")"
            End Select
        End With
        paintField = d
        Exit Function
MyError:
        ' The return value is never assigned on this path, so the caller gets Nothing; d shows how
        ' far the expression had been built.
        Call writeLog("paintField: " & Err.Description & " (" & d & ")", False)
        Err.Clear()
        Exit Function

    End Function
    '*****************************************************************
    'Proposito: Devuelve la expresion del campo por su nombre
    'Parámetro de Entrada: f - nombre del campo
    'Parámetro de Salida: expresion del campo
    '*****************************************************************
    Private Function paintField1(ByRef f As String) As String
        Dim c As Integer

        paintField1 = ""
        With dg03_0
            ' Linear search on column 4 (the field name); only the first matching row is used, and
            ' "" is returned when none matches. There is no error handler, so an empty cell raises
            ' to the caller.
            For c = 0 To .RowCount - 1
                If .Rows(c).Cells(4).Value.ToString = f Then
                    paintField1 = paintField(c)
                    Exit Function
                End If
            Next c
        End With
    End Function
    '*****************************************************************
    'Proposito: Genera la instruccion CREATE CUBE
    'Parámetro de Entrada: 
    'Parámetro de Salida: 
    '*****************************************************************
    Private Function genCube() As String
        Dim coma As Boolean
        Dim s As String
        Dim j As Integer
        Dim opc As Boolean

        On Error GoTo MyError

        ' The cube name is used as typed, and the same text names the cube in the calculated
        ' members below.
        s = "CREATE CUBE [" & _txt01_0.Text & "] ("

        With dg10_1
            ' Rows are emitted in grid order with one, two or three leading spaces, so each level
            ' line follows whatever dimension or hierarchy row precedes it in dg10_1.
            For j = 0 To .RowCount - 1
                ' coma starts False, so only the first entry has no leading comma.
                If coma Then s = s & ","
                coma = True
                s = s & vbCrLf & " "
                Select Case .Rows(j).Cells(0).Value.ToString
                    Case "D"
                        s = s & " DIMENSION [" & .Rows(j).Cells(1).Value.ToString & "]"
                        ' Column 3 equal to "1" marks a time dimension; genInsert reads the same
                        ' column to decide how time levels are loaded.
                        If .Rows(j).Cells(3).Value.ToString <> "" Then
                            If .Rows(j).Cells(3).Value.ToString = "1" Then
                                s = s & " TYPE TIME"
                            End If
                        End If
                        If .Rows(j).Cells(11).Value.ToString <> "" Then
                            If .Rows(j).Cells(11).Value.ToString = "-1" Then
                                s = s & " HIDDEN"
                            End If
                        End If
                        ' Column 12 holds four flag characters. Position 1 is UNIQUE_NAME, 2 is
                        ' UNIQUE_KEY, 3 is NOTRELATEDTOFACTTABLE and 4 is
                        ' ALLOWSIBLINGSWITHSAMENAME. For example, "1010" gives "
                        ' OPTIONS(UNIQUE_NAME, NOTRELATEDTOFACTTABLE)". Any other length adds no
                        ' options.
                        If Len(.Rows(j).Cells(12).Value.ToString) = 4 Then
                            opc = False
                            If Mid(.Rows(j).Cells(12).Value.ToString, 1, 1) = "1" Then
                                s = s & " OPTIONS(UNIQUE_NAME"
                                opc = True
                            End If
                            If Mid(.Rows(j).Cells(12).Value.ToString, 2, 1) = "1" Then
                                If opc Then
                                    s = s & ", UNIQUE_KEY"
                                Else
                                    s = s & " OPTIONS(UNIQUE_KEY"
                                    opc = True
                                End If
                            End If
                            If Mid(.Rows(j).Cells(12).Value.ToString, 3, 1) = "1" Then
                                If opc Then
                                    s = s & ", NOTRELATEDTOFACTTABLE"
                                Else
                                    s = s & " OPTIONS(NOTRELATEDTOFACTTABLE"
                                    opc = True
                                End If
                            End If
                            If Mid(.Rows(j).Cells(12).Value.ToString, 4, 1) = "1" Then
                                If opc Then
                                    s = s & ", ALLOWSIBLINGSWITHSAMENAME"
                                Else
                                    s = s & " OPTIONS(ALLOWSIBLINGSWITHSAMENAME"
                                    opc = True
                                End If
                            End If
                            If opc Then
                                s = s & ")"
                            End If
                        End If
                    Case "H"
                        ' For a hierarchy the name is in column 1 and the hidden flag in column 2,
                        ' unlike dimension rows, which use column 11.
                        s = s & "  HIERARCHY [" & .Rows(j).Cells(1).Value.ToString & "]"
                        If .Rows(j).Cells(2).Value.ToString = "-1" Then
                            s = s & " HIDDEN"
                        End If
                    Case "L"
                        ' For a level, column 1 holds the dimension name and column 2 the level
                        ' name. typeLevel, optionLevel, hiddenlevel, rootLevel and levelProperties
                        ' each return a fragment that is appended in this fixed order.
                        s = s & "   LEVEL [" & .Rows(j).Cells(2).Value.ToString & "]"
                        s = s & typeLevel(.Rows(j).Cells(5).Value)
                        s = s & Me.optionLevel(j, .Rows(j).Cells(1).Value.ToString, .Rows(j).Cells(2).Value.ToString)
                        s = s & hiddenlevel(j)
                        s = s & rootLevel(j)
                        s = s & Me.levelProperties(.Rows(j).Cells(1).Value.ToString, .Rows(j).Cells(2).Value.ToString)
                End Select
            Next j
        End With

        With dg09_0
            For j = 0 To .RowCount - 1
                ' Measures always start with a comma because they follow the dimension list;
                ' column 2 is the measure name and column 3 its localized aggregation label.
                s = s & "," & vbCrLf & " MEASURE [" & .Rows(j).Cells(2).Value.ToString & "] Function "
                Select Case .Rows(j).Cells(3).Value.ToString
                    Case locale.getMessage(3501)
                        s = s & "SUM"
                    Case locale.getMessage(3502)
                        s = s & "COUNT"
                    Case locale.getMessage(3503)
                        s = s & "MAX"
                    Case locale.getMessage(3504)
                        s = s & "MIN"
                End Select
                ' Column 4 is compared as an object, not as text. The label of message 3505 adds
                ' no format, and 3506 to 3508 map to named formats. Any other non-empty value is
                ' written verbatim, so "#,##0.00" gives FORMAT '#,##0.00'.
                Select Case .Rows(j).Cells(4).Value
                    Case locale.getMessage(3505)
                    Case locale.getMessage(3506)
                        s = s & " FORMAT 'STANDARD'"
                    Case locale.getMessage(3507)
                        s = s & " FORMAT 'CURRENCY'"
                    Case locale.getMessage(3508)
                        s = s & " FORMAT 'PERCENT'"
                    Case Else
                        If Not IsNothing(.Rows(j).Cells(4).Value) Then
                            s = s & " FORMAT '" & .Rows(j).Cells(4).Value.ToString & "'"
                        End If
                End Select
                ' The data type in column 5 is omitted when it equals the label of message 3524.
                If .Rows(j).Cells(5).Value.ToString <> locale.getMessage(3524) Then
                    s = s & " TYPE " & .Rows(j).Cells(5).Value.ToString
                End If
                ' Column 6 is compared with True through late binding on the cell's object value.
                If .Rows(j).Cells(6).Value = True Then
                    s = s & " HIDDEN"
                End If
            Next j
        End With

        With dg11_0
            For j = 0 To .RowCount - 1
                ' Each calculated member becomes a COMMAND entry. For example, cube "Ventas" with
                ' row "Measures", "Margen", "[Importe]-[Coste]", "1" gives COMMAND (CREATE MEMBER
                ' [Ventas].[Measures].[Margen] AS '[Importe]-[Coste]', SOLVEORDER=1).
                s = s & "," & vbCrLf & " COMMAND (CREATE MEMBER [" & _txt01_0.Text & "].[" & _
                    .Rows(j).Cells(0).Value.ToString & "].[" & .Rows(j).Cells(1).Value.ToString & _
                    "] AS '" & .Rows(j).Cells(2).Value.ToString & "'" & _
                    IIf(.Rows(j).Cells(3).Value.ToString <> "", ", SOLVEORDER=" & .Rows(j).Cells(3).Value.ToString, "")
                ' A FORMAT_STRING is written only for a real format; "", "Default" and "---" mean
                ' none, matched case-insensitively.
                If .Rows(j).Cells(4).Value.ToString <> "" And .Rows(j).Cells(4).Value.ToString <> "Default" And .Rows(j).Cells(4).Value.ToString <> "---" Then
                    s = s & ", FORMAT_STRING = '" & .Rows(j).Cells(4).Value.ToString & "'"
                End If
                s = s & ")"
            Next j
        End With

        s = s & vbCrLf & ")"
        genCube = s
        Exit Function
MyError:
        ' On failure the partial statement goes only to the log, and the function returns Nothing.
        Call writeLog("genCube: " & Err.Description & " (" & s & ")", False)
        Err.Clear()
        Exit Function

    End Function
    '*****************************************************************
    'Proposito: Genera la instruccion INSERT INTO
    'Parámetro de Entrada: corte
    'Parámetro de Salida: 
    '*****************************************************************
    Public Function genInsert(ByRef corte As String) As String
        Dim esTiempo As Boolean
        Dim nivelOk As Boolean

        On Error GoTo MyError

        Dim nombre As String
        Dim s As String = "INSERT INTO [" & _txt01_0.Text & "] ("
        Dim campo As String
        Dim g As Integer
        Dim h As Integer
        Dim i As Integer
        Dim dimRow As Integer
        Dim orden As Integer
        Dim coma As Boolean = False

        ' Only hierarchy and level rows whose column 5 differs from the label of message 3036 add
        ' columns. Column 3 names the source field, looked up in dg03_0 column 4, and the kind
        ' comes from dg03_1 at the same row index, so both field grids must stay row-aligned.
        With dg10_1
            For h = 0 To .RowCount - 1
                If .Rows(h).Cells(0).Value.ToString = "D" Then
                    ' Val reads an empty column 3, which genCube accepts, as an ordinary dimension.
                    ' nivelOk is reset at each dimension row, so it applies to the levels that
                    ' follow.
                    esTiempo = IIf(Val(.Rows(h).Cells(3).Value.ToString) = 1, True, False)
                    nivelOk = Not esTiempo
                End If
                If (.Rows(h).Cells(0).Value.ToString <> "D") And .Rows(h).Cells(5).Value.ToString <> locale.getMessage(3036) Then
                    nombre = .Rows(h).Cells(3).Value.ToString
                    For g = 0 To dg03_0.RowCount - 1
                        If dg03_0.Rows(g).Cells(4).Value.ToString = nombre Then
                            Select Case dg03_1.Rows(g).Cells(0).Value.ToString
                                Case "D"
                                    dimRow = h
                                Case "L"
                                    ' And binds tighter than Or, so this is (esTiempo And Not
                                    ' nivelOk) Or Not esTiempo: true for every level of an
                                    ' ordinary dimension, but for a time dimension only until its
                                    ' first level has been written.
                                    If esTiempo And Not nivelOk Or Not esTiempo Then
                                        If coma Then s = s & ","
                                        coma = True
                                        If esTiempo Then
                                            ' A time dimension is loaded through one column named
                                            ' by the dimension alone.
                                            s = s & vbCrLf & " [" & .Rows(h).Cells(1).Value.ToString & "]"
                                        Else
                                            s = s & vbCrLf & " [" & .Rows(h).Cells(1).Value.ToString & "].[" & .Rows(h).Cells(2).Value.ToString & "]"
                                            ' sortType picks whether the level gets a second
                                            ' column. For dimension "Cliente" and level "Nombre",
                                            ' 1 gives [Cliente].[Nombre].NAME then
                                            ' [Cliente].[Nombre].KEY, 2 gives KEY then NAME, and
                                            ' any other value leaves the single [Cliente].[Nombre]
                                            ' column.
                                            orden = sortType(h)
                                            If orden = 1 Then
                                                s = s & ".NAME,"
                                                s = s & vbCrLf & " [" & .Rows(h).Cells(1).Value.ToString & "].[" & .Rows(h).Cells(2).Value.ToString & "].KEY"
                                            ElseIf orden = 2 Then
                                                s = s & ".KEY,"
                                                s = s & vbCrLf & " [" & .Rows(h).Cells(1).Value.ToString & "].[" & .Rows(h).Cells(2).Value.ToString & "].NAME"
                                            End If
                                            ' Member properties in dg10_2 are matched by dimension
                                            ' (column 0) and level (column 1); each adds its own
                                            ' column named from column 2.
                                            For i = 0 To dg10_2.RowCount - 1
                                                If dg10_2.Rows(i).Cells(0).Value.ToString = .Rows(h).Cells(1).Value.ToString And dg10_2.Rows(i).Cells(1).Value.ToString = .Rows(h).Cells(2).Value.ToString Then
                                                    If coma Then s = s & ","
                                                    coma = True
                                                    s = s & vbCrLf & " [" & .Rows(h).Cells(1).Value.ToString & "].[" & .Rows(h).Cells(2).Value.ToString & "].[" & dg10_2.Rows(i).Cells(2).Value.ToString & "]"
                                                End If
                                            Next i
                                        End If
                                        nivelOk = True
                                    End If
                                ' Fields of kinds P and M add nothing here; measures are listed in
                                ' the loop below.
                                Case "P", "M"
                                Case Else
                                    If coma Then s = s & ","
                                    coma = True
                                    s = s & vbCrLf & " "
                                    ' Fields of any other kind get SKIPONECOLUMN, so the provider
                                    ' ignores that source column and the later columns keep their
                                    ' positions.
                                    s = s & " SKIPONECOLUMN"
                            End Select
                        End If
                    Next g
                End If
            Next h
        End With

        With dg09_0
            For i = 0 To .RowCount - 1
                ' Only the text after the first dot is matched, so "ventas.importe" is looked up
                ' as "importe". A measure whose field matches no dg03_0 row adds no column.
                campo = .Rows(i).Cells(1).Value.ToString
                If InStr(1, campo, ".") > 0 Then
                    campo = Mid(campo, InStr(1, campo, ".") + 1)
                End If
                For g = 0 To dg03_0.RowCount - 1
                    If dg03_0.Rows(g).Cells(4).Value.ToString = campo Then
                        If coma Then s = s & ","
                        coma = True
                        s = s & vbCrLf & " [" & .Rows(i).Cells(2).Value.ToString & "]"
                        Exit For
                    End If
                Next g
            Next i
        End With

        s = s & vbCrLf & ")"

        ' coma is reused here to mean the OPTIONS keyword has been written. For example, with
        ' _chk12_0 and _chk12_2 checked the clause is "OPTIONS  DEFER_DATA ATTEMPT_ANALYSIS", one
        ' keyword with space-separated options.
        coma = False
        If _chk12_0.CheckState = System.Windows.Forms.CheckState.Checked Then
            If Not coma Then
                s = s & vbCrLf & "OPTIONS "
                coma = True
            End If
            s = s & " DEFER_DATA"
        End If
        If _chk12_1.CheckState = System.Windows.Forms.CheckState.Checked Then
            If Not coma Then
                s = s & vbCrLf & "OPTIONS "
                coma = True
            End If
            s = s & " ATTEMPT_DEFER"
        End If
        If _chk12_2.CheckState = System.Windows.Forms.CheckState.Checked Then
            If Not coma Then
                s = s & vbCrLf & "OPTIONS "
                coma = True
            End If
            s = s & " ATTEMPT_ANALYSIS"
        ElseIf _chk12_3.CheckState = System.Windows.Forms.CheckState.Checked Then
            If Not coma Then
                s = s & vbCrLf & "OPTIONS "
                coma = True
            End If
            s = s & " PASSTHROUGH"
        End If

        ' A non-empty g_sql is used verbatim as the source query; otherwise genSQL builds it,
        ' receiving the cut value.
        If g_sql = "" Then
            genInsert = s & vbCrLf & Me.genSQL(corte, False)
        Else
            genInsert = s & vbCrLf & g_sql
        End If
        Exit Function
MyError:
        ' As in genCube, the partial text goes to the log and the caller receives Nothing.
        Call writeLog("genInsert: " & Err.Description & " (" & s & ")", False)
        Err.Clear()
        Exit Function

    End Function
    '*****************************************************************
    'Proposito: Procesar el cubo
    'Parámetro de Entrada: 
    'Parámetro de Salida: 
    '*****************************************************************
    Private Sub createCube(ByRef withMsg As Boolean)
        Dim cn As OleDb.OleDbConnection
        Dim salir As Boolean = False
        Dim dr As DataRow
        Dim cn_str As String
        Dim dt As DataTable

        Dim Da As OleDbDataAdapter
        Dim Db As OdbcDataAdapter

        ' The progress form is created in every case but shown only when withMsg is set; it is
        ' disposed at the end either way.
        Cursor.Current = Cursors.WaitCursor
        Dim l_fCubo As New frmProcesoCubo
        If withMsg Then
            l_fCubo.lbl(0).Text = locale.getMessage(3054) & vbCrLf & _
                                  _txt01_0.Text
            l_fCubo.Show()
        End If
        ' Lets the form paint before the blocking work below starts.
        Application.DoEvents()

        cn = New OleDb.OleDbConnection

        ' Unchecked means a single cube with an empty cut value. Opening the connection is what
        ' makes the provider build the file, so it is closed at once; an empty string from
        ' cubeInstruction skips the attempt entirely.
        If _chk12_4.CheckState = System.Windows.Forms.CheckState.Unchecked Then
            cn_str = Me.cubeInstruction("")
            If cn_str <> "" Then
                Application.DoEvents()
                cn.ConnectionString = cn_str
                Try
                    cn.Open()
                    cn.Close()
                    salir = True
                Catch ex As OleDb.OleDbException
                    Call writeLog(ex.Message, withMsg)
                End Try
            End If
        Else
            'Crear la tabla
            dt = New DataTable()

            ' genPrompts must return True before any cut values are read; cubeInstruction calls it
            ' again for each cube.
            If genPrompts(False) Then

                Try
                    ' g_cnType "oledb" selects the OLE DB source, and any other value uses the
                    ' ODBC source.
                    If g_cnType = "oledb" Then
                        'Genera el SQL
                        Da = New OleDbDataAdapter(genCorte(), g_OleDbSource)
                        Da.Fill(dt)
                    Else
                        'Genera el SQL
                        Db = New OdbcDataAdapter(genCorte(), g_OdbcSource)
                        Db.Fill(dt)
                    End If
                Catch ex As Exception
                    ' No values, no cubes: the progress window and cursor below are still reset.
                    Call writeLog(ex.Message, withMsg)
                End Try

                For Each dr In dt.Rows
                    ' The first column of each distinct value is passed as the cut value, so each
                    ' cube gets its own data source through outFile and its own INSERT INTO.
                    cn_str = Me.cubeInstruction(dr.Item(0).ToString)
                    If withMsg Then
                        l_fCubo.lbl(0).Text = locale.getMessage(3054) & vbCrLf & _
                                              dr.Item(0).ToString
                    End If
                    Application.DoEvents()
                    cn.ConnectionString = cn_str
                    Try
                        cn.Open()
                        cn.Close()
                        salir = True
                    Catch ex As OleDb.OleDbException
                        Call writeLog(ex.Message, withMsg)
                        ' The first failed cube stops the loop, so the remaining values are not
                        ' processed.
                        Exit For
                    End Try
                Next dr
            End If
        End If

        If withMsg Then l_fCubo.Hide()
        l_fCubo.Dispose()

        Cursor.Current = Cursors.Default

        ' The completion message needs withMsg and at least one successful open, which includes a
        ' partial run that stopped early.
        If withMsg And salir Then MsgBox(locale.getMessage(4516), MsgBoxStyle.OkOnly, vProdName)
    End Sub
    '*****************************************************************
    'Proposito: Genera el corte 
    'Parámetro de Entrada: 
    'Parámetro de Salida: 
    '*****************************************************************
    Private Function genCorte() As String

        On Error GoTo MyError

        Dim j As Integer
        With dg03_0
            For j = 0 To .RowCount - 1
                ' The cut field is the dg03_0 row whose column 4 equals the text of _lbl12Loc_1.
                ' Columns 0 and 1 are joined with a dot, and column 2 follows after a space. ORDER
                ' BY 1 makes createCube process the values in ascending order.
                If .Rows(j).Cells(4).Value.ToString = _lbl12Loc_1.Text Then
                    genCorte = "SELECT DISTINCT " & getField(.Rows(j).Cells(3).Value.ToString) & _
                               " FROM " & getTable(.Rows(j).Cells(0).Value.ToString) & _
                               "." & getTable(.Rows(j).Cells(1).Value.ToString) & _
                               " " & getTable(.Rows(j).Cells(2).Value.ToString) & _
                               " ORDER BY 1"
                    Exit Function
                End If
            Next j
        End With
        ' No matching row gives "", which createCube passes on as its query.
        genCorte = ""
        Exit Function
MyError:
        ' The log tag says "genCut", and genCorte is still unassigned at this point, so the
        ' message contains no query.
        Call writeLog("genCut: " & Err.Description & " (" & genCorte & ")", False)
        Err.Clear()
        Exit Function

    End Function
    '*****************************************************************
    'Proposito: Genera la cadena de conexion para procesar 
    'Parámetro de Entrada: 
    'Parámetro de Salida: 
    '*****************************************************************
    Private Function cubeInstruction(ByRef corte As String) As String
        Dim d As String
        Dim cb As String
        Dim l_insert As String

        On Error GoTo MyError

        ' The result stays "" when genPrompts returns False or any step fails, and createCube then
        ' skips or fails that cube.
        d = ""
        cubeInstruction = ""

        If genPrompts(False) Then
            d = "Provider=MSOLAP; "
            ' The trimmed cube name becomes the catalog, while genCube and genInsert use the
            ' untrimmed text.
            d = d & "Initial Catalog=[" & Trim(_txt01_0.Text) & "]; "
            d = d & "Data Source=" & outFile(corte) & "; "

            ' Cached statements in g_cube and g_insert replace generation; the cached insert is
            ' used unchanged for every cut value.
            If g_cube = "" Then
                cb = genCube()
            Else
                cb = g_cube
            End If

            If g_insert = "" Then
                l_insert = genInsert(corte)
            Else
                l_insert = g_insert
            End If

            d = d & "CreateCube=" & cb & ";"
            d = d & "InsertInto=" & l_insert & ";"
            ' Double quotes are removed from g_cnStr so the whole source connection string can be
            ' wrapped in one pair of quotes without ending early.
            d = d & "Source_DSN=" & Chr(34) & Replace(g_cnStr, Chr(34), "") & Chr(34) & "; "
            ' UseExistingFile=False makes the provider build the cube file afresh rather than
            ' reuse an existing one.
            d = d & "UseExistingFile=False;"

            cubeInstruction = d
        End If

        Exit Function
MyError:
        Call writeLog("cubeInstruction: " & Err.Description & " (" & d & ")", False)
        Err.Clear()
        Exit Function

    End Function

#End Region
End Class
