' Builds the text of an SQL SELECT statement from the grids on frmVelvoTo. genSQL assembles the
' SELECT, FROM, WHERE, GROUP BY and ORDER BY clauses, and takes its column list from genAccColumns
' or genAccCube according to accordingToColumns. dg03_0 holds the output columns, with the
' expression in cell 3 and the output name in cell 4. The column list, the filters, the slicing
' condition and GROUP BY all read it. Joins come from dg04_4, filters from dg06_0, prompt values
' from dg05_0 and dg05_1, and sort columns from dg07_0. Option Compare Text makes string = and <>
' here case-insensitive, so "OLAP server" and "OLAP Server" match the same label.
Option Compare Text
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Friend Class frmVelvoTo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' corte is the slicing value, and an empty string adds no slicing condition.
    ''' accordingToColumns picks genAccColumns when True and genAccCube when False. Both ByRef
    ''' parameters are only read.
    ''' </summary>
    Private Function genSQL(ByRef corte As String, ByRef accordingToColumns As Boolean) As String
        Dim tmp As String
        Dim tmp1 As String
        Dim tmp2 As String
        Dim i, j As Integer
        Dim x As Boolean
        Dim ti1, ti2 As Integer
        Dim val1, val2 As String
        Dim printGroupBy As Boolean

        val1 = ""
        val2 = ""
        tmp2 = ""
        On Error GoTo genSQL_err
        tmp = "SELECT "
        If _chk03_0.CheckState = CheckState.Checked Then
            tmp = tmp & "DISTINCT "
        End If
        If accordingToColumns Then
            ' Both column builders log their own errors and then return Nothing. Nothing
            ' concatenates as an empty string, so genSQL carries on with an empty column list.
            tmp = tmp & vbCrLf & genAccColumns()
        Else
            tmp = tmp & vbCrLf & genAccCube()
        End If
        With dg03_0
            ' printGroupBy turns on when at least one output column is not marked with message
            ' 3104. An empty dg03_0 leaves it off, and so does one where every column is marked
            ' 3104.
            printGroupBy = False
            For i = 0 To .RowCount - 1
                If .Rows(i).Cells(6).Value.ToString <> locale.getMessage(3104) Then 'If not  nagrupado
                    printGroupBy = True
                End If
            Next i
        End With

        tmp = tmp & vbCrLf & "FROM "
        With dg02_1
            x = False
            ' Tables are separated by commas, so FROM is a cartesian product limited only by the
            ' join conditions. A row with a value in cell 1 is written as two miscAcc.getTable
            ' parts joined by a dot. Otherwise cell 2 is written as it stands. The alias in cell 3
            ' is left out when lblDatabase shows OLAP server.
            For i = 0 To .RowCount - 1 'Cartesian IF
                If x Then
                    tmp = tmp & ", "
                End If
                x = True
                If .Rows(i).Cells(1).Value <> "" Then
                    tmp = tmp & vbCrLf & " " & miscAcc.getTable(.Rows(i).Cells(1).Value.ToString) & "." & miscAcc.getTable(.Rows(i).Cells(2).Value.ToString)
                    If lblDatabase.Text <> "OLAP server" Then
                        tmp = tmp & " " & .Rows(i).Cells(3).Value.ToString
                    End If
                Else
                    tmp = tmp & vbCrLf & " " & .Rows(i).Cells(2).Value.ToString
                    If lblDatabase.Text <> "OLAP server" Then
                        tmp = tmp & " " & .Rows(i).Cells(3).Value.ToString
                    End If
                End If
            Next i
        End With
        '' join conditions

        Dim hw, x2 As Boolean
        ' hw records that WHERE has been written, and x2 that a parenthesised group is open. Every
        ' branch that sets hw also sets x2. With one join, two filters and a slicing value the
        ' clause reads WHERE ( join ) AND ( f1 AND f2 ) AND ( slice ), with a single closing ')'
        ' at the end.
        hw = False
        With dg04_4
            x = False
            x2 = False
            For i = 0 To .RowCount - 1
                If Not hw Then
                    tmp = tmp & vbCrLf & " WHERE ("
                    x2 = True
                End If
                hw = True
                If x Then
                    tmp = tmp & " AND "
                End If
                x = True
                ' Each join row equates the fields from cells 1 and 3, both passed through
                ' miscAcc.getField, and rows are chained with AND.
                tmp = tmp & vbCrLf & " " & miscAcc.getField(.Rows(i).Cells(1).Value.ToString) & " = " & miscAcc.getField(.Rows(i).Cells(3).Value.ToString)
            Next i
        End With

        '' where conditions
        With dg06_0
            x = False
            ' x is True from the second filter row on. At the first row it is still False, which
            ' tells the branch below to close the join group.
            For i = 0 To .RowCount - 1
                If i > 0 Then
                    x = True
                End If
                If Not hw Then
                    tmp = tmp & vbCrLf & " WHERE ("
                    x2 = True
                Else
                    ' The first filter after join conditions closes their group and opens its
                    ' own, so that an OR between filters does not reach the joins. The last group
                    ' is closed only once, after the slicing condition.
                    If Not x Then
                        tmp = tmp & vbCrLf & ") AND ("
                        x2 = True
                    Else
                        ' The connector before a filter comes from cell 6 of the previous row:
                        ' message 3034 gives AND, anything else gives OR. Cell 6 of the last row
                        ' is never read.
                        If .Rows(i - 1).Cells(6).Value.ToString = locale.getMessage(3034) Then 'And
                            tmp = tmp & " AND "
                        Else
                            tmp = tmp & " OR "
                        End If
                    End If
                    x = True
                End If
                hw = True
                tmp = tmp & vbCrLf & " "

                ' Cell 0 writes an opening '(' before the filter and cell 7 a closing ')' after
                ' it. This lets the user group filters, for example to keep an OR inside a pair.
                If .Rows(i).Cells(0).Value = True Then
                    tmp = tmp & "("
                End If

                'Expression begin*************************************************************
                If InStr(1, .Rows(i).Cells(4).Value.ToString, "<<", CompareMethod.Text) > 0 And InStr(1, .Rows(i).Cells(4).Value.ToString, ">>", CompareMethod.Text) > 0 Then

                    ' A value holding both << and >> names a prompt between them, and only the
                    ' first <<name>> is replaced. For "x<<P>>y", ti1 = 2 and ti2 = 5, so the name
                    ' is Mid(text, 4, 1) = "P" and the result is "x" & value & "y".
                    ti1 = InStr(1, .Rows(i).Cells(4).Value.ToString, "<<", CompareMethod.Text)
                    ti2 = InStr(1, .Rows(i).Cells(4).Value.ToString, ">>", CompareMethod.Text)
                    val1 = .Rows(i).Cells(4).Value.ToString ' a prompt that is not defined stays as written

                    For j = 0 To dg05_0.RowCount - 1
                        If dg05_0.Rows(j).Cells(0).Value.ToString = Mid(.Rows(i).Cells(4).Value.ToString, ti1 + 2, ti2 - (ti1 + 2)) Then
                            ' The prompt's type in dg05_0 cell 2 decides quoting. The value comes
                            ' from dg05_1 row j, so the two grids must list prompts in the same
                            ' order. The quoting flag is read from row 0 of dg05_1 for every
                            ' prompt. A string with the flag at 1 is wrapped in quotes with
                            ' embedded quotes doubled, so O'K becomes 'O''K'. A date is quoted
                            ' without doubling, and other types are written as entered.
                            Select Case dg05_0.Rows(j).Cells(2).Value.ToString
                                Case locale.getMessage(3009) 'String
                                    If dg05_1.Rows(0).Cells(1).Value.ToString = 1 Then
                                        val1 = "'" & Replace(dg05_1.Rows(j).Cells(0).Value.ToString, "'", "''") & "'"
                                    Else
                                        val1 = Replace(dg05_1.Rows(j).Cells(0).Value.ToString, "'", "''")
                                    End If
                                Case locale.getMessage(3010) 'Date
                                    If dg05_1.Rows(0).Cells(1).Value.ToString = 1 Then
                                        val1 = "'" & dg05_1.Rows(j).Cells(0).Value.ToString & "'"
                                    Else
                                        val1 = dg05_1.Rows(j).Cells(0).Value.ToString
                                    End If
                                Case Else 'Numeric
                                    val1 = dg05_1.Rows(j).Cells(0).Value.ToString
                            End Select
                            val1 = Mid(.Rows(i).Cells(4).Value.ToString, 1, ti1 - 1) & val1 & Mid(.Rows(i).Cells(4).Value.ToString, ti2 + 2)
                            Exit For
                        End If
                    Next j
                    'ANSI SQL Issue
                ElseIf InStr(1, .Rows(i).Cells(4).Value.ToString, "{{", CompareMethod.Text) > 0 And InStr(1, .Rows(i).Cells(4).Value.ToString, "}}", CompareMethod.Text) > 0 Then
                    ' The {{ and }} markers are removed and their contents kept. For
                    ' "a{{b}}c{{d}}e" the loop adds "a" and "b", leaving "c{{d}}e", then adds "c"
                    ' and "d", and the remaining "e" ends as "abcde". A {{ with no }} after it
                    ' leaves ti2 at 0, and Mid gets a negative length, which raises and goes to
                    ' genSQL_err.
                    tmp1 = .Rows(i).Cells(4).Value.ToString
                    val1 = ""
                    ti1 = InStr(1, tmp1, "{{", CompareMethod.Text)
                    While ti1 > 0
                        val1 = val1 & Mid(tmp1, 1, ti1 - 1)
                        ti2 = InStr(ti1, tmp1, "}}", CompareMethod.Text)
                        val1 = val1 & Mid(tmp1, ti1 + 2, ti2 - (ti1 + 2))

                        tmp1 = Mid(tmp1, ti2 + 2)
                        ti1 = InStr(1, tmp1, "{{", CompareMethod.Text)
                    End While
                    val1 = val1 & tmp1
                Else
                    val1 = .Rows(i).Cells(4).Value.ToString
                End If
                'Expression end*************************************************************

                'Expression begin*************************************************************
                If InStr(1, .Rows(i).Cells(5).Value, "<<", CompareMethod.Text) > 0 And InStr(1, .Rows(i).Cells(5).Value, ">>", CompareMethod.Text) > 0 Then

                    ' Cell 5 gets the same prompt and marker handling as cell 4. Its result, val2,
                    ' is used only as the upper bound of BETWEEN.
                    ti1 = InStr(1, .Rows(i).Cells(5).Value.ToString, "<<", CompareMethod.Text)
                    ti2 = InStr(1, .Rows(i).Cells(5).Value.ToString, ">>", CompareMethod.Text)
                    val2 = .Rows(i).Cells(5).Value.ToString

                    For j = 0 To dg05_0.RowCount - 1
                        If dg05_0.Rows(j).Cells(0).Value.ToString = Mid(.Rows(i).Cells(5).Value.ToString, ti1 + 2, ti2 - (ti1 + 2)) Then
                            Select Case dg05_0.Rows(j).Cells(2).Value.ToString
                                Case locale.getMessage(3009) 'String
                                    If dg05_1.Rows(0).Cells(1).Value.ToString = 1 Then
                                        val2 = "'" & Replace(dg05_1.Rows(j).Cells(0).Value.ToString, "'", "''") & "'"
                                    Else
                                        val2 = Replace(dg05_1.Rows(j).Cells(0).Value.ToString, "'", "''")
                                    End If
                                Case locale.getMessage(3010) 'Date
                                    If dg05_1.Rows(0).Cells(1).Value.ToString = 1 Then
                                        val2 = "'" & dg05_1.Rows(j).Cells(0).Value.ToString & "'"
                                    Else
                                        val2 = dg05_1.Rows(j).Cells(0).Value.ToString
                                    End If
                                Case Else 'Numeric
                                    val2 = dg05_1.Rows(j).Cells(0).Value.ToString
                            End Select
                            val2 = Mid(.Rows(i).Cells(5).Value.ToString, 1, ti1 - 1) & val2 & Mid(.Rows(i).Cells(5).Value.ToString, ti2 + 2)
                            Exit For
                        End If
                    Next j
                ElseIf InStr(1, .Rows(i).Cells(5).Value, "{{", CompareMethod.Text) > 0 And InStr(1, .Rows(i).Cells(5).Value, "}}", CompareMethod.Text) > 0 Then
                    tmp1 = .Rows(i).Cells(5).Value.ToString
                    val2 = ""
                    ti1 = InStr(1, tmp1, "{{", CompareMethod.Text)
                    While ti1 > 0
                        val2 = val2 & Mid(tmp1, 1, ti1 - 1)
                        ti2 = InStr(ti1, tmp1, "}}", CompareMethod.Text)
                        val2 = val2 & Mid(tmp1, ti1 + 2, ti2 - (ti1 + 2))

                        tmp1 = Mid(tmp1, ti2 + 2)
                        ti1 = InStr(1, tmp1, "{{", CompareMethod.Text)
                    End While
                    val2 = val2 & tmp1
                Else
                    val2 = .Rows(i).Cells(5).Value
                End If
                'Expression end*************************************************************

                For j = 0 To dg03_0.RowCount - 1
                    ' The filter's column is found by matching its name in cell 2 against the
                    ' output names in dg03_0 cell 4. The expression from cell 3 is written, and
                    ' with no Exit For the last matching row wins.
                    If .Rows(i).Cells(2).Value.ToString = dg03_0.Rows(j).Cells(4).Value.ToString Then
                        tmp2 = dg03_0.Rows(j).Cells(3).Value.ToString
                    End If
                Next j

                ' Cell 1 holds the negation flag as text, and Option Strict Off converts it to
                ' Boolean. Text other than True or False raises and goes to genSQL_err. Plain
                ' comparisons get a leading NOT, while LIKE, IN, BETWEEN and NULL use their own
                ' NOT forms.
                If .Rows(i).Cells(1).Value.ToString Then
                    Select Case .Rows(i).Cells(3).Value.ToString
                        Case locale.getMessage(3201) 'Equal to
                            tmp = tmp & "NOT " & tmp2 & " = " & val1
                        Case locale.getMessage(3202) 'Different
                            tmp = tmp & "NOT " & tmp2 & " <> " & val1
                        Case locale.getMessage(3203) 'Greater Than
                            tmp = tmp & "NOT " & tmp2 & " > " & val1
                        Case locale.getMessage(3204) ' Less than
                            tmp = tmp & "NOT " & tmp2 & " < " & val1
                        Case locale.getMessage(3205) ' Greater than or equal to
                            tmp = tmp & "NOT " & tmp2 & " >= " & val1
                        Case locale.getMessage(3206) 'Less than or equal to
                            tmp = tmp & "NOT " & tmp2 & " <= " & val1
                        Case locale.getMessage(3207) 'Contains anything like
                            tmp = tmp & tmp2 & " NOT LIKE " & val1
                        Case locale.getMessage(3208) ' In
                            ' For IN, val1 is the bare list of values, such as 1, 2, 3, and the
                            ' parentheses are added here.
                            tmp = tmp & tmp2 & " NOT IN (" & val1 & ")"
                        Case locale.getMessage(3209) ' Interval
                            tmp = tmp & tmp2 & " NOT BETWEEN " & val1 & " AND " & val2
                        ' Message 3210 is the NULL test and uses neither value.
                        Case locale.getMessage(3210)
                            tmp = tmp & tmp2 & " IS NOT NULL"
                    End Select
                Else
                    ' An operator text matching none of messages 3201 to 3210 appends no
                    ' comparison at all.
                    Select Case .Rows(i).Cells(3).Value.ToString
                        Case locale.getMessage(3201) 'Equal to
                            tmp = tmp & tmp2 & " = " & val1
                        Case locale.getMessage(3202) 'Different
                            tmp = tmp & tmp2 & " <> " & val1
                        Case locale.getMessage(3203) 'Greater than
                            tmp = tmp & tmp2 & " > " & val1
                        Case locale.getMessage(3204) 'Less than
                            tmp = tmp & tmp2 & " < " & val1
                        Case locale.getMessage(3205) 'Greater than or equal to
                            tmp = tmp & tmp2 & " >= " & val1
                        Case locale.getMessage(3206) 'Less than or equal to
                            tmp = tmp & tmp2 & " <= " & val1
                        Case locale.getMessage(3207) 'Contains anything like
                            tmp = tmp & tmp2 & " LIKE " & val1 & ""
                        Case locale.getMessage(3208) 'In
                            tmp = tmp & tmp2 & " IN (" & val1 & ")"
                        Case locale.getMessage(3209) 'Interval
                            tmp = tmp & tmp2 & " BETWEEN " & val1 & " AND " & val2
                        Case locale.getMessage(3210)
                            tmp = tmp & tmp2 & " IS NULL"
                    End Select
                End If

                If .Rows(i).Cells(7).Value = True Then
                    tmp = tmp & ")"
                Else
                    tmp = tmp & " "
                End If
            Next i
        End With

        ' The slicing value is compared with the column whose name equals _lbl12Loc_1.Text. Its
        ' expression from cell 3 is written, as for the conditions, since the name in cell 4 is an
        ' alias that the WHERE clause cannot use. Quotes in the value are doubled.
        If corte <> "" Then            ''corte de informaci¢n 5
            ' When a WHERE exists, the open group is closed and the slicing condition gets its own
            ' group, so an OR among the filters cannot reach it.
            If hw Then
                tmp = tmp & vbCrLf
                If x2 Then
                    tmp = tmp & ") AND ("
                Else
                    tmp = tmp & vbCrLf & "AND "
                    x2 = True
                End If
            Else
                tmp = tmp & vbCrLf & " WHERE ("
                x2 = True
            End If
            With dg03_0
                For i = 0 To .RowCount - 1
                    ' Only the first column whose output name equals the label is used.
                    If .Rows(i).Cells(4).Value.ToString = _lbl12Loc_1.Text Then
                        tmp = tmp & .Rows(i).Cells(3).Value.ToString & " = '" & Replace(corte, "'", "''") & "'"
                        Exit For
                    End If
                Next i
            End With
        End If

        ' This single ')' closes whichever group was opened last. Earlier groups were already
        ' closed by their ') AND (' separators.
        If x2 Then
            tmp = tmp & ")"
        End If
        'It is not working if in the SQL is present View expression
        '    ''group by
        If printGroupBy Then
            tmp = tmp & vbCrLf & "GROUP BY "
            With dg03_0
                x = False
                For i = 0 To .RowCount - 1
                    ' GROUP BY lists the expression of every row marked with message 3104 in cell
                    ' 6. Rows with an empty cell 1 are skipped.
                    If .Rows(i).Cells(6).Value.ToString = locale.getMessage(3104) And dg03_0.Rows(i).Cells(1).Value.ToString <> "" Then
                        'Nagrupado
                        If x Then
                            tmp = tmp & ", "
                        End If
                        x = True
                        ' Grouped columns go through miscAcc.getField here, unlike the filters and
                        ' the slicing condition, which write cell 3 as it stands.
                        tmp = tmp & vbCrLf & " " & miscAcc.getField(dg03_0.Rows(i).Cells(3).Value.ToString)
                    End If
                Next i
            End With
        End If

        ''Order by
        With dg07_0
            ' Rows of dg07_0 are listed in grid order. No ASC or DESC is written, so the
            ' database's default ascending order applies.
            If .RowCount > 0 Then
                tmp = tmp & vbCrLf & "ORDER BY "
                x = False
                For i = 0 To .RowCount - 1
                    If x Then
                        tmp = tmp & ", "
                    End If
                    x = True
                    tmp = tmp & vbCrLf & " " & miscAcc.getField(.Rows(i).Cells(3).Value.ToString)
                Next i
            End If
        End With
        genSQL = tmp
        Exit Function
        Resume
genSQL_err:
        ' On error the partial statement is logged and the function returns Nothing, since genSQL
        ' is assigned only on success.
        misc.writeLog("genSQL: " & Err.Description & " (" & tmp & ")", False)
        VB.Err.Clear()
        Exit Function

    End Function

    ''' <summary>
    ''' Builds the plain column list, one dg03_0 row per line with commas between them, each from
    ''' paintField(i). It adds an alias where the output name differs from the field name.
    ''' </summary>
    Private Function genAccColumns() As String
        On Error GoTo genAccColumns_err
        Dim tmp As String
        Dim i As Integer

        tmp = ""

        With dg03_0
            Dim x As Boolean
            x = False
            For i = 0 To .RowCount - 1
                If x Then
                    tmp = tmp & ", "
                End If
                tmp = tmp & vbCrLf & " "
                x = True        'First rows printed ok
                tmp = tmp & paintField(i)
                ' The text after the first dot of cell 3 is compared with cell 4. "T.price" with
                ' "price" needs no alias, while "T.price" with "cost" gives AS cost. Without a dot
                ' InStr returns 0, so the whole expression is compared. Case alone adds no alias,
                ' and OLAP Server gets none at all.
                If Mid(.Rows(i).Cells(3).Value.ToString, InStr(1, .Rows(i).Cells(3).Value.ToString, ".", CompareMethod.Text) + 1) <> .Rows(i).Cells(4).Value.ToString And lblDatabase.Text <> "OLAP Server" Then
                    tmp = tmp & " AS " & .Rows(i).Cells(4).Value.ToString
                End If
            Next i
        End With

        genAccColumns = tmp
        Exit Function
        Resume
genAccColumns_err:
        ' On error the partial list is logged and Nothing is returned, which genSQL concatenates
        ' as an empty string.
        misc.writeLog("genAccColumns: " & Err.Description & " (" & tmp & ")", False)
        VB.Err.Clear()
        Exit Function
    End Function

    ''' <summary>
    ''' Builds the column list for a cube query from dg10_1 members, their dg10_2 properties and the
    ''' dg09_0 measures. Each item goes through paintField1, with items separated by a comma and a
    ''' line break.
    ''' </summary>
    Private Function genAccCube() As String
        On Error GoTo genAccCube_err
        Dim tmp As String
        Dim i, k As Integer
        Dim printDistinct, unprintedDProperties As Boolean
        tmp = ""

        Dim x As Boolean
        x = False

        With dg10_1
            For i = 0 To .RowCount - 1
                ' A "D" row sets the distinct mode for the member rows that follow it, until the
                ' next "D" row. Val reads an empty cell 3, which genCube accepts, as 0.
                If .Rows(i).Cells(0).Value.ToString = "D" Then
                    'distinct brought
                    printDistinct = IIf(Val(.Rows(i).Cells(3).Value.ToString) = 1, True, False)

                    ' In distinct mode unprintedDProperties starts False, so the first member
                    ' after a "D" row with 1 writes its own field and sets it True. Later members
                    ' then skip their field until the next "D" row. In non-distinct mode, and
                    ' before any "D" row, every member writes its field.
                    unprintedDProperties = Not printDistinct
                End If
                'If not property of member brought
                If Not .Rows(i).Cells(0).Value.ToString = "D" And (.Rows(i).Cells(5).Value.ToString <> locale.getMessage(3036)) Then
                    ' Members whose cell 5 equals message 3036 are skipped together with their
                    ' properties. sortType 1 or 2 first adds the field from sortField(i), and any
                    ' other value adds nothing here.
                    Select Case sortType(i)
                        '                This function returns the field on wich should be sorted given the
                        '                cellActive, it returns also the type of sort
                        '                1 lowest level
                        '                2 highest level
                        '                3 free sort
                        Case 1 'lowest level
                            If x = True Then
                                tmp = tmp & "," & vbCrLf
                            End If
                            tmp = tmp & " " & paintField1(sortField(i))
                            x = True
                        Case 2 'highest level'
                            If x = True Then
                                tmp = tmp & "," & vbCrLf
                            End If
                            tmp = tmp & " " & paintField1(sortField(i))
                            x = True
                    End Select
                    'If distinct then just print the member's field brought, if not distinct...
                    '                print also unprinted distinct properties
                    If (printDistinct And Not unprintedDProperties) Or Not printDistinct Then
                        If x = True Then
                            tmp = tmp & "," & vbCrLf
                        End If
                        tmp = tmp & " " & paintField1(.Rows(i).Cells(3).Value.ToString)
                        x = True
                        unprintedDProperties = True
                    End If
                    'print properties
                    For k = 0 To dg10_2.RowCount - 1
                        ' Properties are matched to the member by comparing dg10_2 cells 0 and 1
                        ' with cells 1 and 2 of the member row. They are written even when the
                        ' member's own field was skipped.
                        If dg10_2.Rows(k).Cells(0).Value.ToString = .Rows(i).Cells(1).Value.ToString And dg10_2.Rows(k).Cells(1).Value.ToString = .Rows(i).Cells(2).Value.ToString Then
                            If x = True Then
                                tmp = tmp & "," & vbCrLf
                            End If
                            tmp = tmp & " " & paintField1(dg10_2.Rows(k).Cells(3).Value.ToString)
                            x = True
                        End If
                    Next k
                End If
            Next i
        End With

        'measures
        With dg09_0
            ' Measures come last, one per dg09_0 row, taken from cell 1.
            For i = 0 To .RowCount - 1
                If x = True Then
                    tmp = tmp & "," & vbCrLf
                End If
                tmp = tmp & " " & paintField1(.Rows(i).Cells(1).Value.ToString)
                x = True
            Next i
        End With

        genAccCube = tmp
        Exit Function
        Resume
genAccCube_err:
        ' On error the partial list is logged and Nothing is returned, which genSQL concatenates
        ' as an empty string.
        misc.writeLog("genAccCube: " & Err.Description & " (" & tmp & ")", False)
        VB.Err.Clear()
        Exit Function
    End Function
End Class
