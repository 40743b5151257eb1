' Shared helpers for the application: Win32 declarations, a log writer, string helpers for paths,
' extensions and escaping, Collection utilities, and temp-file read and write. Option Compare Text
' makes every string comparison and Select Case in the module case-insensitive. Several helpers
' build on each other: getFileName calls getBaseName, setFileContent calls getTempFile, which
' calls changeExtension, and replaceInCollection uses copyCollection and initCollection. When
' asked to show a message, writeLog1 uses setPointer to show the default cursor while the dialog
' is open and then restore the previous cursor.
Option Compare Text
Option Explicit On
Imports System.IO
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Module misc
    ' Function for the application
    Public Declare Function GetCurrencyFormat Lib "kernel32" Alias "GetCurrencyFormatA" (ByVal locale As Integer, ByVal dwFlags As Integer, ByVal lpValue As String, ByVal lpFormat As IntPtr, ByVal lpCurrencyStr As String, ByVal cchCurrency As Integer) As Integer
    Public Declare Function GetNumberFormat Lib "kernel32" Alias "GetNumberFormatA" (ByVal locale As Integer, ByVal dwFlags As Integer, ByVal lpValue As String, ByVal lpFormat As IntPtr, ByVal lpNumberStr As String, ByVal cchNumber As Integer) As Integer
    Public Declare Function GetTempFileName Lib "kernel32" Alias "GetTempFileNameA" (ByVal lpszPath As String, ByVal lpPrefixString As String, ByVal wUnique As Integer, ByVal lpTempFileName As String) As Integer
    Public Declare Function GetTempPath Lib "kernel32" Alias "GetTempPathA" (ByVal nBufferLength As Integer, ByVal lpBuffer As String) As Integer
    Public Declare Sub Sleep Lib "kernel32" Alias "Sleep" (ByVal dwMilliseconds As Integer)
    Public Declare Function OSWinHelp Lib "user32" Alias "WinHelpA" (ByVal hwnd As Integer, ByVal HelpFile As String, ByVal wCommand As Short, ByRef dwData As Object) As Short
    Public Declare Function SendMessage Lib "user32" Alias "SendMessageA" (ByVal hwnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByRef lParam As Object) As Integer
    Public sBackImage As String
    Public wDir As String
    Private Const SW_NORMAL As Short = 1
    Public Const WM_PASTE As Integer = &H302
    Public Const RegistrySubKey As String = "HKEY_LOCAL_MACHINE\SOFTWARE\LorvoRoSoftware.com\LorvoRoApp"

    ''' <summary>
    ''' Parses hexadecimal text one digit at a time, multiplying the running total by 16 and adding
    ''' each digit's value. With text comparison, lowercase a–f match the same cases. "1F" gives 1,
    ''' then 1*16+15 = 31. Empty text gives 0.
    ''' </summary>
    Public Function toDec(ByRef s As String) As Integer
        Dim y, i As Integer
        Dim c As String
        y = 0
        For i = 1 To Len(s)
            c = Mid(s, i, 1)
            Select Case c
                Case "F"
                    y = y * 16 + 15
                Case "E"
                    y = y * 16 + 14
                Case "D"
                    y = y * 16 + 13
                Case "C"
                    y = y * 16 + 12
                Case "B"
                    y = y * 16 + 11
                Case "A"
                    y = y * 16 + 10
                Case Else
                    ' Decimal digits are converted implicitly from the one-character string, and a
                    ' non-hex character raises a conversion exception to the caller.
                    y = y * 16 + Mid(s, i, 1)
            End Select
        Next
        toDec = y
    End Function

    Public Sub writeLog(ByRef s As String, Optional ByRef mb As Boolean = False)
        writeLog1(s, mb)
    End Sub

    ''' <summary>
    ''' Appends one line to the log file: current time, assembly name, message. The folder is
    ''' created first if needed. Any I/O exception is swallowed, so a logging failure does not stop
    ''' the message box below.
    ''' </summary>
    Public Sub writeLog1(ByRef s As String, Optional ByRef mb As Boolean = False)
        Dim iFile As Integer
        Try
            iFile = FreeFile()
            If Not Directory.Exists(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\LorvoRoSoftware.com") Then Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\LorvoRoSoftware.com")
            FileOpen(iFile, Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData) & "\LorvoRoSoftware.com\LorvoRoApp.log", OpenMode.Append)
            ' Multiple arguments to PrintLine are written into successive print zones, giving
            ' column-separated fields.
            PrintLine(iFile, Now, My.Application.Info.AssemblyName, s)
            FileClose(iFile)
        Catch e As Exception
        End Try
        If mb Then
            Dim MsgBox As New frmMsgBox
            ' Forces the default cursor so the dialog is usable even if a wait cursor was set. The
            ' returned cursor is restored once the dialog closes.
            Dim otp As Cursor = setPointer(Cursors.Default)
            MsgBox.cap = My.Application.Info.Title
            MsgBox.msg = s
            MsgBox.ShowDialog()
            otp = setPointer(otp)
            MsgBox = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Rounds up to the next step of the second digit. It keeps the first two characters of the
    ''' number's text, adds one, and scales by 10 to the power of (integer digits minus 2). For
    ''' 3456.7: four digits, m = 100, "34" becomes 35, giving 3500. An exact 3400 still becomes
    ''' 3500.
    ''' </summary>
    Public Function roundMe(ByRef val_Renamed As Double) As Double
        Dim i, mult As Integer
        mult = Len(CStr(Int(val_Renamed)))
        Dim m As Double
        m = 1
        For i = 1 To mult - 2
            m = m * 10
        Next i
        roundMe = m * (Int(CDbl(Mid(CStr(val_Renamed), 1, 2))) + 1)
    End Function

    ''' <summary>
    ''' Returns 0 when the text cannot be converted, for example empty or non-numeric text.
    ''' </summary>
    Public Function numVal(ByRef str_Renamed As String) As Double
        On Error GoTo L0
        Return CDbl(str_Renamed)
L0:
        Return 0
    End Function

    Function getValFormat(ByRef strVal As String, ByRef def As String) As String
        Dim p, c As Integer
        Dim s As String
        Dim b As Boolean
        p = 0
        s = ""
        b = False
        c = 0
        ' The result is always def; strVal is not read.
        getValFormat = def
    End Function


    ''' <summary>
    ''' Formats with at most four decimal places, so 3.14159 becomes "3.1416". Empty text or any
    ''' conversion error yields "".
    ''' </summary>
    Public Function valX(ByRef v As Object, Optional ByRef fmt As String = "") As String
        On Error GoTo L1
        If CStr(v) = "" Then
            valX = ""
            Exit Function
        End If
        valX = VB6.Format(v, "#.####")
        Exit Function
        Resume
L1:
        valX = ""
    End Function

    ''' <summary>
    ''' Counts case-insensitive occurrences of s2 in s1. Each search restarts one character after
    ''' the last match, so overlapping matches count: "aaa" with "aa" gives 2. n starts at 1 and is
    ''' decremented once at the end.
    ''' </summary>
    Public Function nChars(ByRef s1 As String, ByRef s2 As String) As Integer
        Dim q, n As Integer
        q = 1
        n = 1
        While q > 0
            q = InStr(q, s1, s2, CompareMethod.Text)
            If q > 0 Then
                q = q + 1
                n = n + 1
            End If
        End While
        n = n - 1
        nChars = n
    End Function

    ''' <summary>
    ''' Replaces everything from the last dot with extNueva, which must carry its own dot:
    ''' "c.old.txt" with ".pdf" gives "c.old.pdf". With no dot, extNueva is appended.
    ''' </summary>
    Public Function changeExtension(ByRef archivo As String, ByRef extNueva As String) As String
        Dim u, w As Integer
        u = InStr(1, archivo, ".", CompareMethod.Text)
        If u = 0 Then
            changeExtension = archivo & extNueva
            Exit Function
        End If
        w = 0
        While u <> 0
            w = u
            u = InStr(u + 1, archivo, ".", CompareMethod.Text)
        End While
        changeExtension = Mid(archivo, 1, w - 1) & extNueva
    End Function

    ''' <summary>
    ''' Returns the text from the last dot inclusive ("x.tar.gz" gives ".gz"), or "." when there is
    ''' no dot.
    ''' </summary>
    Public Function getExtension(ByRef archivo As String) As String
        Dim u, w As Integer
        u = InStr(1, archivo, ".", CompareMethod.Text)
        If u = 0 Then
            getExtension = "."
            Exit Function
        End If
        w = 0
        While u <> 0
            w = u
            u = InStr(u + 1, archivo, ".", CompareMethod.Text)
        End While
        getExtension = Mid(archivo, w)
    End Function

    ''' <summary>
    ''' Returns the text before the last dot ("x.tar.gz" gives "x.tar"). With no dot it returns "."
    ''' rather than the input.
    ''' </summary>
    Public Function getBaseName(ByRef archivo As String) As String
        Dim u, w As Integer
        u = InStr(1, archivo, ".", CompareMethod.Text)
        If u = 0 Then
            getBaseName = "."
            Exit Function
        End If
        w = 0
        While u <> 0
            w = u
            u = InStr(u + 1, archivo, ".", CompareMethod.Text)
        End While
        getBaseName = Mid(archivo, 1, w - 1)
    End Function

    ''' <summary>
    ''' Strips the extension, then keeps the part after the last "/" and then after the last "\":
    ''' "C:\d\f.txt" gives "f". Text without a dot gives ".".
    ''' </summary>
    Public Function getFileName(ByRef archivo As String) As String
        Dim g As String
        Dim fileParts() As String
        g = getBaseName(archivo)
        Dim pathParts() As String
        pathParts = Split(g, "/", , CompareMethod.Text)
        fileParts = Split(pathParts(UBound(pathParts)), "\", , CompareMethod.Text)
        getFileName = fileParts(UBound(fileParts))
    End Function


    ''' <summary>
    ''' Splits text on any character below code 32, such as tab, CR or LF. Once a split has
    ''' happened, the final slot is dropped, so "a&lt;tab&gt;b&lt;tab&gt;" gives {"a","b"} and text
    ''' after the last control character is not returned. With no control character, the single
    ''' field is trimmed.
    ''' </summary>
    Public Function splitField(ByRef source As Object) As String()
        Dim i As Integer
        Dim s() As String
        Dim ss As String
        Dim j As Integer
        Dim c As VB6.FixedLengthString
        c = New VB6.FixedLengthString(1)
        j = 0
        ReDim s(j)
        ss = ""
        ' The loop runs one position past the end, where Mid returns an empty string.
        For i = 0 To Len(source)
            c.Value = Mid(source, i + 1, 1)
            If Asc(c.Value) < 32 Then
                s(j) = ss
                j = j + 1
                ReDim Preserve s(j)
                ss = ""
            Else
                ss = ss + c.Value
            End If
        Next i
        If UBound(s) = 0 Then
            s(0) = Trim(ss)
        Else
            ReDim Preserve s(UBound(s) - 1)
        End If
        splitField = CType(VB6.CopyArray(s), String())
    End Function

    ''' <summary>
    ''' Returns the text before the first dot, or all of it when there is none: "Sales.Region" gives
    ''' "Sales".
    ''' </summary>
    Public Function onlyDimension(ByRef hierName As String) As String
        If InStr(1, hierName, ".", CompareMethod.Text) = 0 Then
            onlyDimension = hierName
            Exit Function
        End If
        onlyDimension = Left(hierName, InStr(1, hierName, ".", CompareMethod.Text) - 1)
    End Function

    ''' <summary>
    ''' def is returned only if assigning data raises an error. Nothing or DBNull values are
    ''' returned as they are.
    ''' </summary>
    Public Function Nvl(ByRef data As Object, ByRef def As Object) As Object
        On Error GoTo L0
        Nvl = data
        Exit Function
L0:
        Err.Clear()
        Nvl = def
    End Function

    ''' <summary>
    ''' ByRef lets a Nothing variable receive a new Collection. An existing one is emptied in place,
    ''' so every other reference to it also sees it empty.
    ''' </summary>
    Public Sub initCollection(ByRef coll As Collection)
        If coll Is Nothing Then
            coll = New Collection
        Else
            While coll.Count <> 0
                coll.Remove(1)
            End While
        End If
    End Sub

    Public Sub removeCollection(ByRef coll As Collection)
        While coll.Count <> 0
            coll.Remove(1)
        End While
        coll = Nothing
    End Sub

    ''' <summary>
    ''' dest is reset before ori is checked, so a Nothing source leaves dest empty. Items are added
    ''' without keys.
    ''' </summary>
    Public Sub copyCollection(ByRef ori As Collection, ByRef dest As Collection)
        Dim i As Integer
        initCollection(dest)
        If ori Is Nothing Then
            Exit Sub
        End If
        For i = 1 To ori.Count
            dest.Add(ori(i))
        Next i
    End Sub

    ''' <summary>
    ''' Snapshots Col, clears it in place, and rebuilds it in the same order, replacing each item
    ''' equal to oldv (case-insensitive) with newv. Keys are not kept.
    ''' </summary>
    Public Sub replaceInCollection(ByRef Col As Collection, ByRef oldv As String, ByRef newv As String)
        Dim i As Integer
        Dim co As Collection
        co = New Collection
        copyCollection(Col, co)
        initCollection(Col)
        For i = 1 To co.Count
            If co(i) = oldv Then
                Col.Add(newv)
            Else
                Col.Add(co(i))
            End If
        Next i
    End Sub

    ''' <summary>
    ''' True only when the text converts to the integer -1. Conversion failures give False.
    ''' </summary>
    Public Function CBool2(ByRef n As String) As Boolean
        Dim i As Integer
        On Error GoTo L0
        Return IIf(CInt(n) = -1, True, False)
L0:
        Return False
    End Function

    ''' <summary>
    ''' Formats a sample number with default settings into a 255-NUL buffer and cuts at the first
    ''' NUL. This shows the grouping and decimal separators in use. If the call writes nothing,
    ''' InStr finds a NUL at position 1 and the result is "".
    ''' </summary>
    Public Function numberFormat() As String
        Dim s As String
        Dim sd, lo As Integer
        s = New String(Chr(0), 255)
        lo = 0
        sd = 0
        Dim objd As IntPtr
        objd = IntPtr.Zero
        GetNumberFormat(lo, sd, "300243.24", objd, s, Len(s))
        numberFormat = Left(s, InStr(1, s, Chr(0), CompareMethod.Text) - 1)
    End Function

    Public Function CurrencyFormat() As String
        Dim s As String
        Dim sd, lo As Integer
        s = New String(Chr(0), 255)
        lo = 0
        sd = 0
        Dim objd As IntPtr
        objd = IntPtr.Zero
        GetCurrencyFormat(lo, sd, "300243.32", objd, s, Len(s))
        CurrencyFormat = Left(s, InStr(1, s, Chr(0), CompareMethod.Text) - 1)
    End Function

    Public Function getViewChars(ByRef str_Renamed As String) As String
        ' Reverses setViewChars: "a{}b??c" gives back "a,b=c". The round trip is exact only if the
        ' original text has no "{}" or "??".
        getViewChars = Replace(Replace(str_Renamed, "{}", ","), "??", "=")
    End Function

    Public Function setViewChars(ByRef str_Renamed As String) As String
        setViewChars = Replace(Replace(str_Renamed, ",", "{}"), "=", "??")
    End Function

    Public Function getChartStreamChars(ByRef str_Renamed As String) As String
        getChartStreamChars = Replace(str_Renamed, "|", "=")
    End Function

    Public Function setChartStreamChars(ByRef str_Renamed As String) As String
        ' Turns "=" into "|" and removes CRLF pairs and lone CRs; lone LFs stay.
        ' getChartStreamChars restores only the "=", and any original "|" also comes back as "=".
        setChartStreamChars = Replace(Replace(Replace(str_Renamed, "=", "|"), vbCrLf, ""), vbCr, "")
    End Function


    ''' <summary>
    ''' Opens the path or document with its associated program. On failure, shows messages 8 and 7
    ''' from locale.getMessage together with the path.
    ''' </summary>
    Public Sub execute(ByRef arch As String)
        Dim ing As Integer
        On Error GoTo L0
        Process.Start(arch)
        Exit Sub
L0:
        MsgBox(locale.getMessage(8) & " " & arch, 0, locale.getMessage(7))
    End Sub

    ''' <summary>
    ''' Returns the text after the last backslash, or the whole string if there is none:
    ''' "C:\a\b.txt" gives "b.txt".
    ''' </summary>
    Public Function baseFileName(ByRef dir_Renamed As String) As String
        Dim f, g As Integer
        f = 0
        g = InStr(1, dir_Renamed, "\", CompareMethod.Text)
        While g > 0
            f = g
            g = InStr(g + 1, dir_Renamed, "\", CompareMethod.Text)
        End While
        baseFileName = Mid(dir_Renamed, f + 1)
    End Function

    ''' <summary>
    ''' Returns the text up to and including the last backslash ("C:\a\"), or "" if there is none.
    ''' </summary>
    Public Function baseDirName(ByRef dir_Renamed As String) As String
        Dim f, g As Integer
        f = 0
        g = InStr(1, dir_Renamed, "\", CompareMethod.Text)
        While g > 0
            f = g
            g = InStr(g + 1, dir_Renamed, "\", CompareMethod.Text)
        End While
        baseDirName = Mid(dir_Renamed, 1, f)
    End Function


    ''' <summary>
    ''' True only when the file exists and AskOverwrite is True. A missing file is always False.
    ''' </summary>
    Public Function fileExists(ByRef fil As String, ByRef AskOverwrite As Boolean) As Boolean
        If Dir(fil, FileAttribute.Normal) = "" Then
            fileExists = False
        Else
            fileExists = AskOverwrite
        End If
    End Function

    ''' <summary>
    ''' Replaces, in place, every element of the jagged array equal to vo with vd, then returns a
    ''' copy of the outer array. Every row is scanned up to the upper bound of row 0.
    ''' </summary>
    Public Function matrixChg(ByRef mat() As Object, ByRef vo As Object, ByRef vd As Object) As Object()
        Dim i, j As Integer
        For i = 0 To UBound(mat)
            For j = 0 To UBound(mat(0))
                If mat(i)(j) = vo Then
                    mat(i)(j) = vd
                End If
            Next j
        Next i
        matrixChg = CType(VB6.CopyArray(mat), Object())
    End Function


    ''' <summary>
    ''' Builds 27 colours, with each channel at 0, 85 or 170 (n*255/3). It then spreads them with
    ''' stride 5, filling destination slots 0,5,…,25, then 1,6,…,26, and so on. Source entry 0,
    ''' black (value 0), is not read; the one slot never written keeps 0.
    ''' </summary>
    Public Function initCustomPalette() As Integer()
        Dim t As Integer
        Dim i, j, k As Integer
        Dim rn, gn, bn As Integer
        Dim sourcePalette() As Integer
        Dim t2 As Integer
        Dim p3 As Integer
        Dim destPalette() As Integer
        Dim rs, gs, bs As Integer
        rs = 3
        gs = 3
        bs = 3
        ReDim sourcePalette((rs) * (gs) * (bs) - 1)
        ReDim destPalette(UBound(sourcePalette))
        t = 0
        For rn = 0 To rs - 1
            For gn = 0 To gs - 1
                For bn = 0 To bs - 1
                    sourcePalette(t) = RGB(rn * (255 / rs), gn * (255 / gs), bn * (255 / bs))
                    t = t + 1
                    ' DoEvents lets the UI process messages during the loops.
                    Application.DoEvents()
                Next bn
            Next gn
        Next rn
        t2 = 0
        p3 = 0
        j = 5
        ReDim destPalette(UBound(sourcePalette))
        For i = 1 To UBound(sourcePalette)
            destPalette(p3) = sourcePalette(i)
            p3 = p3 + j
            Application.DoEvents()
            If p3 > UBound(sourcePalette) Then
                t2 = t2 + 1
                p3 = t2
            End If
        Next i
        initCustomPalette = CType(VB6.CopyArray(destPalette), Integer())
    End Function

    ''' <summary>
    ''' Gets the temp folder, then GetTempFileName creates an empty uniquely named file using the
    ''' first three characters of prefix. Its extension is swapped for ext and the created file is
    ''' deleted, so only a name is returned; no file exists under it yet.
    ''' </summary>
    Public Function getTempFile(ByRef prefix As String, ByRef ext As String) As String
        Dim sb, sf As VB6.FixedLengthString
        Dim p, s As String
        sb = New VB6.FixedLengthString(256)
        sf = New VB6.FixedLengthString(256)
        GetTempPath(255, sb.Value)
        p = Mid(sb.Value, 1, InStr(1, sb.Value, Chr(0), CompareMethod.Text) - 1)
        GetTempFileName(p, prefix, 0, sf.Value)
        s = Mid(sf.Value, 1, InStr(1, sf.Value, Chr(0), CompareMethod.Text) - 1)
        getTempFile = changeExtension(s, "." & ext)
        On Error Resume Next
        Kill(s)
    End Function

    ''' <summary>
    ''' Reads only the first line. An empty file returns Nothing.
    ''' </summary>
    Public Function getFileContent(ByRef fil As String) As String
        Dim f, s As String
        Dim i As Integer
        i = FreeFile()
        FileOpen(i, fil, OpenMode.Input)
        If Not EOF(i) Then s = LineInput(i)
        FileClose(i)
        getFileContent = s
    End Function

    ''' <summary>
    ''' Writes s plus a line break to a new temp path and returns that path. Nothing here deletes
    ''' the file.
    ''' </summary>
    Public Function setFileContent(ByRef s As String, ByRef prefix As String, ByRef ext As String) As String
        Dim i As Integer
        Dim f As String
        f = getTempFile(prefix, ext)
        i = FreeFile()
        FileOpen(i, f, OpenMode.Output)
        PrintLine(i, s)
        FileClose(i)
        Return f
    End Function

    ''' <summary>
    ''' Compares as numbers when both values are numeric, but returns the original argument. For
    ''' "10" and "9" it returns "9", whereas a text comparison would pick "10". On a tie, v1 is
    ''' returned.
    ''' </summary>
    Public Function min(ByRef v1 As Object, ByRef v2 As Object) As Object
        If IsNumeric(v1) And IsNumeric(v2) Then
            min = IIf(CDbl(v1) <= CDbl(v2), v1, v2)
        Else
            min = IIf(v1 <= v2, v1, v2)
        End If
    End Function

    Public Function max(ByRef v1 As Object, ByRef v2 As Object) As Object
        If IsNumeric(v1) And IsNumeric(v2) Then
            max = IIf(CDbl(v1) >= CDbl(v2), v1, v2)
        Else
            max = IIf(v1 >= v2, v1, v2)
        End If
    End Function

    ''' <summary>
    ''' Sets the cursor and returns the previous one, so callers can restore it by passing it back.
    ''' </summary>
    Public Function setPointer(ByRef mp As Cursor) As Cursor
        Dim p As Cursor
        p = Cursor.Current
        Cursor.Current = mp
        Return p
    End Function

    ''' <summary>
    ''' Returns the sum of arr, with def not added. def is returned instead when arr is empty
    ''' (UBound -1), when UBound raises on an uninitialised array, or when the sum overflows: def -1
    ''' with {2,3} gives 5.
    ''' </summary>
    Public Function sumArray(ByRef def As Integer, ByRef arr() As Integer) As Integer
        Dim suma As Integer
        suma = def
        On Error GoTo L0
        If UBound(arr) >= 0 Then
            Dim i As Integer
            Dim s As Integer
            s = 0
            For i = 0 To UBound(arr)
                s = s + arr(i)
            Next i
            suma = s
        End If
        On Error GoTo 0
        sumArray = suma
        Exit Function
L0:
        sumArray = suma
    End Function

End Module
