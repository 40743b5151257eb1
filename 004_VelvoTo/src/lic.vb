Option Compare Text

Module lic
    ''' <summary>
    ''' Encodes a string as its character codes, reversed, interleaved and mapped back to text,
    ''' which proLic undoes. For example, "AB" gives "365466", then "664563", then "656643", then
    ''' "AB[M]".
    ''' </summary>
    Function genLic(ByVal lic As String) As String
        ' An odd length gets a "{" in front so the digit string, three digits per character, has
        ' even length and halves exactly; proLic strips that "{" again.
        If Len(lic) Mod 2 = 1 Then lic = "{" & lic

        genLic = genChr(genShuffle(StrReverse(genAsc(lic))))
    End Function
    Private Function genChr(ByVal s As String) As String
        Dim i As Integer, c As String
        Dim li_str As String = ""

        For i = 1 To Len(s) Step 2
            ' Each pair of digits is a code from 0 to 99.
            c = Chr(CInt(Mid(s, i, 2)))
            Select Case c
                Case "-"
                    c = "[m]"
                Case "+"
                    c = "[M]"
                Case " "
                    c = "[e]"
                Case "["
                    c = "[[]"
                Case "]"
                    c = "[]]"
                Case Else
                    If Asc(c) < 32 Then
                        ' A control character becomes "-", its digit count and its code, e.g. 7
                        ' gives "-17" and 13 gives "-213"; proAsc reads the count to know how many
                        ' digits follow.
                        c = "-" & Len(CStr(Asc(c))) & Asc(c)
                    End If
            End Select

            li_str = li_str & c
        Next

        genChr = li_str
    End Function

    Private Function genShuffle(ByVal s As String) As String
        Dim i As Integer, k As Integer
        Dim li_str As String = ""
        ' The digit string has even length here, so k is exactly half.
        k = Len(s) / 2

        Dim l As String = Mid(s, 1, k)
        Dim r As String = Mid(s, k + 1, Len(s))

        For i = 1 To Len(l)
            ' Takes one digit from each half in turn, so the two halves alternate.
            li_str = li_str & Mid(l, i, 1) & Mid(r, i, 1)
        Next

        genShuffle = li_str
    End Function
    Private Function genAsc(ByVal s As String) As String
        Dim i As Integer, c As String
        Dim li_str As String = ""

        For i = 1 To Len(s)
            c = Asc(Mid(s, i, 1))
            ' A code under 100 gets a leading digit from 2 to 9 based on its position, e.g. "A" at
            ' position 1 gives "365". Codes of 100 and up keep a leading 1, so proChr can tell the
            ' two kinds apart.
            If Val(c) < 100 Then c = CStr(i Mod 8 + 2) & c

            li_str = li_str & c
        Next

        genAsc = li_str
    End Function


    ''' <summary>
    ''' Runs the inverse of each genLic step in reverse order, then drops the padding "{".
    ''' </summary>
    Function proLic(ByVal lic As String) As String
        Dim li_str As String

        li_str = proChr(proShuffle(StrReverse(proAsc(lic))))
        If Mid(li_str, 1, 1) = "{" Then li_str = Mid(li_str, 2)
        proLic = li_str
    End Function
    Private Function proAsc(ByVal s As String) As String
        Dim i, c As Integer
        Dim co As String
        Dim li_str As String = ""

        ' On any error, the digits decoded so far are returned.
        On Error GoTo ErrHasnot
        i = 1
        While i <= Len(s)
            co = Mid(s, i, 3)
            Select Case co
                Case "[m]"
                    li_str = li_str & 45
                    i = i + 2
                Case "[M]"
                    li_str = li_str & 43
                    i = i + 2
                Case "[e]"
                    li_str = li_str & 32
                    i = i + 2
                Case "[ ]"
                    li_str = li_str & 32
                    i = i + 2
                Case "[[]"
                    li_str = li_str & 91
                    i = i + 2
                Case "[]]"
                    li_str = li_str & 93
                    i = i + 2
                Case Else
                    co = Mid(s, i, 1)
                    If co = "-" Then
                        ' The digit after "-" says how many code digits follow. A single digit is
                        ' zero-padded back to a two-digit pair.
                        c = Val(Mid(s, i + 1, 1))
                        If c = 1 Then
                            li_str = li_str & "0" & Mid(s, i + 2, c)
                        Else
                            li_str = li_str & Mid(s, i + 2, c)
                        End If
                        i = i + 1 + c
                    Else
                        ' Any other character contributes its two-digit code.
                        li_str = li_str & Asc(co)
                    End If
            End Select
            i = i + 1
        End While
ErrHasnot:
        proAsc = li_str
    End Function

    Private Function proShuffle(ByVal s As String) As String
        Dim i, j As Integer
        Dim l As String = ""
        Dim r As String = ""
        Dim t As String
        j = 0
        For i = 1 To Len(s)
            ' Odd positions rebuild the first half and even positions the second, e.g. "656643"
            ' gives "664" and "563".
            If i Mod 2 = 1 Then
                l = l & Mid(s, i, 1)
            Else
                r = r & Mid(s, i, 1)
            End If
        Next
        t = l + r
        proShuffle = t
    End Function
    Private Function proChr(ByVal s As String) As String
        Dim i As Integer
        Dim u As String
        Dim li_str As String = ""

        On Error GoTo ErrHasnot
        For i = 1 To Len(s) Step 3
            u = Mid(s, i, 3)
            ' A leading digit above 1 is a position marker from genAsc, so it is replaced with 0,
            ' e.g. "365" gives "065", which is "A".
            If Val(Mid(u, 1, 1)) > 1 Then u = "0" & Mid(u, 2, 2)
            li_str = li_str & Chr(u)
        Next
ErrHasnot:
        proChr = li_str
    End Function
End Module
