' Stand-in for the LorvoRoLoc ActiveX locale control (LorvoRoLocLib.LorvoRoLoc), which is not to be
' had here: the string tables are the files locale/<locale id>.txt beside the program, "id, text" a line.
Imports System.Globalization
Imports System.IO

<System.Runtime.InteropServices.ProgId("LorvoRoLocLib.LorvoRoLoc")>
Public Class LorvoRoLoc
    Implements LorvoRoLocLib._LorvoRoLoc

    ''' <summary>The locale taken when there is no table for the one asked: English.</summary>
    Private Const defaultId As String = "0409"
    Private Shared ReadOnly tables As New Dictionary(Of String, Dictionary(Of Integer, String))
    Private texts As Dictionary(Of Integer, String)
    Private cur As String = ""
    Private asked As String = ""

    ''' <summary>The locale in force, as four hexadecimal digits ("0c0a"), or "XX0a" for a language.</summary>
    Public ReadOnly Property localeId As String Implements LorvoRoLocLib._LorvoRoLoc.localeId
        Get
            Return cur
        End Get
    End Property

    ''' <summary>The language of the locale in force, in the form openDefinition writes: "XX0a".</summary>
    Public ReadOnly Property languageId As String Implements LorvoRoLocLib._LorvoRoLoc.languageId
        Get
            Return "XX" & Right(cur, 2)
        End Get
    End Property

    Public ReadOnly Property languageName As String Implements LorvoRoLocLib._LorvoRoLoc.languageName
        Get
            Return CultureInfo.GetCultureInfo(Convert.ToInt32(Right(cur, 2), 16)).NativeName
        End Get
    End Property

    ''' <summary>The command-line argument that picks the locale in force.</summary>
    Public ReadOnly Property localeParam As String Implements LorvoRoLocLib._LorvoRoLoc.localeParam
        Get
            Return "/localeid:" & cur
        End Get
    End Property

    Public ReadOnly Property localeIdAsked As String Implements LorvoRoLocLib._LorvoRoLoc.localeIdAsked
        Get
            Return asked
        End Get
    End Property

    ''' <summary>Raises error 326 when the current table has no text for id.</summary>
    Public Function LoadResString(ByRef id As Integer) As String Implements LorvoRoLocLib._LorvoRoLoc.LoadResString
        If texts Is Nothing OrElse Not texts.ContainsKey(id) Then
            Err.Raise(326, "LorvoRoLoc", "Resource with identifier '" & id & "' not found")
        End If
        Return texts(id)
    End Function

    Public Function LoadResData(ByRef id As Integer, ByRef format As Integer) As Object Implements LorvoRoLocLib._LorvoRoLoc.LoadResData
        Throw New NotSupportedException("LoadResData")
    End Function

    Public Function LoadResPicture(ByRef id As Integer, ByRef format As Integer) As Object Implements LorvoRoLocLib._LorvoRoLoc.LoadResPicture
        Throw New NotSupportedException("LoadResPicture")
    End Function

    ''' <summary>
    ''' Takes a decimal locale id ("3082"), the hexadecimal form localeId gives ("0c0a") or a language
    ''' ("XX0a"). The table is locale/&lt;id&gt;.txt, else that of its language, locale/XX&lt;language&gt;.txt;
    ''' with neither, the default locale. Returns the locale in force.
    ''' </summary>
    Public Function setLocaleId(ByRef pLocaleId As String) As String Implements LorvoRoLocLib._LorvoRoLoc.setLocaleId
        Dim n As Integer
        Dim s As String = LCase(Trim(pLocaleId))
        ' An empty id changes nothing.
        If s = "" Then Return cur
        asked = pLocaleId
        If s.StartsWith("xx") Then
            s = "XX" & Right(s, 2)
        ElseIf s.StartsWith("0") OrElse Not Integer.TryParse(s, n) Then
            If Not Integer.TryParse(s, NumberStyles.HexNumber, CultureInfo.InvariantCulture, n) Then n = 0
            s = LCase(Hex(n)).PadLeft(4, "0"c)
        Else
            s = LCase(Hex(n)).PadLeft(4, "0"c)
        End If
        texts = table(s)
        If texts Is Nothing Then texts = table("XX" & Right(s, 2))
        If texts Is Nothing Then
            s = defaultId
            texts = table("XX" & Right(s, 2))
        End If
        cur = s
        Return cur
    End Function

    ''' <summary>The machine's language (the user interface culture), or the default where there is no table for it.</summary>
    Public Function initLocale() As String Implements LorvoRoLocLib._LorvoRoLoc.initLocale
        Return setLocaleId(LCase(Hex(CultureInfo.CurrentUICulture.LCID)).PadLeft(4, "0"c))
    End Function

    Public Function testId(ByRef id As Integer) As String Implements LorvoRoLocLib._LorvoRoLoc.testId
        Return If(texts IsNot Nothing AndAlso texts.ContainsKey(id), texts(id), "")
    End Function

    ''' <summary>Reads locale/&lt;name&gt;.txt once; Nothing when there is no such file.</summary>
    Private Shared Function table(ByVal name As String) As Dictionary(Of Integer, String)
        Dim t As Dictionary(Of Integer, String) = Nothing
        Dim f As String = Path.Combine(Path.GetDirectoryName(New Uri(GetType(LorvoRoLoc).Assembly.CodeBase).LocalPath), "locale", name & ".txt")
        Dim n, c As Integer
        SyncLock tables
            If tables.TryGetValue(name, t) Then Return t
            If File.Exists(f) Then
                t = New Dictionary(Of Integer, String)
                ' "id, text": one space after the comma is dropped, the rest of the line is the text.
                For Each l As String In File.ReadAllLines(f)
                    c = InStr(l, ",")
                    If c > 1 AndAlso Integer.TryParse(Left(l, c - 1), n) Then
                        l = Mid(l, c + 1)
                        t(n) = If(l.StartsWith(" "), l.Substring(1), l)
                    End If
                Next
            End If
            tables(name) = t
        End SyncLock
        Return t
    End Function
End Class
