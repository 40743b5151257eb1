' Runs a tab-by-tab wizard and the form's startup from its command line. Back and Forward move
' g_currTab by one through tabInit, which selects that tab and runs its page initializer; tab
' indices 3 and 10 also get the direction of travel. The initializers read database schemas into
' grids, and later pages read rows that earlier pages filled, so dg02_1 must be filled before tabs
' 2 and 3 are shown. At load, command-line switches can open a definition and then build a cube or
' show a data view, ending the process afterwards. Handlers write errors to misc.writeLog instead
' of raising them.
Option Compare Text
Option Strict Off
Option Explicit On
Imports ADODB
Partial Friend Class frmVelvoTo
    Inherits System.Windows.Forms.Form
#Region "Declarations"
#End Region

#Region "Events Buttons"
    ''' <summary>
    ''' Moves one tab forward, but only after tabValid accepts the current tab; the wait cursor is
    ''' shown meanwhile.
    ''' </summary>
    Private Sub cmdForward_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdForward.Click
        On Error GoTo L1
        ' --------------------------------------------
        Dim acc As System.Windows.Forms.Cursor
        ' --------------------------------------------
        acc = misc.setPointer(Cursors.WaitCursor)

        ' The second argument 1 is the forward direction, the same value tabInit defaults to.
        If tabValid(g_currTab, 1) Then
            tabInit(g_currTab + 1)
        End If

        acc = misc.setPointer(Cursors.Default)

        Exit Sub
L1:
        ' The cursor is restored here too, so a failure does not leave the wait cursor showing.
        acc = misc.setPointer(Cursors.Default)
        misc.writeLog("cmdForward: " & Err.Description, False)
        Err.Clear()
    End Sub
    ''' <summary>
    ''' Moves one tab back, passing direction -1 so that a page with nothing to show steps further
    ''' back, not forward.
    ''' </summary>
    Private Sub cmdBack_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdBack.Click
        On Error GoTo L1
        ' --------------------------------------------
        Dim acc As System.Windows.Forms.Cursor
        ' --------------------------------------------

        acc = misc.setPointer(Cursors.WaitCursor)
        ' Tab 0 is the first page, so Back does nothing there.
        If g_currTab > 0 Then
            tabInit(g_currTab - 1, -1)
        End If
        acc = misc.setPointer(Cursors.Default)

        Exit Sub
L1:
        acc = misc.setPointer(Cursors.Default)
        misc.writeLog("cmdBack: " & Err.Description, False)
        Err.Clear()
    End Sub
#End Region

#Region "Form Events"
    ''' <summary>
    ''' Sets up the wizard on tab 0, applies the locale, then reads command-line switches. With
    ''' switches, the process can end inside this handler without the form ever being used.
    ''' </summary>
    Private Sub frmVelvoTo_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        On Error GoTo L1
        ' --------------------------------------------
        Dim advance As Boolean
        Dim OstrParams() As String
        ' --------------------------------------------
        g_advance = True
        ' --------------------------------------------
        g_currTab = 0
        TabControl1.SelectedIndex = 0
        ' --------------------------------------------
        Dim cmdArgs As String = Replace(Command(), Chr(34), "")
        ' The locale is initialised before any getMessage call, because the switch texts and the
        ' product name come from localised messages.
        With frmLocale.LorvoRoLoc1
            .initLocale()
        End With

        ' Only the first locale argument is applied; later ones are ignored because of Exit For.
        OstrParams = Split(cmdArgs, Constants.vbSpace)
        Dim i As Integer
        For i = 0 To UBound(OstrParams)
            If frmLocale.isLocaleParam(OstrParams(i)) Then
                frmLocale.setLocaleParam(OstrParams(i))
                Exit For
            End If
        Next i
        ' vProdName is used as the caption of message boxes, such as the error box in tabInit02.
        vProdName = getMessage(3000)
        tabInit(0)

        Call initDialog(Me)
        Call setAdvance(g_advance) ' the Options > Advanced check mark follows
        ' ---------------------------------------------
        If cmdArgs <> "" Then
            ' g_file is cleared so that only a file named on this command line is opened.
            g_file = ""
            Dim banWizard As Boolean = False
            Dim banNext As Boolean = False
            Dim banAdvance As Boolean

            OstrParams = Split(cmdArgs, Constants.vbSpace)

            Dim banParms As Boolean = False
            ' Every argument that is not a locale parameter is matched against the localised
            ' switch texts. Because of Option Compare Text the match ignores case.
            For i = 0 To UBound(OstrParams)
                If Not frmLocale.isLocaleParam(OstrParams(i)) Then
                    banParms = True
                    Select Case OstrParams(i)
                        Case getMessage(3038)
                            banWizard = True
                        Case getMessage(3039)
                            banNext = True
                        Case getMessage(3058)
                            advance = True
                        Case Else
                            ' Any other argument is taken as the definition file; if several are
                            ' given, the last one wins.
                            g_file = OstrParams(i)
                    End Select
                End If
            Next
            ' The dialog is initialised and tab 0 redrawn again before the definition is opened.
            Call initDialog(Me)
            tabInit(0, 1)
            If g_file <> "" Then
                openDefinition()
            End If
            ' Only one action runs, in this order of priority: build without the advanced option,
            ' build with it, then the data-view wizard. For example, giving both the 3039 and 3058
            ' switches calls createCube(False).
            If banNext Then
                readPrompts()
                createCube(False)
                endApp()
                End
            ElseIf advance Then
                ' This uses the local advance flag set by the 3058 switch, not g_advance, which is
                ' always True at this point.
                readPrompts()
                createCube(True)
                endApp()
                End
            ElseIf banWizard Then
                ' The data-view switch does nothing without a definition file; the wizard then
                ' stays open as usual.
                If g_file <> "" Then
                    ' If genPrompts returns False, no view is shown, but the application still
                    ' ends.
                    If genPrompts(True) Then
                        Dim frmRep As New frmViewData
                        Call initDialog(frmRep)
                        openConnection()
                        readPrompts()
                        ' The viewer gets the current connection type and sources before
                        ' sqlRefresh runs, since it queries through them.
                        frmRep.gCn_Type = g_cnType
                        frmRep.gCn_Oledb = g_OleDbSource
                        frmRep.gCn_Odbc = g_OdbcSource
                        ' An SQL text already held in g_sql is used as it is; otherwise one is
                        ' generated with genSQL.
                        If g_sql = "" Then
                            frmRep.gSql = genSQL("", True)
                        Else
                            frmRep.gSql = g_sql
                        End If
                        frmRep.sqlRefresh()
                        frmRep.ShowDialog()
                    End If
                    endApp()
                    End
                End If
            End If
        End If
        Exit Sub
L1:
        misc.writeLog("Load: " & Err.Description, False)
        Err.Clear()
    End Sub
    ''' <summary>
    ''' Calls finish and then stops the whole process with End, which halts execution at once, so
    ''' nothing after it in this method runs.
    ''' </summary>
    Private Sub endApp()
        On Error GoTo L1
        ' --------------------------------------------
        finish()
        End
        Me.Close()
        Exit Sub
L1:
        misc.writeLog("endApp: " & Err.Description, False)
        Err.Clear()
    End Sub

    ''' <summary>
    ''' Shared by the two tables grids. Clicking a table lists its columns in the matching column
    ''' grid: dg04_0 fills dg04_2 and dg04_1 fills dg04_3.
    ''' </summary>
    Private Sub dg04_0_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles dg04_0.Click, dg04_1.Click
        On Error GoTo L1
        ' -------------------------------------------------
        Dim dt As New DataTable
        ' -------------------------------------------------

        With CType(sender, DataGridView)
            ' Cells 0 and 1 of the clicked row hold the schema and table name, copied there from
            ' cells 1 and 2 of dg02_1 by tabInit04.
            Dim CurRow As Integer = .CurrentRow.Index
            If CurRow >= 0 Then
                ' Errors are held back here so that a failed schema lookup can be detected below
                ' and handled by querying the table instead.
                On Error Resume Next
                ' IIf returns Object, so the members of the chosen grid are bound late; this works
                ' because Option Strict is Off.
                With IIf(sender Is dg04_1, dg04_3, dg04_2)
                    .Rows.Clear()

                    dt = getTableSchema(g_cnType, g_OleDbSource, g_OdbcSource, g_tableCatalog, _
                    sender.Rows(CurRow).Cells(0).Value.ToString, sender.Rows(CurRow).Cells(1).Value.ToString, lblDatabase.Text)
                    ' An empty Err.Description means getTableSchema succeeded and dt holds one row
                    ' per column.
                    If Err.Description = "" Then
                        On Error GoTo L1
                        Err.Clear()
                        Dim dRow As DataRow
                        For Each dRow In dt.Rows
                            Dim Telems(0) As String
                            Telems(0) = dRow.Item("COLUMN_NAME").ToString
                            .Rows.Add(Telems)
                            System.Windows.Forms.Application.DoEvents()
                        Next dRow
                    Else
                        ' Fallback path: the columns are read from a SELECT * result. Fill adds
                        ' the result's columns to dt even when the table has no rows.
                        On Error GoTo L1
                        Err.Clear()
                        If g_cnType = "oledb" Then
                            Dim oldaAccountODBC As System.Data.OleDb.OleDbDataAdapter

                            ' dg02_1 is read at the same row index as the clicked grid, because
                            ' tabInit04 copies dg02_1 into both grids in the same row order. An
                            ' empty schema cell gives an unqualified table name.
                            If dg02_1.Rows(CurRow).Cells(1).Value.ToString = "" Then
                                oldaAccountODBC = New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM " & getTable(dg02_1.Rows(CurRow).Cells(2).Value.ToString), g_OleDbSource)
                            Else
                                oldaAccountODBC = New System.Data.OleDb.OleDbDataAdapter("SELECT * FROM " & getTable(dg02_1.Rows(CurRow).Cells(1).Value.ToString) & "." & dg02_1.Rows(CurRow).Cells(2).Value.ToString, g_OleDbSource)
                            End If

                            oldaAccountODBC.Fill(dt)
                        Else
                            Dim oldaAccountODBC As System.Data.Odbc.OdbcDataAdapter
                            If dg02_1.Rows(CurRow).Cells(1).Value.ToString = "" Then
                                oldaAccountODBC = New System.Data.Odbc.OdbcDataAdapter("SELECT * FROM " & getTable(dg02_1.Rows(CurRow).Cells(2).Value.ToString), g_OdbcSource)
                            Else
                                oldaAccountODBC = New System.Data.Odbc.OdbcDataAdapter("SELECT * FROM " & getTable(dg02_1.Rows(CurRow).Cells(1).Value.ToString) & "." & dg02_1.Rows(CurRow).Cells(2).Value.ToString, g_OdbcSource)
                            End If

                            oldaAccountODBC.Fill(dt)
                        End If

                        ' In this path the column names come from dt.Columns, passed through
                        ' getField, not from schema rows.
                        Dim Col As Integer
                        For Col = 0 To dt.Columns.Count - 1
                            Dim Telems(0) As String
                            Telems(0) = getField(Nvl(dt.Columns(Col).ToString, ""))
                            .Rows.Add(Telems)
                        Next Col
                        System.Windows.Forms.Application.DoEvents()
                    End If
                End With
                dGReSizeGrid(dg04_2)
            End If
        End With

        Exit Sub
L1:
        misc.writeLog("dg04_0_Click: " & Err.Description, False)
        Err.Clear()
    End Sub
    ''' <summary>
    ''' Closing the form ends the wizard through the normal form close.
    ''' </summary>
    Public Sub mnuFileExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuFileExit.Click
        On Error GoTo L1
        ' --------------------------------------------
        Me.Close()
        Exit Sub
L1:
        misc.writeLog("mnuFileExit: " & Err.Description, False)
        Err.Clear()
    End Sub
#End Region

#Region "Inicio"
    ''' <summary>
    ''' Makes tabIndex_Renamed the current tab and runs its initializer. Indices outside 0 to 12
    ''' only change the selected tab. A page initializer can call tabInit again to skip itself,
    ''' which then overwrites g_currTab.
    ''' </summary>
    Private Sub tabInit(ByRef tabIndex_Renamed As Integer, Optional ByRef direccion As Integer = 1)
        On Error GoTo L1
        ' g_currTab is updated first, because Back and Forward compute the next tab from it.
        g_currTab = tabIndex_Renamed
        TabControl1.SelectedIndex = tabIndex_Renamed

        Select Case g_currTab
            Case 0 : tabInit01()
            Case 1 : tabInit02()
            Case 2 : tabInit03()
            ' Only tab indices 3 and 10 use the direction, which lets them pass the user on to the
            ' neighbouring tab either way.
            Case 3 : tabInit04(direccion)
            Case 4 : tabInit05()
            Case 5 : tabInit06()
            Case 6 : tabInit07()
            Case 7 : tabInit08()
            Case 8 : tabInit09()
            Case 9 : tabInit10()
            Case 10 : tabInit11(direccion)
            Case 11 : tabInit12()
            Case 12 : tabInit13()
        End Select
        Exit Sub
L1:
        misc.writeLog("tabInit: " & Err.Description, False)
        Err.Clear()
    End Sub
#End Region

#Region "Page 01 - Seleccion de DSN"
    ''' <summary>
    ''' The first page: Back is disabled because there is no earlier tab.
    ''' </summary>
    Private Sub tabInit01()
        On Error GoTo L1
        title(g_file)
        cmdBack.Enabled = False
        cmdForward.Enabled = True
        ' ------------------------------------------------------------
        ' Carga los DSN de Windows
        ' ------------------------------------------------------------
        If _cmb01_1.Items.Count = 0 Then
            ' The DSN list is filled only once; coming back to this page keeps the entries and the
            ' current choice.
            GetDSNs(_cmb01_1)
        End If
        Exit Sub
L1:
        misc.writeLog("tabInit01: " & Err.Description, False)
        Err.Clear()
    End Sub
#End Region

#Region "Page 02 - Seleccion de Origen"
    ''' <summary>
    ''' Loads the tables and views of the connected database into dg02_0, once. Any error restarts
    ''' the load from L0; the second error shows the message and gives up.
    ''' </summary>
    Private Sub tabInit02()
        On Error GoTo L2
        ' --------------------------------------------
        Dim dt As DataTable
        Dim dRow As DataRow
        Dim Telems(2) As String
        ' ------------------------------------------------------------
        With dg02_0
            Dim col As Integer
            col = 0
            On Error GoTo L0
            ' Once the grid has rows, the page is not loaded again.
            If .RowCount > 0 Then Exit Sub
' col counts passes through L0. The first pass arrives with no error and sets col to 1; the first
' error sets it to 2 and retries; the second error sets it to 3 and ends the load.
L0:
            col = col + 1
            If col = 3 Then
                MsgBox(Err.Description, MsgBoxStyle.OkOnly, vProdName)
                Exit Sub
            End If
            Err.Clear()
            On Error GoTo -1 ' leaves the handler, so that the next error comes back to L0
            On Error GoTo L0

Dados:
            ' getSchemaTables returns one row per schema object; only some of them are kept below.
            dt = getSchemaTables(g_cnType, g_OleDbSource, g_OdbcSource, lblDatabase.Text)

            For Each dRow In dt.Rows
                ' The row's type is searched for in "TABLE|VIEW", so TABLE and VIEW rows are kept
                ' and other types such as system tables are left out; the search ignores case.
                If InStr(1, "TABLE|VIEW", Nvl(dRow.Item("TABLE_TYPE").ToString, ""), CompareMethod.Text) > 0 Then
                    ' g_tableCatalog takes the first column of the kept rows, so the last table
                    ' listed sets it; later schema lookups pass it on.
                    g_tableCatalog = Nvl(dRow.Item(0).ToString, "")
                    Telems(0) = Nvl(dRow.Item("TABLE_TYPE").ToString, "")
                    ' The OLE DB and ODBC schema tables name the schema column differently:
                    ' TABLE_SCHEMA versus TABLE_SCHEM.
                    If g_cnType = "oledb" Then
                        Telems(1) = getTable(Nvl(dRow.Item("TABLE_SCHEMA").ToString, ""))
                    Else
                        Telems(1) = getTable(Nvl(dRow.Item("TABLE_SCHEM").ToString, ""))
                    End If
                    Telems(2) = getTable(Nvl(dRow.Item("TABLE_NAME").ToString, ""))
                    .Rows.Add(Telems)
                End If
                System.Windows.Forms.Application.DoEvents()
            Next dRow
        End With
        dGReSizeGrid(dg02_1)
        Exit Sub
L2:
        misc.writeLog("tabInit02: " & Err.Description, False)
        Err.Clear()
    End Sub
#End Region

#Region "Page 03 - Seleccion de Campos"
    ''' <summary>
    ''' Fills dg03_0 with one row per column of every source in dg02_1, and dg03_1 with a matching
    ''' row each. It only runs while dg03_0 is empty.
    ''' </summary>
    Private Sub tabInit03()
        On Error GoTo L1
        ' -------------------------------------------------
        Dim Telems() As String
        Dim Telems1() As String
        Dim dt As DataTable
        Dim dRow As DataRow
        Dim Col2, Row2, JList As Integer
        Dim encontrado As Boolean
        Dim xsql, xschema, tableName As String
        ' -------------------------------------------------
        ' Carga los Fields de las tablas elegidas
        ' -------------------------------------------------
        With dg03_0
            ' Once fields are loaded, they are kept until dg03_0 is cleared elsewhere.
            If .RowCount = 0 Then
                .SuspendLayout()
                ' For each source row, dg03_0 is first searched for a row whose cell 2 already
                ' holds that source's cell 3, so a source that appears twice under the same cell-3
                ' value is loaded only once.
                For Row2 = 0 To dg02_1.RowCount - 1
                    For Col2 = 0 To .RowCount - 1
                        encontrado = False
                        If dg02_1.Rows(Row2).Cells(3).Value.ToString = .Rows(Col2).Cells(2).Value.ToString Then
                            encontrado = True
                            Exit For
                        End If
                    Next Col2
                    If Not encontrado Then
                        ' As in dg04_0_Click, a failed schema lookup is detected through Err and
                        ' answered with a SELECT * query instead.
                        On Error Resume Next
                        dt = getTableSchema(g_cnType, g_OleDbSource, g_OdbcSource, g_tableCatalog, _
                        dg02_1.Rows(Row2).Cells(1).Value.ToString, _
                        dg02_1.Rows(Row2).Cells(2).Value.ToString, _
                        lblDatabase.Text)
                        If Err.Description = "" Then
                            On Error GoTo L1
                            Err.Clear()
                            Dim dRow2 As DataRow
                            For Each dRow2 In dt.Rows
                                ' The array is sized to the grid's column count; cells past index
                                ' 6 stay empty.
                                ReDim Telems(.ColumnCount - 1)
                                Telems(0) = dg02_1.Rows(Row2).Cells(1).Value.ToString
                                Telems(1) = dg02_1.Rows(Row2).Cells(2).Value.ToString
                                Telems(2) = dg02_1.Rows(Row2).Cells(3).Value.ToString
                                Telems(3) = dg02_1.Rows(Row2).Cells(3).Value.ToString & "." & getField(dRow2.Item("COLUMN_NAME").ToString)
                                ' traeAlias gets every alias already in column 4 of dg03_0,
                                ' including those added earlier in this loop, so each new alias is
                                ' worked out against them.
                                Telems(4) = traeAlias(dRow2.Item("COLUMN_NAME").ToString, dGCreateList(dg03_0, 4, ""))
                                If g_cnType = "oledb" Then
                                    Telems(5) = elTipo(dRow2.Item("DATA_TYPE"))
                                Else
                                    Telems(5) = elTipo3(dRow2.Item("TYPE_NAME"))
                                End If
                                Telems(6) = getMessage(3104)
                                .Rows.Add(Telems)

                                ' Each field row gets a matching dg03_1 row with "A" in its first
                                ' cell, which keeps both grids at the same row count and order.
                                ReDim Telems1(dg03_1.ColumnCount - 1)
                                Telems1(0) = "A"
                                dg03_1.Rows.Add(Telems1)
                                System.Windows.Forms.Application.DoEvents()
                            Next dRow2
                        Else
                            ' Fallback path: without schema rows, each column's type comes from
                            ' the .NET type of the result column, through oleDbTypeOf and elTipo.
                            On Error GoTo L1
                            Err.Clear()
                            dt = New DataTable
                            Dim Col As Integer
                            Dim dataType As System.Data.OleDb.OleDbType
                            If g_cnType = "oledb" Then
                                If dg02_1.Rows(Row2).Cells(1).Value.ToString = "" Then
                                    ' With an empty schema cell the table name is used
                                    ' unqualified; otherwise schema and table are joined with a
                                    ' dot.
                                    Dim ssql As String = "SELECT * FROM " & getTable(dg02_1.Rows(Row2).Cells(2).Value.ToString)
                                    Dim oldaAccountODBC As New System.Data.OleDb.OleDbDataAdapter(ssql, g_OleDbSource)
                                    oldaAccountODBC.Fill(dt)
                                Else
                                    Dim ssql As String = "SELECT * FROM " & getTable(dg02_1.Rows(Row2).Cells(1).Value.ToString) & "." & dg02_1.Rows(Row2).Cells(2).Value.ToString
                                    Dim oldaAccountODBC As New System.Data.OleDb.OleDbDataAdapter(ssql, g_OleDbSource)
                                    oldaAccountODBC.Fill(dt)
                                End If
                            Else
                                If dg02_1.Rows(Row2).Cells(1).Value.ToString = "" Then
                                    Dim ssql As String = "SELECT * FROM " & getTable(dg02_1.Rows(Row2).Cells(2).Value.ToString)
                                    Dim oldaAccountODBC As New System.Data.Odbc.OdbcDataAdapter(ssql, g_OdbcSource)
                                    oldaAccountODBC.Fill(dt)
                                Else
                                    Dim ssql As String = "SELECT * FROM " & getTable(dg02_1.Rows(Row2).Cells(1).Value.ToString) & "." & dg02_1.Rows(Row2).Cells(2).Value.ToString
                                    Dim oldaAccountODBC As New System.Data.Odbc.OdbcDataAdapter(ssql, g_OdbcSource)
                                    oldaAccountODBC.Fill(dt)
                                End If
                            End If
                            For Col = 0 To dt.Columns.Count - 1
                                ReDim Telems(.ColumnCount - 1)
                                Telems(0) = dg02_1.Rows(Row2).Cells(1).Value.ToString
                                Telems(1) = dg02_1.Rows(Row2).Cells(2).Value.ToString
                                Telems(2) = dg02_1.Rows(Row2).Cells(3).Value.ToString
                                Telems(3) = dg02_1.Rows(Row2).Cells(3).Value.ToString & "." & getField(Nvl(dt.Columns(Col).ToString, ""))
                                Telems(4) = traeAlias(dt.Columns(Col).ToString, dGCreateList(dg03_0, 4, ""))
                                dataType = oleDbTypeOf(dt.Columns(Col).DataType)
                                Telems(5) = elTipo(dataType)
                                Telems(6) = getMessage(3104)
                                .Rows.Add(Telems)

                                ReDim Telems1(dg03_1.ColumnCount - 1)
                                Telems1(0) = "A"
                                dg03_1.Rows.Add(Telems1)
                            Next Col
                            System.Windows.Forms.Application.DoEvents()
                        End If
                    End If
                Next Row2
            End If
            dGReSizeGrid(dg03_0)
            .ResumeLayout()
        End With

        Exit Sub
L1:
        misc.writeLog("tabInit03: " & Err.Description, False)
        Err.Clear()
        ' The error path also resumes layout, so dg03_0 is not left suspended after a failure.
        dg03_0.ResumeLayout()
    End Sub
#End Region

#Region "Page 04 - Seleccion de Tablas"
    ''' <summary>
    ''' Prepares the page that lists the chosen sources in two grids. With one row or none in dg02_1
    ''' the page is skipped in the direction of travel.
    ''' </summary>
    Private Sub tabInit04(ByRef direccion As Integer)
        On Error GoTo L1
        ' -------------------------------------------------
        Dim Telems() As String
        ' -------------------------------------------------
        If dg02_1.RowCount <= 1 Then
            ' Forward from this tab goes on to tab 4, Back goes to tab 2; tabInit updates
            ' g_currTab either way.
            If direccion = 1 Then
                tabInit(4)
            Else
                tabInit(2)
            End If
        Else
            Dim Row As Integer

            ' Both grids are rebuilt on every visit, so changes made to dg02_1 on earlier pages
            ' are picked up.
            dg04_0.Rows.Clear()
            dg04_1.Rows.Clear()
            If dg04_0.RowCount = 0 Then
                With dg02_1
                    ' Cells 1 to 3 of dg02_1 become cells 0 to 2 here, keeping dg02_1's row order,
                    ' which dg04_0_Click relies on.
                    For Row = 0 To .RowCount - 1
                        ReDim Telems(dg04_0.ColumnCount - 1)
                        Telems(0) = .Rows(Row).Cells(1).Value
                        Telems(1) = .Rows(Row).Cells(2).Value
                        Telems(2) = .Rows(Row).Cells(3).Value
                        dg04_0.Rows.Add(Telems)
                        dg04_1.Rows.Add(Telems)
                    Next Row
                End With
            End If
            dGReSizeGrid(dg04_0)
            dGReSizeGrid(dg04_1)
            dGReSizeGrid(dg04_2)
            dGReSizeGrid(dg04_3)
            dGReSizeGrid(dg04_4)
        End If
        Exit Sub
L1:
        misc.writeLog("tabInit04: " & Err.Description, False)
        Err.Clear()
    End Sub
#End Region

#Region "Page 05 - Seleccion de Campos"
    ''' <summary>
    ''' This page only needs its grid sized to fit.
    ''' </summary>
    Private Sub tabInit05()
        On Error GoTo L1
        ' -------------------------------------------------
        dGReSizeGrid(dg05_0)
        Exit Sub
L1:
        misc.writeLog("tabInit05: " & Err.Description, False)
        Err.Clear()
    End Sub
#End Region

#Region "Page 06 - Seleccion de Criterios"
    ''' <summary>
    ''' Sizes the criteria grid each time the page is shown, so it fits the rows added on earlier
    ''' pages.
    ''' </summary>
    Private Sub tabInit06()
        On Error GoTo L1
        ' -------------------------------------------------
        ' Redimensiona el grid de criterios
        ' -------------------------------------------------
        dGReSizeGrid(dg06_0)
        Exit Sub
L1:
        misc.writeLog("tabInit06: " & Err.Description, False)
        Err.Clear()
    End Sub
#End Region

#Region "Page 07 - Inicializa"
    ''' <summary>
    ''' Sizes grid dg07_0 each time tab 6 is shown.
    ''' </summary>
    Private Sub tabInit07()
        On Error GoTo L1
        ' -------------------------------------------------
        ' Redimensiona los grids 
        ' -------------------------------------------------
        dGReSizeGrid(dg07_0)
        Exit Sub
L1:
        misc.writeLog("tabInit07: " & Err.Description, False)
        Err.Clear()
    End Sub
#End Region

#Region "Page 08 - Cargar Atributos"
    ''' <summary>
    ''' Tab 7 runs this empty initializer, so the page is shown as it is.
    ''' </summary>
    Private Sub tabInit08()
    End Sub
#End Region

#Region "Dynamic Declarations"
#End Region

#Region "Windows Form Designer"
#Region "Upgrade Support"

    ''' <summary>
    ''' WithEvents lets the Handles clause of mnuFileExit_Click attach to this menu item.
    ''' </summary>
    Public WithEvents mnuFileExit As System.Windows.Forms.ToolStripMenuItem
#End Region
#End Region
End Class
