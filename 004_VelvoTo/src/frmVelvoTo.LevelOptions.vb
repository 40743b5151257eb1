' Builds the text fragments of a level definition from two grids: dg10_1 has one row per level,
' and dg10_2 has property rows keyed by columns 0 and 1. The fragments are OPTIONS clauses, HIDDEN
' and HIDE_MEMBER_IF, ROOT_MEMBER_IF and PROPERTY lists. optionLevel calls options to add the
' UNIQUE-style flags to a sort keyword. sortType and sortField decide which sort applies using the
' same rule: the level's own column 5, or else the first flagged property. Option Compare Text
' makes every string "=" and "<>" here case-insensitive.
Option Compare Text
Partial Friend Class frmVelvoTo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies columns 2–7 of every dg10_2 row matching d and l into f's grid. Each new row is sized
    ''' to that grid's column count, so the grid needs at least six columns.
    ''' </summary>
    Private Sub addLvlProperties(ByRef d As String, ByRef l As String, ByRef f As frmAddLevel)
        Dim i As Integer
        Dim row() As String
        With dg10_2
            For i = 0 To .RowCount - 1
                If .Rows(i).Cells(0).Value.ToString = d And _
                    .Rows(i).Cells(1).Value.ToString = l Then
                    ReDim row(f.DataGridView1.ColumnCount - 1)
                    row(0) = .Rows(i).Cells(2).Value.ToString
                    row(1) = .Rows(i).Cells(3).Value.ToString
                    row(2) = .Rows(i).Cells(4).Value.ToString
                    row(3) = .Rows(i).Cells(5).Value.ToString
                    row(4) = .Rows(i).Cells(6).Value.ToString
                    row(5) = .Rows(i).Cells(7).Value.ToString
                    f.DataGridView1.Rows.Add(row)
                End If
            Next i
        End With
    End Sub

    ''' <summary>
    ''' Column 5 chooses the sort: "1" gives SORTBYNAME, "2" gives SORTBYKEY, and anything else
    ''' means sort by property. With the flag string "1000", case "1" yields " OPTIONS(SORTBYNAME,
    ''' UNIQUE)".
    ''' </summary>
    Private Function optionLevel(ByRef r As Integer, ByRef d As String, ByRef l As String) As String
        'returns option alternative for level
        Dim i As Integer
        optionLevel = ""
        With dg10_1
            Select Case .Rows(r).Cells(5).Value
                Case "1" 'SORTBYNAME
                    optionLevel = " OPTIONS(SORTBYNAME" & options(r, 2) & ")"
                Case "2" 'SORTBYKEY
                    optionLevel = " OPTIONS(SORTBYKEY" & options(r, 2) & ")"
                Case Else 'SORTBY PROPIEDAD
                    With dg10_2
                        ' Only the first matching property whose column 4 is not "0" becomes the
                        ' sort property.
                        For i = 0 To .RowCount - 1
                            If .Rows(i).Cells(0).Value.ToString = d And _
                                .Rows(i).Cells(1).Value.ToString = l And _
                                .Rows(i).Cells(4).Value.ToString <> "0" Then
                                optionLevel = " OPTIONS(SORTBYPROPERTY [" & .Rows(i).Cells(2).Value.ToString & "]" & options(r, 2) & ")"
                                Exit For
                            End If
                        Next i
                    End With
                    ' If no property is flagged, the sort keyword is dropped and only the bare
                    ' flag options remain, or nothing at all.
                    If Len(optionLevel) = 0 Then
                        optionLevel = IIf(options(r, 1) = "", "", " " & options(r, 1))
                    End If
            End Select
        End With
    End Function

    ''' <summary>
    ''' Column 9 holds four "0"/"1" flags, one for each keyword in order. Any other length yields
    ''' "". x records whether a keyword was already written, so the ", " separators go only between
    ''' keywords. With "0101", tip 1 gives "OPTIONS(UNIQUE_NAME, NOTRELATEDTOFACTTABLE)" and tip 2
    ''' gives ", UNIQUE_NAME, NOTRELATEDTOFACTTABLE". Tip 2 is for appending inside an OPTIONS( that
    ''' optionLevel has already opened.
    ''' </summary>
    Private Function options(ByRef r As Integer, ByRef tip As Integer) As String
        'tip 1 = enters with OPTIONS
        'tip 2 = enters with ,
        Dim x As Boolean
        Dim d As String
        d = dg10_1.Rows(r).Cells(9).Value
        options = ""
        If Len(d) = 4 Then
            x = False
            If Mid(d, 1, 1) = "1" Then
                If Not x Then
                    If tip = 1 Then
                        options = "OPTIONS("
                    Else
                        options = ", "
                    End If
                End If
                x = True
                options = options & "UNIQUE"
            End If
            If Mid(d, 2, 1) = "1" Then
                If Not x Then
                    If tip = 1 Then
                        options = "OPTIONS("
                    Else
                        options = ", "
                    End If
                Else : options = options & ", "
                End If
                x = True
                options = options & "UNIQUE_NAME"
            End If
            If Mid(d, 3, 1) = "1" Then
                If Not x Then
                    If tip = 1 Then
                        options = "OPTIONS("
                    Else
                        options = ", "
                    End If
                Else : options = options & ", "
                End If
                x = True
                options = options & "UNIQUE_KEY"
            End If
            If Mid(d, 4, 1) = "1" Then
                If Not x Then
                    If tip = 1 Then
                        options = "OPTIONS("
                    Else
                        options = ", "
                    End If
                Else : options = options & ", "
                End If
                x = True
                options = options & "NOTRELATEDTOFACTTABLE"
            End If
            ' Only the tip 1 form opened a parenthesis, so only it is closed here.
            If x And tip = 1 Then
                options = options & ")"
            End If
        End If
    End Function

    ''' <summary>
    ''' Column 7 equal to "-1" marks the level hidden. The first character of column 8 (1–4) then
    ''' picks the HIDE_MEMBER_IF rule.
    ''' </summary>
    Private Function hiddenlevel(ByRef r As Integer) As String
        Dim h As String
        With dg10_1.Rows(r)
            h = ""
            Try
                If .Cells(7).Value.ToString = "-1" Then
                    h = " HIDDEN"
                    Select Case Mid(.Cells(8).Value.ToString, 1, 1)
                        Case 1
                            h = h & " HIDE_MEMBER_IF ONLY_CHILD_AND_BLANK_NAME"
                        Case 2
                            h = h & " HIDE_MEMBER_IF ONLY_CHILD_AND_PARENT_NAME "
                        Case 3
                            h = h & " HIDE_MEMBER_IF BLANK_NAME"
                        Case 4
                            h = h & " HIDE_MEMBER_IF PARENT_NAME"
                    End Select
                End If
            Catch
            End Try
        End With
        Return h
    End Function

    Private Function rootLevel(ByRef r As Integer) As String
        Dim h As String
        h = ""
        ' Val turns a non-numeric cell into 0, which matches no case and yields "".
        Select Case Val(dg10_1.Rows(r).Cells(10).Value.ToString)
            Case 1
                h = " ROOT_MEMBER_IF ROOT_IF_PARENT_IS_BLANK"
            Case 2
                h = " ROOT_MEMBER_IF ROOT_IF_PARENT_IS_MISSING"
            Case 3
                h = " ROOT_MEMBER_IF ROOT_IF_PARENT_IS_SELF"
            Case 4
                h = " ROOT_MEMBER_IF ROOT_IF_PARENT_IS_BLANK_OR_SELF_OR_MISSING"
        End Select
        Return h
    End Function

    ''' <summary>
    ''' Each matching property adds a line that starts with a comma, so the result can be appended
    ''' directly after the level's own clause. For example, a row (…, "Color", …, "Default", "0",
    ''' "") adds ",\r\n     PROPERTY [Color]". TYPE is skipped for "Default" in any letter case.
    ''' </summary>
    Private Function levelProperties(ByRef d As String, ByRef l As String) As String
        Dim i As Integer
        Dim lp As String
        lp = ""

        With dg10_2
            For i = 0 To .RowCount - 1
                If .Rows(i).Cells(0).Value.ToString = d And _
                    .Rows(i).Cells(1).Value.ToString = l Then
                    lp = lp & "," & vbCrLf & "     PROPERTY [" & .Rows(i).Cells(2).Value.ToString & "]"
                    If .Rows(i).Cells(5).Value.ToString <> "Default" Then
                        lp = lp & " TYPE " & .Rows(i).Cells(5).Value.ToString
                    End If
                    If .Rows(i).Cells(6).Value.ToString <> "0" Then
                        lp = lp & " HIDDEN"
                    End If
                    If .Rows(i).Cells(7).Value.ToString <> "" Then
                        lp = lp & " CAPTION """ & .Rows(i).Cells(7).Value.ToString & """"
                    End If
                End If
            Next i
        End With
        Return lp
    End Function

    ''' <summary>
    ''' Returns the explicit sort code from column 5 when it is not "0". Otherwise it returns 3 if a
    ''' property of this level (matched on columns 1 and 2) has a true column 4, and 0 if none does.
    ''' </summary>
    Private Function sortType(ByRef r As Integer) As Integer
        Dim i As Integer
        sortType = 0
        ' Any error jumps to L0 and returns the value held so far, 0.
        On Error GoTo L0
        With dg10_1.Rows(r)
            If .Cells(5).Value.ToString <> "0" Then
                Return CInt(.Cells(5).Value.ToString)
            End If
            For i = 0 To dg10_2.RowCount - 1
                If dg10_2.Rows(i).Cells(0).Value.ToString = .Cells(1).Value.ToString And _
                    dg10_2.Rows(i).Cells(1).Value.ToString = .Cells(2).Value.ToString And _
                    CBool(dg10_2.Rows(i).Cells(4).Value.ToString) Then
                    Return 3
                End If
            Next
        End With
L0:
    End Function

    ''' <summary>
    ''' Follows the same decision as sortType, but returns the field name. That is column 6 for an
    ''' explicit sort, or column 3 of the first flagged property, and "" if nothing matches. There
    ''' is no error handler here, so exceptions reach the caller.
    ''' </summary>
    Private Function sortField(ByRef r As Integer) As String

        Dim i As Integer
        sortField = ""
        With dg10_1.Rows(r)
            If .Cells(5).Value.ToString <> "0" Then
                Return .Cells(6).Value.ToString
            End If
            For i = 0 To dg10_2.RowCount - 1
                If dg10_2.Rows(i).Cells(0).Value.ToString = .Cells(1).Value.ToString And _
                    dg10_2.Rows(i).Cells(1).Value.ToString = .Cells(2).Value.ToString And _
                    CBool(dg10_2.Rows(i).Cells(4).Value.ToString) Then
                    Return dg10_2.Rows(i).Cells(3).Value.ToString
                End If
            Next i
        End With
    End Function

    ''' <summary>
    ''' Any tab change is undone by resetting the index to g_currTab. The reset makes the index
    ''' equal again, so this handler does not keep firing.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        TabControl1.SelectedIndex = g_currTab
    End Sub

End Class
