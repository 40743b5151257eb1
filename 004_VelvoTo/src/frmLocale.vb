Option Compare Text

Friend Class frmLocale
    Inherits System.Windows.Forms.Form

    '-----------------------------------------------------------------------------------------------------------
    ' getMessage:
    ' One parameter: nMess (integer).
    ' Gets the message pointed by nMess and reconstructs newline and tab abbreviations.
    ' On error, shows the error and returns "Err|" followed by nMess.
    '-----------------------------------------------------------------------------------------------------------
    Public Function getMessage(ByRef nMess As Integer) As String
        On Error GoTo ErrLabel
        ' Resource strings store newline and tab as the two-character sequences \n and \t.
        getMessage = Replace(Replace(LorvoRoLoc1.LoadResString(nMess), "\n", vbCrLf), "\t", vbTab)
        Exit Function
        Resume

ErrLabel:
        MsgBox(nMess & "|" & LorvoRoLoc1.localeId & "|" & Err.Description)
        ' Callers always get a non-empty string; for example, a failure on 3901 returns
        ' "Err|3901".
        getMessage = "Err|" & nMess
        Err.Clear()
    End Function

    '-----------------------------------------------------------------------------------------------------------
    ' isLocaleParam: 
    ' Checks if a string save a LocaleId param.
    '-----------------------------------------------------------------------------------------------------------
    Public Function isLocaleParam(ByRef param As String) As Boolean

        isLocaleParam = False
        ' Spaces are stripped and case is ignored, so " /LOCALEID : 10" matches, but the marker
        ' must start the string.
        If InStr(1, Replace(param, " ", ""), "/localeid:", CompareMethod.Text) = 1 Then
            isLocaleParam = True
        End If

    End Function

    '-----------------------------------------------------------------------------------------------------------
    ' setLocaleParam: 
    ' Checks if a string save a LocaleId param, then set locale or initLocale (if function receive 
    ' another parameter).
    ' Always returns a response.
    '-----------------------------------------------------------------------------------------------------------
    Public Function setLocaleParam(ByRef param As String) As String
        Dim aParam As String

        If isLocaleParam(param) Then
            ' Takes everything after the first colon with spaces removed, so "/localeid: 10"
            ' passes "10".
            aParam = Mid(Replace(param, " ", ""), InStr(1, Replace(param, " ", ""), ":") + 1)
            setLocaleParam = LorvoRoLoc1.setLocaleId(aParam)
        Else
            ' Any other parameter, including an empty one, falls back to initLocale.
            setLocaleParam = LorvoRoLoc1.initLocale()
        End If
    End Function

    '-----------------------------------------------------------------------------------------------------------
    ' onlyLocaleParam: 
    ' Checks if a string is only a LocaleId param.
    '-----------------------------------------------------------------------------------------------------------
    Public Function onlyLocaleParam(ByRef param As String) As Boolean

        Dim locParam As String

        onlyLocaleParam = False
        If isLocaleParam(param) Then
            ' Text comparison ignores case but not spaces, so "/LocaleID:10" counts as only a
            ' locale parameter while "/localeid: 10" does not.
            locParam = "/localeid:" & Mid(Replace(param, " ", ""), InStr(1, Replace(param, " ", ""), ":") + 1)
            If locParam = param Then onlyLocaleParam = True
        End If

    End Function


End Class
