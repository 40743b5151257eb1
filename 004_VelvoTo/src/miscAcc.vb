' Shared helpers for a WinForms data tool: quoting and checking SQL names, filling and reading
' DataGridView and ComboBox controls, turning grid rows into pipe-delimited text, mapping column
' types to localized captions, and reading schema through OLE DB or ODBC. When the provider's
' GetSchema fails, the schema readers fall back to a "<db>.sch" text file beside the executable.
' That file supplies SQL queries and the type-name lists in numericTypes, dateTypes and charTypes,
' which elTipo reads afterwards. Row text from dGSaveRow* is escaped with changeField and read
' back with replaceField. Because of Option Compare Text, string comparisons made with = and
' Select Case here ignore case.
Option Compare Text
Imports Microsoft.VisualBasic.Compatibility.VB6

Module miscAcc

#Region "Helps"
    ''' <summary>
    ''' Help texts kept parallel to the ComboBox that addFormulas fills: entry i belongs to item i.
    ''' One spare empty slot is always left at the end.
    ''' </summary>
    Public formulasHelp() As String
#End Region

#Region "Constants"

    ''' <summary>
    ''' Type-name lists read from the "Numeric=", "Date=" and "Char=" lines of a .sch file by
    ''' getTableSchema's fallback. elTipo matches against them by substring, so they stay Nothing
    ''' until that fallback has run.
    ''' </summary>
    Public numericTypes, dateTypes, charTypes As String

    ''' <summary>
    ''' ODBC return and direction codes that GetDSNs passes to and checks against SQLDataSources.
    ''' </summary>
    Private Const SQL_SUCCESS As Integer = 0
    Private Const SQL_FETCH_NEXT As Integer = 1

#End Region

#Region "Graphic Interface"

    Public Enum LorvoRoLanguageIds
        English = 0
        Spanish
        Portugues
    End Enum

    Public Enum LorvoRoLicenseState
        OlapXLSInit = 0
        OlapXLSInvalid
        OlapXLSValid
    End Enum

    ''' <summary>
    ''' Declared against the ANSI entry point of shell32, so the string arguments are marshalled as
    ''' ANSI text.
    ''' </summary>
    Public Declare Function ShellExecute Lib "shell32.dll" Alias "ShellExecuteA" (ByVal hwnd As Integer, ByVal lpOperation As String, ByVal lpFile As String, ByVal lpParameters As String, ByVal lpDirectory As String, ByVal nShowCmd As Integer) As Integer
    Public vProdName As String

    Public g_advance As Boolean

#End Region

#Region "validIdentifier"

    ''' <summary>
    ''' True when the name can go into SQL unquoted: a letter first, then only letters, digits or
    ''' underscores. "Sales_2" passes, while "2Sales" and "Net Sales" fail. Each failing path exits
    ''' before the result is assigned, so the Boolean default False is returned.
    ''' </summary>
    Public Function validIdentifier(ByRef ident As String) As Boolean
        Dim i As Integer
        Dim f As Boolean

        f = False
        If InStr(1, "abcdefghijklmnopqrstuvwxyzABCDEFGHIJKLMNOPQRSTUVWXYZ", Mid(ident, 1, 1), CompareMethod.Text) = 0 Then
            Exit Function

        End If
        ' For a one-character name this loop runs zero times, so only the first-character test
        ' decides.
        For i = 2 To Len(ident)
            If InStr(1, "abcdefghijklmnopqrstuvwxyzABCDEFGHIJKLMNOPQRSTUVWXYZ0123456789_", Mid(ident, i, 1), CompareMethod.Text) = 0 Then
                Exit Function
            End If
        Next

        f = True

        validIdentifier = f

    End Function

    ''' <summary>
    ''' Same rule as validIdentifier, except that a dot is also allowed after the first character,
    ''' so a qualified name such as "t.col" counts as valid.
    ''' </summary>
    Public Function validField(ByRef ident As String) As Boolean
        Dim i As Integer
        Dim f As Boolean

        f = False
        If InStr(1, "abcdefghijklmnopqrstuvwxyzABCDEFGHIJKLMNOPQRSTUVWXYZ", Mid(ident, 1, 1), CompareMethod.Text) = 0 Then
            Exit Function

        End If
        For i = 2 To Len(ident)
            If InStr(1, ".abcdefghijklmnopqrstuvwxyzABCDEFGHIJKLMNOPQRSTUVWXYZ0123456789_", Mid(ident, i, 1), CompareMethod.Text) = 0 Then
                Exit Function
            End If
        Next

        f = True

        validField = f

    End Function

    ''' <summary>
    ''' Returns a field reference ready for SQL. An empty name stays empty, a valid dotted name is
    ''' left as it is, and anything else is bracketed: "Unit Price" becomes "[Unit Price]".
    ''' </summary>
    Public Function getField(ByRef field As String) As String

        If field = "" Then
            getField = ""
            Exit Function

        End If

        If validField(field) Then
            getField = field
            Exit Function

        End If

        getField = "[" & field & "]"
        Exit Function

    End Function

    ''' <summary>
    ''' Like getField but with the stricter validIdentifier test, so "a.b" is bracketed. A name
    ''' already wrapped in brackets is returned as it is, so the function can be applied twice
    ''' without nesting brackets.
    ''' </summary>
    Public Function getTable(ByRef table As String) As String

        If table = "" Then
            getTable = ""
            Exit Function

        End If

        If validIdentifier(table) Then
            getTable = table

            Exit Function

        End If

        ' And evaluates both sides. For a one-character name, Left and Right return the same
        ' character, so the result is "[" & table & "]".
        If Left(table, 1) = "[" And Right(table, 1) = "]" Then
            getTable = table
            Exit Function

        End If

        getTable = "[" & table & "]"

    End Function

    ''' <summary>
    ''' Builds an alias that validIdentifier accepts where possible: a valid name is kept, and
    ''' otherwise each bad character after the first becomes "_". "Net Sales" becomes "Net_Sales".
    ''' </summary>
    Public Function getAlias(ByRef alias_Renamed As String) As String
        Dim i As Integer
        Dim g As String

        If validIdentifier(alias_Renamed) Then
            getAlias = alias_Renamed
            Exit Function

        End If

        g = ""

        ' The first character is kept only if it is in this letter list; otherwise it is dropped
        ' instead of replaced, so "1st" becomes "st".
        If InStr(1, "abcdefghijklmnopqrstuvwxyzABCDEFGHIJKLMNOPQRSTUVXYZ", Mid(alias_Renamed, 1, 1), CompareMethod.Text) <> 0 Then
            g = Mid(alias_Renamed, 1, 1)

        End If

        For i = 2 To Len(alias_Renamed)
            If InStr(1, "abcdefghijklmnopqrstuvwxyzABCDEFGHIJKLMNOPQRSTUVWXYZ0123456789_", Mid(alias_Renamed, i, 1), CompareMethod.Text) = 0 Then
                g = g & "_"

            Else
                g = g & Mid(alias_Renamed, i, 1)

            End If


        Next

        getAlias = g

    End Function

    ''' <summary>
    ''' Rejects names that contain "=" or "|", the two characters that changeField escapes in the
    ''' pipe-delimited row text. Any other string, including an empty one, passes.
    ''' </summary>
    Public Function validName(ByRef ident As String) As Boolean
        Dim i As Integer = 0
        Dim f As Boolean

        f = False
        If InStr(1, ident, "=", CompareMethod.Text) > 0 Then
            Exit Function

        End If

        If InStr(1, ident, "|", CompareMethod.Text) > 0 Then
            Exit Function

        End If

        f = True

        validName = f

    End Function

#End Region

#Region "selectField"

    ''' <summary>
    ''' Shows the column picker modally with the given column list. It returns the chosen column
    ''' only when the dialog sets gOK, and returns "" on cancel. The dialog is disposed here in both
    ''' cases.
    ''' </summary>
    Public Function selectField(ByRef cols As String) As String
        Dim x As New frmSelectColumn

        x.gCols = cols
        Call initDialog(x)

        selectField = ""

        x.ShowDialog()

        If x.gOK Then
            selectField = x.gCol

        End If

        x.Dispose()
        x = Nothing

    End Function

#End Region

#Region "traeAlias"

    ''' <summary>
    ''' Makes an alias unique against a pipe-separated list. It appends "1" until there is no match,
    ''' so "Sales" with "Sales|Sales1|" gives "Sales11". Comparison ignores case, so "sales" also
    ''' clashes with "Sales". The argument is ByRef, so the caller's variable also receives the new
    ''' alias.
    ''' </summary>
    Public Function traeAlias(ByRef alias_Renamed As String, ByRef aliases As String) As String
        Dim i As Integer
        Dim f As Boolean
        Dim c As Boolean
        Dim a() As String

        alias_Renamed = getAlias(alias_Renamed)
        a = Split(aliases, "|")

        f = False

        While Not f

            c = False

            ' Split of a list that ends with "|" yields a trailing empty element; it can only
            ' match an empty alias.
            For i = 0 To UBound(a)
                If alias_Renamed = a(i) Then
                    c = True
                    Exit For

                End If
            Next

            If Not c Then
                f = True

            Else
                alias_Renamed = alias_Renamed & "1"

            End If

        End While

        traeAlias = alias_Renamed

    End Function

#End Region

#Region "DataGridView"

    ''' <summary>
    ''' Joins the text of column c over all rows into "v1|v2|...|", leaving out rows whose value
    ''' equals except. With values A, B, C and except "B" the result is "A|C|". An empty except
    ''' leaves nothing out.
    ''' </summary>
    Public Function dGCreateList(ByRef grd As DataGridView, ByRef c As Integer, ByRef except As String) As String
        Dim f As String
        Dim i As Integer

        f = ""

        With grd
            For i = 0 To .RowCount - 1
                If except <> "" And .Rows(i).Cells(c).Value.ToString = except Then
                Else
                    f = f & .Rows(i).Cells(c).Value.ToString & "|"
                End If
            Next

        End With

        dGCreateList = f

    End Function

    ''' <summary>
    ''' Lists column 0 of grd like dGCreateList, but first finds a value to exclude. Unless
    ''' withoutExc is set, it walks upward in grd1 from row rp to the nearest row whose column 0 is
    ''' "D", and excludes grd's column-0 value at that row. That row must exist at or above the
    ''' start.
    ''' </summary>
    Public Function dGCreateDimList(ByRef grd As DataGridView, ByRef grd1 As DataGridView, ByRef rp As Integer, ByRef withoutExc As Boolean) As String
        Dim f As String
        Dim i, t As Integer
        Dim v As String

        t = rp
        v = ""
        With grd
            If Not withoutExc Then
                ' A start equal to RowCount is moved back two rows, so rp = 5 with 5 rows starts
                ' the search at row 3.
                If t = .RowCount Then
                    t = t - 2

                End If
                ' The marker is read from grd1 but the excluded value from grd, so the two grids
                ' must be row-aligned.
                Do While grd1.Rows(t).Cells(0).Value.ToString <> "D"
                    t = t - 1

                Loop

                v = .Rows(t).Cells(0).Value.ToString

            Else
                v = ""

            End If

            f = ""
            For i = 0 To .RowCount - 1
                If v <> "" And .Rows(i).Cells(0).Value.ToString = v Then
                Else
                    f = f & .Rows(i).Cells(0).Value.ToString & "|"
                End If
            Next

        End With

        dGCreateDimList = f

    End Function

    ''' <summary>
    ''' Appends every source row to the destination. It does not clear the destination, and it takes
    ''' cell values by column index, so the destination needs at least as many columns.
    ''' </summary>
    Public Sub dGCopyGrid(ByRef grdSource As DataGridView, ByRef grdDest As DataGridView)
        Dim v() As Object
        Dim i, c As Integer

        Cursor.Current = Cursors.WaitCursor

        With grdSource
            ReDim v(.ColumnCount - 1)
            For i = 0 To .RowCount - 1
                For c = 0 To .ColumnCount - 1
                    v(c) = .Rows(i).Cells(c).Value
                Next

                grdDest.Rows.Add(v)

            Next

        End With

        Cursor.Current = Cursors.Default

    End Sub

    ''' <summary>
    ''' Sets every column to Fill mode, so the columns share the grid width instead of sizing to
    ''' their content.
    ''' </summary>
    Public Sub dGReSizeGrid(ByRef grd As DataGridView)
        Dim i As Integer

        With grd
            For i = 0 To .ColumnCount - 1
                .Columns(i).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

            Next

        End With

    End Sub

    ''' <summary>
    ''' Loads formula names into cmb and their help texts into formulasHelp from a "name|help" file.
    ''' If def is given, that file in the application folder is used. Otherwise oxf.oxf is searched
    ''' for a "db|file" line matching db, falling back to "text". realArch then picks a locale
    ''' variant. The ComboBox is not cleared, so it must start empty for indices to line up with
    ''' formulasHelp.
    ''' </summary>
    Public Sub addFormulas(ByRef db As String, ByRef cmb As ComboBox, ByRef lbl As Label, ByRef def As String)
        On Error GoTo l0
        Dim i As Integer
        Dim f As String
        Dim h As String
        Dim v() As String
        Dim c As Integer
        Dim x() As Integer
        Dim z() As String

        Cursor.Current = Cursors.WaitCursor
        ReDim formulasHelp(1)
        If def <> "" Then
            f = My.Application.Info.DirectoryPath & "\" & def

        Else
            ' Default base name, used when no oxf.oxf line matches db.
            f = My.Application.Info.DirectoryPath & "\text"
            h = My.Application.Info.DirectoryPath & "\oxf.oxf"
            c = FreeFile()

            FileOpen(c, h, OpenMode.Input, OpenAccess.Default)

            While Not EOF(c)

                h = LineInput(c)
                z = Split(h, "|")

                If z(0) = db Then
                    f = My.Application.Info.DirectoryPath & "\" & z(1)
                    Exit While

                End If
            End While

            ReDim x(0)
            x(0) = c

            FileClose(x)

        End If

        ' The chosen base name still lacks a locale suffix and the ".oxf" extension; realArch adds
        ' both.
        f = realArch(f)

        i = 0

        c = FreeFile()

        FileOpen(c, f, OpenMode.Input, OpenAccess.Default)

        ' Each line must hold at least one "|". A line without one makes v(1) fail and jumps to
        ' the handler below.
        While Not EOF(c)
            h = LineInput(c)

            v = Split(h, "|")

            cmb.Items.Add(v(0))
            formulasHelp(i) = v(1)
            i = i + 1

            ' The array grows one slot per line read, so after n lines it has n + 1 slots with the
            ' last one empty.
            ReDim Preserve formulasHelp(UBound(formulasHelp) + 1)


        End While

        ReDim x(0)
        x(0) = c

        FileClose(x)

        Cursor.Current = Cursors.Default

        Exit Sub
' Any failure, such as a missing oxf.oxf or formula file or a malformed line, leaves the formula
' picker disabled instead of raising.
l0:
        FileClose(c)
        lbl.Enabled = False
        cmb.Enabled = False
        Cursor.Current = Cursors.Default

    End Sub

    ''' <summary>
    ''' Picks the most specific existing variant of a base file name. For base "text" it tries
    ''' "text." &amp; LocaleId &amp; ".oxf", then "text.XX" plus the last two characters of LocaleId
    ''' plus ".oxf", then "text.oxf". It returns the first that opens. If none opens, it returns the
    ''' base unchanged, without an extension.
    ''' </summary>
    Private Function realArch(ByRef arch As String) As String
        Dim f, i As Integer
        Dim x(2) As String
        Dim h As String

        realArch = arch
        f = FreeFile()

        ' The three suffixes are tried in array order, so the full locale wins over the
        ' two-character fallback and over the plain name.
        x(0) = "." & frmLocale.LorvoRoLoc1.LocaleId
        x(1) = ".XX" & Right(frmLocale.LorvoRoLoc1.LocaleId, 2)
        x(2) = ""

        i = -1

        Do
            i = i + 1

            ' All three candidates failed; the return value is still the argument set at the top.
            If i = UBound(x) + 1 Then
                Exit Function

            End If

            Call Err.Clear()
            On Error Resume Next

            h = arch & x(i) & ".oxf"

            FileOpen(f, h, OpenMode.Input, OpenAccess.Default)
            If Err.Number Then
                Call Err.Clear()

            Else
                Exit Do

            End If

        Loop

        Dim a(0) As Integer
        a(0) = f

        ' The file was opened only to prove it exists; it is closed so that addFormulas can open
        ' it again.
        FileClose(a)

        realArch = h

    End Function

    ''' <summary>
    ''' Selects the item whose text equals val_Renamed, ignoring case. It steps SelectedIndex
    ''' through the items until it finds a match, and each step raises the ComboBox's selection
    ''' events. With no match the index is left at 0; an empty ComboBox is left unchanged.
    ''' </summary>
    Public Sub setListIndex(ByRef cmb As ComboBox, ByRef val_Renamed As String)
        Dim i As Integer

        With cmb
            For i = 0 To .Items.Count - 1
                .SelectedIndex = i

                If .Text = val_Renamed Then
                    Exit For

                End If
                ' Runs only after a mismatch, so the last non-matching attempt falls back to the
                ' first item.
                .SelectedIndex = 0
            Next

        End With

    End Sub

    ''' <summary>
    ''' Adds one row from the string array, resized to the grid's column count. Extra values are
    ''' dropped and missing ones become Nothing. The array is ByRef, so the caller's array is
    ''' resized too. Any error is swallowed and no row is added.
    ''' </summary>
    Public Sub dGAddRow(ByRef grd As DataGridView, ByRef v As String())
        On Error GoTo l0
        ReDim Preserve v(grd.ColumnCount - 1) ' Mono adds a cell for each value past the last column
        grd.Rows.Add(v)

        Exit Sub
l0:
    End Sub

    ''' <summary>
    ''' Serializes row r as "c1|c2|...|", each cell escaped by changeField so that "|" and "="
    ''' inside values cannot break the format. replaceField reverses the escaping.
    ''' </summary>
    Public Function dGSaveRow(ByRef grd As DataGridView, ByRef r As Integer) As String
        Dim f As String
        Dim i As Integer
        Dim grdrw As DataGridViewRow

        f = ""
        With grd
            grdrw = grd.Rows(r)
            With grdrw
                For i = 0 To .Cells.Count - 1
                    Try
                        f = f & changeField(.Cells(i).Value.ToString) & "|"
                    Catch
                        ' Reached when the cell value is Nothing and ToString fails; concatenating
                        ' Nothing adds an empty string, so the cell is written as "".
                        f = f & .Cells(i).Value & "|"
                    End Try
                Next
            End With
        End With

        dGSaveRow = f

    End Function

    ''' <summary>
    ''' Variant of dGSaveRow for grids whose cells 0, 1 and 7 hold check-box values; those are
    ''' written as "0" or "1" instead of escaped text.
    ''' </summary>
    Public Function dGSaveRow6(ByRef grd As DataGridView, ByRef r As Integer) As String
        Dim f As String
        Dim i As Integer
        Dim grdrw As DataGridViewRow

        f = ""
        With grd
            grdrw = grd.Rows(r)
            With grdrw
                For i = 0 To .Cells.Count - 1
                    If i = 0 Or i = 1 Or i = 7 Then
                        If .Cells(i).Value = False Then
                            f = f & "0|"
                        Else
                            f = f & "1|"

                        End If
                    Else
                        Try
                            f = f & changeField(.Cells(i).Value.ToString) & "|"
                        Catch
                            f = f & .Cells(i).Value & "|"
                        End Try
                    End If
                Next
            End With
        End With

        dGSaveRow6 = f

    End Function

    ''' <summary>
    ''' Variant of dGSaveRow in which only cell 6 is a check box and is written as "0" or "1".
    ''' </summary>
    Public Function dGSaveRow9(ByRef grd As DataGridView, ByRef r As Integer) As String
        Dim f As String
        Dim i As Integer
        Dim grdrw As DataGridViewRow

        f = ""
        With grd
            grdrw = grd.Rows(r)
            With grdrw
                For i = 0 To .Cells.Count - 1
                    If i = 6 Then
                        If .Cells(i).Value = False Then
                            f = f & "0|"
                        Else
                            f = f & "1|"

                        End If
                    Else
                        Try
                            f = f & changeField(.Cells(i).Value.ToString) & "|"
                        Catch
                            f = f & .Cells(i).Value & "|"
                        End Try
                    End If
                Next
            End With
        End With

        dGSaveRow9 = f

    End Function

    ''' <summary>
    ''' Reverses changeField: "{{" back to "|" and "::" back to "=". Strings.Replace returns Nothing
    ''' for an empty input, and the trailing &amp; "" turns that into an empty string.
    ''' </summary>
    Public Function replaceField(ByRef str_Renamed As String) As String

        replaceField = Replace(Replace(str_Renamed, "{{", "|"), "::", "=") & ""

    End Function

    ''' <summary>
    ''' Escapes the two separators of the row format: "a=b|c" becomes "a::b{{c".
    ''' </summary>
    Public Function changeField(ByRef str_Renamed As String) As String

        changeField = Replace(Replace(str_Renamed, "=", "::"), "|", "{{")

    End Function

    ''' <summary>
    ''' Puts def at the start of each line after the first, so "a" &amp; vbCrLf &amp; "b" with def "
    ''' " becomes "a" &amp; vbCrLf &amp; "  b". The first line is not prefixed.
    ''' </summary>
    Public Function changeLines(ByRef str_Renamed As String, ByRef def As String) As String

        changeLines = Replace(str_Renamed, vbCrLf, vbCrLf & def)

    End Function

    ''' <summary>
    ''' Makes the first row whose column c equals val_Renamed (ignoring case) current, putting the
    ''' cursor on its column 0, and selects it. With no match, the current cell is left where it
    ''' was.
    ''' </summary>
    Public Sub dGShowGrid(ByRef grd As DataGridView, ByRef c As Integer, ByRef val_Renamed As String)
        Dim i As Integer

        With grd
            ' Mono moves a grid back to its first cell when its handle and binding context are
            ' made, at the dialog's Show; making both first keeps the row chosen below.
            .BindingContext = New BindingContext : Dim h As IntPtr = .Handle
            For i = 0 To .RowCount - 1
                If .Rows(i).Cells(c).Value.ToString = val_Renamed Then
                    .CurrentCell = .Rows(i).Cells(0)

                    .CurrentRow.Selected = True
                    Exit For

                End If
            Next

        End With

    End Sub

    ''' <summary>
    ''' Removes the row with the cursor. When rows exist, the grid must have a current row.
    ''' </summary>
    Public Sub dGRemoveRow(ByRef grd As DataGridView)
        With grd
            If .RowCount > 0 Then
                .Rows.RemoveAt(.CurrentRow.Index)

            End If

        End With

    End Sub

    ''' <summary>
    ''' Moves a row, not a swap. dest is an index counted after the removal, so rows A, B, C with
    ''' source 0 and dest 2 become B, C, A.
    ''' </summary>
    Public Sub dGSwapRow(ByRef dg As DataGridView, ByRef source As Integer, ByRef dest As Integer)
        Dim w As DataGridViewRow

        w = dg.Rows(source)
        dg.Rows.RemoveAt(source)
        dg.Rows.Insert(dest, w)

    End Sub

    ''' <summary>
    ''' Maps a column type to message 3011, 3010 or 3009 for the OLE DB numeric, date and text
    ''' groups, and 3059 for anything else. Types outside those groups are also looked up in the
    ''' lists loaded from the .sch file.
    ''' </summary>
    Public Function elTipo(ByRef tipo As Object) As String
        Select Case tipo

            Case OleDb.OleDbType.BigInt, OleDb.OleDbType.Currency, OleDb.OleDbType.Decimal, OleDb.OleDbType.Double, OleDb.OleDbType.Integer, OleDb.OleDbType.Numeric, OleDb.OleDbType.Single, OleDb.OleDbType.SmallInt, OleDb.OleDbType.TinyInt, OleDb.OleDbType.UnsignedBigInt, OleDb.OleDbType.UnsignedInt, OleDb.OleDbType.UnsignedSmallInt, OleDb.OleDbType.UnsignedTinyInt, OleDb.OleDbType.VarNumeric

                elTipo = locale.getMessage(3011)

            Case OleDb.OleDbType.Date, OleDb.OleDbType.DBDate, OleDb.OleDbType.DBTime, OleDb.OleDbType.DBTimeStamp, OleDb.OleDbType.Filetime

                elTipo = locale.getMessage(3010)

            Case OleDb.OleDbType.Char, OleDb.OleDbType.VarChar, OleDb.OleDbType.VarWChar, OleDb.OleDbType.WChar
                elTipo = locale.getMessage(3009)

            ' InStr does a substring search, so a type name matches if it appears anywhere in a
            ' list. A nonzero position counts as True. The numeric list is checked first, then
            ' char, then date, and the first hit wins. Lists still Nothing never match.
            Case Else
                If InStr(1, numericTypes, tipo, CompareMethod.Text) Then
                    elTipo = locale.getMessage(3011)

                ElseIf InStr(1, charTypes, tipo, CompareMethod.Text) Then
                    elTipo = locale.getMessage(3009)

                ElseIf InStr(1, dateTypes, tipo, CompareMethod.Text) Then
                    elTipo = locale.getMessage(3010)

                Else
                    elTipo = locale.getMessage(3059)

                End If
        End Select
    End Function

    ''' <summary>
    ''' Same grouping as elTipo without the .sch lists; the only type named by text is "VARCHAR2",
    ''' which is grouped with text.
    ''' </summary>
    Public Function elTipo2(ByRef tipo As Object) As String
        Select Case tipo
            Case OleDb.OleDbType.BigInt, OleDb.OleDbType.Currency, OleDb.OleDbType.Decimal, OleDb.OleDbType.Double, OleDb.OleDbType.Integer, OleDb.OleDbType.Numeric, OleDb.OleDbType.Single, OleDb.OleDbType.SmallInt, OleDb.OleDbType.TinyInt, OleDb.OleDbType.UnsignedBigInt, OleDb.OleDbType.UnsignedInt, OleDb.OleDbType.UnsignedSmallInt, OleDb.OleDbType.UnsignedTinyInt, OleDb.OleDbType.VarNumeric

                elTipo2 = locale.getMessage(3011)

            Case OleDb.OleDbType.Date, OleDb.OleDbType.DBDate, OleDb.OleDbType.DBTime, OleDb.OleDbType.DBTimeStamp, OleDb.OleDbType.Filetime

                elTipo2 = locale.getMessage(3010)

            Case OleDb.OleDbType.Char, OleDb.OleDbType.VarChar, OleDb.OleDbType.VarWChar, OleDb.OleDbType.WChar
                elTipo2 = locale.getMessage(3009)
            Case "VARCHAR2"

                elTipo2 = locale.getMessage(3009)

            Case Else

                elTipo2 = locale.getMessage(3059)

        End Select
    End Function

    ''' <summary>
    ''' Maps type names given as text; the case-insensitive match lets "varchar" count as "VARCHAR".
    ''' </summary>
    Public Function elTipo3(ByRef tipo As String) As String

        Select Case tipo
            Case "VARCHAR"
                elTipo3 = locale.getMessage(3009)

            Case "DATETIME"
                elTipo3 = locale.getMessage(3010)

            Case "DOUBLE", "INTEGER"
                elTipo3 = locale.getMessage(3011)

            Case Else
                elTipo3 = locale.getMessage(3059)

        End Select
    End Function

    ''' <summary>
    ''' The OLE DB type that stands for a column type of a query result, for elTipo: numbers,
    ''' dates and text; anything else is Variant.
    ''' </summary>
    Public Function oleDbTypeOf(ByVal t As Type) As OleDb.OleDbType
        ' An enum type reports its underlying integer code and falls into the numeric group.
        ' Boolean, and TypeCode.Empty (what GetTypeCode gives for Nothing), fall through to
        ' Variant.
        Select Case Type.GetTypeCode(t)
            Case TypeCode.Byte, TypeCode.SByte, TypeCode.Int16, TypeCode.UInt16, TypeCode.Int32, TypeCode.UInt32, TypeCode.Int64, TypeCode.UInt64, TypeCode.Single, TypeCode.Double, TypeCode.Decimal
                Return OleDb.OleDbType.Numeric
            Case TypeCode.DateTime
                Return OleDb.OleDbType.DBTimeStamp
            Case TypeCode.String, TypeCode.Char
                Return OleDb.OleDbType.VarWChar
            Case Else
                Return OleDb.OleDbType.Variant
        End Select
    End Function

    ''' <summary>
    ''' Caption for a time level: indexes 0 to 9 map in order to messages 3042 to 3051. Any other
    ''' index gives "".
    ''' </summary>
    Public Function dimTimeType(ByRef i As Integer) As String
        Select Case i
            Case 0
                dimTimeType = locale.getMessage(3042)

            Case 1
                dimTimeType = locale.getMessage(3043)

            Case 2
                dimTimeType = locale.getMessage(3044)

            Case 3
                dimTimeType = locale.getMessage(3045)

            Case 4
                dimTimeType = locale.getMessage(3046)

            Case 5
                dimTimeType = locale.getMessage(3047)

            Case 6
                dimTimeType = locale.getMessage(3048)

            Case 7
                dimTimeType = locale.getMessage(3049)

            Case 8
                dimTimeType = locale.getMessage(3050)

            Case 9
                dimTimeType = locale.getMessage(3051)

            Case Else
                dimTimeType = ""

        End Select

    End Function

    ''' <summary>
    ''' Inverse of dimTimeType plus message 3036: a caption becomes a clause with a leading space,
    ''' ready to be appended. dimTimeType(2) gives message 3044, which maps here to " TYPE MONTH".
    ''' Cases are tried in order, so if two messages share a text the earlier one wins.
    ''' </summary>
    Public Function typeLevel(ByRef typ As String) As String
        Select Case typ
            Case locale.getMessage(3036)
                typeLevel = " TYPE ALL"

            Case locale.getMessage(3042)
                typeLevel = " TYPE YEAR"

            Case locale.getMessage(3043)
                typeLevel = " TYPE QUARTER"

            Case locale.getMessage(3044)
                typeLevel = " TYPE MONTH"

            Case locale.getMessage(3045)
                typeLevel = " TYPE WEEK"

            Case locale.getMessage(3046)
                typeLevel = " TYPE DAY"

            Case locale.getMessage(3047)
                typeLevel = " TYPE WEEKDAY"

            Case locale.getMessage(3048)
                typeLevel = " TYPE DATE"

            Case locale.getMessage(3049)
                typeLevel = " TYPE HOUR"

            Case locale.getMessage(3050)
                typeLevel = " TYPE MINUTE"

            Case locale.getMessage(3051)
                typeLevel = " TYPE SECOND"

            Case Else
                typeLevel = ""

        End Select

    End Function

#End Region

#Region "ComboBox"

    Private Declare Function SQLDataSources Lib "ODBC32.DLL" (ByVal henv As IntPtr, ByVal fdir As Short, ByVal szDSN As String, ByVal cbDSNMax As Short, ByRef pcbDSN As Short, ByVal szDesc As String, ByVal cbDescMax As Short, ByRef pcbDesc As Short) As Short
    Private Declare Function SQLAllocEnv Lib "ODBC32.DLL" (ByRef env As IntPtr) As Short
    Private Declare Function SQLFreeEnv Lib "ODBC32.DLL" (ByVal env As IntPtr) As Short

    ''' <summary>
    ''' Empties the list by removing items from the last index down, so the indices still to be
    ''' removed stay valid.
    ''' </summary>
    Public Sub removeCmb(ByRef cmb As ComboBox)
        Dim i As Integer

        With cmb
            For i = .Items.Count - 1 To 0 Step -1
                .Items.RemoveAt(i)

            Next

        End With

    End Sub

    ''' <summary>
    ''' Fills the ComboBox with the ODBC data source names that SQLDataSources lists. It asks for
    ''' the next entry until the call no longer returns success, then selects the first name if
    ''' there is one. If the environment cannot be allocated, the box is left cleared.
    ''' </summary>
    Public Sub GetDSNs(ByRef Box As ComboBox)
        Dim retCode As Integer = SQL_SUCCESS
        Dim DSN As String
        Dim TotDescLen, TotDSNLen As Short
        Dim DSNDesc As FixedLengthString = New FixedLengthString(1024)
        Dim DSNName As FixedLengthString = New FixedLengthString(1024)
        Dim henv As IntPtr

        Box.Items.Clear()

        ' -1 is ODBC's error return.
        If SQLAllocEnv(henv) <> -1 Then

            Do While retCode = SQL_SUCCESS

                ' The buffers are refilled with spaces before each call, so the text left over
                ' from a longer earlier name cannot show through.
                DSNName.Value = Space(1024)
                DSNDesc.Value = Space(1024)

                retCode = SQLDataSources(henv, SQL_FETCH_NEXT, DSNName.Value, 1024, TotDSNLen, DSNDesc.Value, 1024, TotDescLen)

                ' TotDSNLen is the length the driver manager reported; only that much of the
                ' buffer is the name.
                DSN = Left(DSNName.Value, TotDSNLen)

                ' Names made only of blanks, including the zero-length one, are not added.
                If DSN <> Space(TotDSNLen) Then
                    Box.Items.Add(DSN)

                End If

            Loop
            SQLFreeEnv(henv)

            If Box.Items.Count > 0 Then
                Box.SelectedIndex = 0

            End If

        End If

    End Sub

#End Region

#Region "ODBC"

    ''' <summary>
    ''' Text after the last backslash: "C:\a\b.txt" gives "b.txt". A string with no backslash is
    ''' returned whole, because c then stays 1.
    ''' </summary>
    Public Function fileName(ByRef f As String) As String
        Dim i, c As Integer

        i = InStr(1, f, "\", CompareMethod.Text)

        c = i + 1

        While i
            c = i + 1
            i = InStr(c, f, "\", CompareMethod.Text)

        End While

        fileName = Mid(f, c)

    End Function

    ''' <summary>
    ''' Folder part without its trailing backslash. For "C:\a\b.txt" the loop ends with c = 6, so
    ''' Mid(f, 1, 4) gives "C:\a". A string with no backslash gives "".
    ''' </summary>
    Public Function baseFile(ByRef f As String) As String
        Dim i, c As Integer

        i = InStr(1, f, "\", CompareMethod.Text)

        If i = 0 Then
            baseFile = ""
            Exit Function

        End If

        c = i

        While i
            c = i + 1
            i = InStr(c, f, "\", CompareMethod.Text)

        End While

        baseFile = Mid(f, 1, c - 2)

    End Function

    ''' <summary>
    ''' Lists tables through the provider's GetSchema. If that fails and "&lt;db&gt;.sch" exists in
    ''' the application folder, the list comes from alternGetSchemaTables. Otherwise the error is
    ''' logged and Nothing is returned.
    ''' </summary>
    Public Function getSchemaTables(ByVal cnType As String, ByRef OleDb As System.Data.OleDb.OleDbConnection, ByRef Odbc As System.Data.Odbc.OdbcConnection, ByRef db As String) As DataTable
        Dim g As DataTable
        Dim c As Integer
        On Error GoTo L1

        If cnType = "oledb" Then
            ' The fourth restriction of the OLE DB Tables collection is the table type, so only
            ' plain tables are listed; the ODBC branch has no restriction.
            g = OleDb.GetSchema("tables", New String() {Nothing, Nothing, Nothing, "TABLE"})

        Else
            g = Odbc.GetSchema("tables")

        End If

        getSchemaTables = g

        Exit Function
        Resume
' On Error Resume Next lets the existence test below run without jumping again.
L1:
        On Error Resume Next
        c = FreeFile()

        FileOpen(c, My.Application.Info.DirectoryPath & "\" & db & ".sch", OpenMode.Input, OpenAccess.Default)

        If Err.Number = 0 Then
            ' The file was opened only to see that it is there; alternGetSchemaTables opens it
            ' again, which Mono refuses while this handle is open (sharing violation).
            Dim a(0) As Integer
            a(0) = c

            FileClose(a)

            getSchemaTables = alternGetSchemaTables(cnType, OleDb, Odbc, db)
            Exit Function

        End If

        writeLog("getSchemaTables: " & Err.Description, True)
        Call Err.Clear()
        Exit Function
        Resume

    End Function

    ''' <summary>
    ''' All columns of all tables from GetSchema. On failure the error is logged and Nothing is
    ''' returned; there is no .sch fallback here.
    ''' </summary>
    Public Function getTableSchemaAll(ByVal cnType As String, ByRef OleDb As System.Data.OleDb.OleDbConnection, ByRef Odbc As System.Data.Odbc.OdbcConnection) As DataTable
        On Error GoTo L1
        If cnType = "oledb" Then
            getTableSchemaAll = OleDb.GetSchema("columns")

        Else
            getTableSchemaAll = Odbc.GetSchema("columns")

        End If

        Exit Function
        Resume
L1:
        writeLog("getSchemaTablesAll: " & Err.Description, True)
        Call Err.Clear()

    End Function

    ''' <summary>
    ''' Columns of one table through GetSchema, restricted by catalog, schema and the table name
    ''' without brackets. If that fails and the .sch file exists, it first loads the type-name lists
    ''' that elTipo uses, then returns alternGetTableSchema's result. If the file cannot be opened,
    ''' it returns Nothing.
    ''' </summary>
    Public Function getTableSchema(ByVal cnType As String, ByRef OleDb As System.Data.OleDb.OleDbConnection, ByRef Odbc As System.Data.Odbc.OdbcConnection, ByRef cat As String, ByRef schema As String, ByRef table As String, ByRef db As String) As DataTable
        Dim t As DataTable
        Dim c As Integer
        Dim f As String
        Dim v(3) As String

        ' An empty catalog or schema becomes Nothing, which GetSchema treats as no restriction on
        ' that position.
        v(0) = IIf(cat = "", Nothing, cat)
        v(1) = IIf(schema = "", Nothing, schema)
        v(2) = unadorned(table)
        v(3) = Nothing

        On Error GoTo L1

        If cnType = "oledb" Then
            t = OleDb.GetSchema("columns", v)

        Else
            t = Odbc.GetSchema("columns", v)

        End If

        getTableSchema = t

        Exit Function
        Resume
L1:
        On Error Resume Next
        c = FreeFile()

        FileOpen(c, My.Application.Info.DirectoryPath & "\" & db & ".sch", OpenMode.Input, OpenAccess.Default)

        If Err.Number = 0 Then
            ' Reads every line, because the type lists may appear anywhere in the file; lines with
            ' other keys are ignored.
            While Not EOF(c)
                f = LineInput(c)

                ' The key is the text before the first "=", and the value is everything after it,
                ' so a value may itself contain "=".
                Select Case Mid(f, 1, InStr(1, f, "=", CompareMethod.Text) - 1)
                    Case "Numeric"
                        numericTypes = Mid(f, InStr(1, f, "=", CompareMethod.Text) + 1)

                    Case "Date"
                        dateTypes = Mid(f, InStr(1, f, "=", CompareMethod.Text) + 1)

                    Case "Char"
                        charTypes = Mid(f, InStr(1, f, "=", CompareMethod.Text) + 1)

                End Select

                System.Windows.Forms.Application.DoEvents()

            End While

            Dim a(0) As Integer
            a(0) = c

            FileClose(a)

            ' alternGetTableSchema reopens the file, which is why the handle was closed first.
            getTableSchema = alternGetTableSchema(cnType, OleDb, Odbc, cat, schema, table, db)

            Exit Function

        Else
            Exit Function

        End If
        Resume

        writeLog("getTableSchema: " & Err.Description, True)
        Call Err.Clear()

    End Function

    ''' <summary>
    ''' Runs the SQL from the first "Tables=" line of "&lt;db&gt;.sch" on the open connection and
    ''' returns the rows. Without such a line it returns an empty DataTable.
    ''' </summary>
    Public Function alternGetSchemaTables(ByVal cnType As String, ByRef OleDb As System.Data.OleDb.OleDbConnection, ByRef Odbc As System.Data.Odbc.OdbcConnection, ByRef db As String) As DataTable
        Dim d As New DataTable
        Dim f As String
        Dim a() As String
        Dim fa As System.Data.OleDb.OleDbDataAdapter
        Dim oa As System.Data.Odbc.OdbcDataAdapter
        Dim c As Integer

        c = FreeFile()

        FileOpen(c, My.Application.Info.DirectoryPath & "\" & db & ".sch", OpenMode.Input, OpenAccess.Default)

        While Not EOF(c)
            f = LineInput(c)

            a = Split(f, "=")

            ' Split is used only to read the key; the query is taken with Mid after the first "=",
            ' so an "=" inside the SQL is kept.
            If a(0) = "Tables" Then
                f = Mid(f, InStr(1, f, "=", CompareMethod.Text) + 1)

                If cnType = "oledb" Then
                    fa = New System.Data.OleDb.OleDbDataAdapter(f, OleDb)
                    fa.Fill(d)

                Else
                    oa = New System.Data.Odbc.OdbcDataAdapter(f, Odbc)
                    oa.Fill(d)

                End If

                Dim b(0) As Integer
                b(0) = c

                FileClose(b)
                Exit While

            End If
        End While
        FileClose(c) ' also when no line matched

        alternGetSchemaTables = d

    End Function

    ''' <summary>
    ''' Like alternGetSchemaTables but uses the "Columns=" line. The placeholders &lt;cat&gt;,
    ''' &lt;schema&gt; and &lt;table&gt; are replaced with the arguments.
    ''' </summary>
    Public Function alternGetTableSchema(ByVal cnType As String, ByRef OleDb As System.Data.OleDb.OleDbConnection, ByRef Odbc As System.Data.Odbc.OdbcConnection, ByRef cat As String, ByRef schema As String, ByRef table As String, ByRef db As String) As DataTable
        Dim d As New DataTable
        Dim f As String
        Dim a() As String
        Dim fa As System.Data.OleDb.OleDbDataAdapter
        Dim oa As System.Data.Odbc.OdbcDataAdapter
        Dim c As Integer

        c = FreeFile()

        FileOpen(c, My.Application.Info.DirectoryPath & "\" & db & ".sch", OpenMode.Input, OpenAccess.Default)

        While Not EOF(c)
            f = LineInput(c)

            a = Split(f, "=")

            If a(0) = "Columns" Then
                f = Mid(f, InStr(1, f, "=", CompareMethod.Text) + 1)

                If cnType = "oledb" Then
                    ' Each value has its single quotes doubled before it is put in, so "O'Brien"
                    ' becomes "O''Brien" inside a quoted SQL literal.
                    fa = New System.Data.OleDb.OleDbDataAdapter(Replace(Replace(Replace(f, "<cat>", Replace(cat, "'", "''")), "<schema>", Replace(schema, "'", "''")), "<table>", Replace(table, "'", "''")), OleDb)
                    fa.Fill(d)

                Else
                    oa = New System.Data.Odbc.OdbcDataAdapter(Replace(Replace(Replace(f, "<cat>", Replace(cat, "'", "''")), "<schema>", Replace(schema, "'", "''")), "<table>", Replace(table, "'", "''")), Odbc)
                    oa.Fill(d)

                End If

                Dim b(0) As Integer
                b(0) = c

                FileClose(b)
                Exit While

            End If
        End While
        FileClose(c) ' also when no line matched

        alternGetTableSchema = d

    End Function

    ''' <summary>
    ''' Strips every bracket anywhere in the string: "[My Table]" becomes "My Table".
    ''' </summary>
    Public Function unadorned(ByRef str_Renamed As String) As String

        unadorned = Replace(Replace(str_Renamed, "[", ""), "]", "")

    End Function

#End Region

#Region "text"

    ''' <summary>
    ''' Selects all of the TextBox's text.
    ''' </summary>
    Public Sub sel(ByRef txt As TextBox)

        txt.SelectionStart = 0
        txt.SelectionLength = Len(txt.Text)

    End Sub

#End Region

End Module
