Option Compare Text
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility

''' <summary>
''' Module-level license state shared by every routine here: callers store the product key and
''' password with licenseInit and licenseSetPassword, then call licenseValid, which loads the
''' product table, picks a license path and records the outcome that licenseLicensed later reports.
''' </summary>
Module license

    ''' <summary>
    ''' Product table split from the decoded product file on "|": index 0 is a format number, 1 to 7
    ''' hold issuer and app data, and from 8 on come pairs of product key and display name;
    ''' getProductFile accepts only exactly 21 entries (UBound 20).
    ''' </summary>
    Private prods() As String
    ''' <summary>
    ''' Raw license lines kept for rewriting the license file; licenciasAct replaces the entry whose
    ''' decoded field 1 names the current app, or appends one.
    ''' </summary>
    Private lics() As String
    Private vWWWReady As Integer
    Private vWWWVal As String

    ''' <summary>
    ''' The API fills a caller-allocated buffer; WindowsDir keeps only the characters before the
    ''' first null.
    ''' </summary>
    Public Declare Function GetWindowsDirectory Lib "kernel32" Alias "GetWindowsDirectoryA" (ByVal lpBuffer As String, ByVal nSize As Integer) As Integer
    'declare for Arm to update only process env variables
    Public Declare Function UpdateEnvironment Lib "ArmAccess.DLL" () As Byte
    'declare for Arm to retrieve enviornment values.
    Public Declare Function ArmEnviron Lib "ArmAccess.DLL" Alias "Environ" (ByVal Name As String) As String

    ''' <summary>
    ''' Shared record filled in stages: licenseInit and licenseSetPassword first, then licenseValid
    ''' from the product table, then fillLicense from the decoded license text.
    ''' </summary>
    Public vLicense As LorvoRoLicenseValues

    ''' <summary>
    ''' Starts at Init after licenseInitProperties; only the Invalid state makes licenseLicensed
    ''' return False.
    ''' </summary>
    Private vLicensed As miscAcc.LorvoRoLicenseState
    Private vCheckedLicense As Boolean

    ''' <summary>
    ''' Call before licenseValid, so that licenseChecked stays False until a check has run.
    ''' </summary>
    Public Sub licenseInitProperties()
        vLicensed = miscAcc.LorvoRoLicenseState.OlapXLSInit
        vCheckedLicense = False
    End Sub

    ''' <summary>
    ''' Init and Valid both read as licensed here, so before any check has run the product counts as
    ''' licensed.
    ''' </summary>
    Public Function licenseLicensed() As Boolean

        licenseLicensed = True
        If vLicensed = miscAcc.LorvoRoLicenseState.OlapXLSInvalid Then
            licenseLicensed = False
        End If
    End Function
    Public Function licenseChecked() As Boolean

        licenseChecked = vCheckedLicense
    End Function
    ''' <summary>
    ''' prodKey selects the license path in licenseValid, LocalRegister changes the rules in
    ''' isValid, and RegisterServer is the base URL for remote product and license files.
    ''' </summary>
    Public Sub licenseInit(ByRef prodKey As String, ByRef LocalRegister As Boolean, ByRef RegisterServer As String)
        vLicense.prodKey = prodKey
        vLicense.LocalRegister = LocalRegister
        vLicense.RegisterServer = RegisterServer

    End Sub

    Public Sub licenseSetPassword(ByRef newPassword As String)
        vLicense.password = newPassword
    End Sub
    ''' <summary>
    ''' Checks run in a fixed order: load the product table, accept the two fixed keys outright,
    ''' stop as Invalid when the app name is empty, try the password route, accept the app and
    ''' VelvoTo keys, and otherwise validate a remote license.
    ''' </summary>
    Public Function licenseValid() As miscAcc.LorvoRoLicenseState
        On Error GoTo Err1
        ' The flag is set before anything can fail, so licenseChecked is True even after an error.
        vCheckedLicense = True
        ' Both the result and the module state default to Invalid, so any early Exit Function
        ' leaves the check failed.
        licenseValid = miscAcc.LorvoRoLicenseState.OlapXLSInvalid
        vLicensed = miscAcc.LorvoRoLicenseState.OlapXLSInvalid
        Dim i As Integer
        Dim vblnValidCustom As Boolean
        ' On failure getProductFile has still loaded its built-in table, but the check ends here
        ' as Invalid.
        If Not getProductFile Then
            Exit Function
        End If
        vLicense.issuer = prods(1)
        vLicense.issuerWeb = prods(2)
        vLicense.appToLic = prods(3)
        vLicense.appToLicName = prods(4)
        ' Option Compare Text makes these key tests case-insensitive. For the web-served keys
        ' LicFile is a relative path that getRemoteLic appends to RegisterServer; other keys get a
        ' full path beside the assembly.
        If vLicense.prodKey = "LorvoRoWeb" Or vLicense.prodKey = "LorvoRoDemo" Or vLicense.prodKey = "LorvoRoJalmevia" Then
            vLicense.LicFile = "/" & prods(5)
        Else
            ' Substring(6) drops the first six characters of the directory taken from the CodeBase
            ' URI before the file name is appended.
            vLicense.LicFile = System.IO.Path.GetDirectoryName( _
                             System.Reflection.Assembly.GetExecutingAssembly().GetName().CodeBase).Substring(6) _
                             & "\" & prods(5)
        End If

        vLicense.genLicServer = prods(6)
        vLicense.genLicEmail = prods(7)
        ' Keys sit at even indexes, with the display name at the next one; stopping at UBound-1
        ' keeps i+1 in range, so with 21 entries i runs 8, 10 … 18.
        For i = 8 To UBound(prods) - 1 Step 2
            If prods(i) = vLicense.prodKey Then
                vLicense.prodName = prods(i + 1)
                Exit For
            End If
        Next i
        ' This key gets a built-in live, stand-alone license and returns Valid without reading any
        ' license file.
        If vLicense.prodKey = "LorvoRoJalmevia" Then
            vLicense.licensedName = "Renrilio, Inc"
            vLicense.prodName = vLicense.appToLic
            vLicense.licensedCompany = vLicense.issuer
            vLicense.LicenseType = "l"
            vLicense.licenseMode = "s"
            licenseValid = miscAcc.LorvoRoLicenseState.OlapXLSValid
            vLicensed = miscAcc.LorvoRoLicenseState.OlapXLSValid
            Exit Function
        End If
        ' The demo key builds its names from the product table with a " demo" suffix and returns
        ' Valid without a license file.
        If vLicense.prodKey = "LorvoRoDemo" Then

            vLicense.licensedName = vLicense.appToLicName & " demo"
            vLicense.prodName = vLicense.appToLic & " demo"
            vLicense.licensedCompany = vLicense.issuer
            vLicense.LicenseType = "l"
            vLicense.licenseMode = "s"
            licenseValid = miscAcc.LorvoRoLicenseState.OlapXLSValid
            vLicensed = miscAcc.LorvoRoLicenseState.OlapXLSValid
            Exit Function

        End If

        If vLicense.appToLic = "" Then
            Exit Function
        End If
        ' A non-empty password is tried first; if skipRegister accepts it, the module state
        ' becomes Valid and no remote check runs.
        If vLicense.password <> "" Then
            If skipRegister() Then
                vLicensed = miscAcc.LorvoRoLicenseState.OlapXLSValid
                Exit Function
            End If
        End If

        ' This is strictly for LorvoRo App or Acc - pseudo license since we cannot currently renew leased licenses.
        If vLicense.prodKey = "LorvoRoApp" Or vLicense.prodKey = "VelvoTo" Then
            ' The type is set directly rather than read from any license file.
            vLicense.LicenseType = "L"
            vLicensed = miscAcc.LorvoRoLicenseState.OlapXLSValid
            licenseValid = miscAcc.LorvoRoLicenseState.OlapXLSValid
            Exit Function
        End If
        ' The remote route downloads, decodes and fills the license fields before judging them.
        vblnValidCustom = validRemoteLicense()
        If vblnValidCustom = False Then
            vLicensed = miscAcc.LorvoRoLicenseState.OlapXLSInvalid
            licenseValid = miscAcc.LorvoRoLicenseState.OlapXLSInvalid
        Else
            vLicensed = miscAcc.LorvoRoLicenseState.OlapXLSValid
            licenseValid = miscAcc.LorvoRoLicenseState.OlapXLSValid
        End If
        Exit Function
        Resume
' A runtime error anywhere above returns Init, while vLicensed keeps the Invalid value set at the
' start, so licenseLicensed still reports False.
Err1:   licenseValid = miscAcc.LorvoRoLicenseState.OlapXLSInit
    End Function

    ''' <summary>
    ''' Returns True only when the first line of the product file decodes to exactly 21 "|" fields
    ''' with a format number of at most 1; in every other case, I/O errors included, it logs a
    ''' message and loads a built-in table whose slots 16 to 20 stay empty.
    ''' </summary>
    Public Function getProductFile() As Boolean
        On Error GoTo Err
        getProductFile = True
        Dim ff As Integer
        Dim cs As String

        ' The demo key reads a fixed remote file, the web keys read one under RegisterServer, and
        ' every other key reads the local file beside the assembly.
        If vLicense.prodKey = "LorvoRoDemo" Then
            cs = GetRemoteFile("http://www.olapxsoftware.example/demo/LorvoRoProd.lic", True)
        ElseIf vLicense.prodKey = "LorvoRoWeb" Or vLicense.prodKey = "LorvoRoJalmevia" Then
            cs = GetRemoteFile(vLicense.RegisterServer & "/LorvoRoProd.lic", True)
        Else
            cs = System.IO.Path.GetDirectoryName( _
                  System.Reflection.Assembly.GetExecutingAssembly().GetName().CodeBase).Substring(6) _
                  & "\LorvoRoProd.lic"
        End If

        ff = FreeFile()
        FileOpen(ff, cs, OpenMode.Input)
        Dim data1 As String
        data1 = LineInput(ff)
        FileClose(ff)
        If vLicense.prodKey = "LorvoRoWeb" Or vLicense.prodKey = "LorvoRoDemo" Or vLicense.prodKey = "LorvoRoJalmevia" Then
            ' Only the downloaded copy is deleted after reading; the local product file is kept.
            Kill(cs)
        End If
        prods = Split(proLic(data1), "|")
        If UBound(prods) <> 20 Then GoTo Err
        ' With Option Strict Off the string field compares as a number; a value above 1 falls
        ' through into the error block and the built-in table.
        If prods(0) <= 1 Then
            getProductFile = True
            Exit Function
            Resume
        End If
Err:
        getProductFile = False
        misc.writeLog("getproductFile: " & locale.getMessage(10), True)
        getProductFile = False
        ' ReDim throws away whatever was parsed, so a bad file never leaves a partial table
        ' behind.
        ReDim prods(20)
        prods(0) = 0
        prods(1) = "LorvoRo Software"
        prods(2) = "http://www.olapxsoftware.example"
        prods(3) = "LorvoRo"
        prods(4) = "LorvoRo Product Suite"
        prods(5) = "lorvoro.lic"
        prods(6) = "http://www.olapxsoftware.example/cgi-bin/SendLicEmail.asp"
        prods(7) = "licenser@olapxsoftware.example"
        prods(8) = "LorvoRoApp"
        prods(9) = "LorvoRo Application"
        prods(10) = "LorvoRoDev"
        prods(11) = "LorvoRo Developer"
        prods(12) = "VelvoTo"
        prods(13) = "LorvoRo Cube Builder"
        prods(14) = "LorvoRoWeb"
        prods(15) = "LorvoRo Web"
    End Function
    ''' <summary>
    ''' Returns True when the password decodes to the fixed master value, or when it decodes to the
    ''' product key and the stored license file has a matching entry that passes the serial check,
    ''' fills the fields and satisfies isValid.
    ''' </summary>
    Private Function skipRegister() As Boolean

        skipRegister = False
        ' A password that decodes to the master value skips every file check.
        If proLic(vLicense.password) = "<MASTER_PASSWORD>" Then
            skipRegister = True
            Exit Function
        End If

        If vLicense.appToLic = "" Then
            Exit Function
        End If

        If proLic(vLicense.password) <> vLicense.prodKey Then
            Exit Function
        End If
        ' getLicense loads LicFile into raw and Serial(1), and sets raw to "nolic" when the file
        ' cannot be opened.
        getLicense()
        If vLicense.raw = "nolic" Then
            Exit Function
        End If
        ' The stored license is accepted only when Serial(0) equals Serial(1), the serial decoded
        ' from the license file.
        If vLicense.Serial(0) <> vLicense.Serial(1) Then
            Exit Function
        End If
        ' cooked holds the decoded text that fillLicense splits on "|".
        vLicense.cooked = proLic(vLicense.raw)
        If Not fillLicense() Then
            Exit Function
        End If
        If Not isValid() Then
            Exit Function
        End If

        skipRegister = True

    End Function

    ''' <summary>
    ''' Fetches and decodes the remote license and fills the fields. The type becomes "x" when the
    ''' fields cannot be parsed or when a live license is not in mode S; live licenses then go
    ''' through liveLicense, and eval licenses are checked against a date before isValid.
    ''' </summary>
    Private Function validRemoteLicense() As Boolean

        validRemoteLicense = False

        getRemoteLic()
        vLicense.cooked = proLic(vLicense.raw)
        If Not fillLicense() Then '-this loads license specifics into vLicense
            vLicense.LicenseType = "x"
        End If
        ' A live license counts only in stand-alone mode S; any other mode is treated as the
        ' unknown type "x".
        If UCase(vLicense.LicenseType) = "L" And UCase(vLicense.licenseMode) <> "S" Then
            vLicense.LicenseType = "x"
        End If
        ' "c" marks an expired eval license and "x" an unusable one; both end as False.
        Select Case LCase(vLicense.LicenseType)
            Case "l"
                validRemoteLicense = liveLicense()

            Case "e"
                Dim dat1 As Date
                ' licenseValue holds an 8-digit yyyymmdd value, e.g. "20240315" becomes
                ' "2024-03-15"; a value CDate cannot parse raises an error that this function does
                ' not handle, so licenseValid's handler returns Init.
                dat1 = CDate(Mid(vLicense.licenseValue, 1, 4) & "-" & Mid(vLicense.licenseValue, 5, 2) & _
                       "-" & Mid(vLicense.licenseValue, 7, 2))

                ' Only dates strictly before today fail, so a license is still good on its expiry
                ' day.
                If dat1 < Today Then
                    vLicense.LicenseType = "c"
                    validRemoteLicense = False
                    misc.writeLog("validRemoteLicense: " & locale.getMessage(10), True)
                    Exit Function
                End If
                validRemoteLicense = isValid()
            Case Else
                vLicense.LicenseType = "x"
                misc.writeLog("validRemoteLicense: " & locale.getMessage(10), True)
                validRemoteLicense = False

        End Select
        If validRemoteLicense Then
            ' Fields are reloaded from cooked after a successful check.
            fillLicense()
        End If
    End Function

    Private Function IsOtherServer() As Boolean
        Dim s() As String

        s = Split(vLicense.cooked, "|")
        IsOtherServer = s(2) <> vLicense.RegisterServer
        IsOtherServer = False
    End Function
    ''' <summary>
    ''' Opens the file read-only with a read lock; a missing or locked file sends control to the
    ''' handler, which sets raw to "nolic", while parse errors are caught inside licenciasLee.
    ''' </summary>
    Private Sub getLicense()
        Dim iFileHandle As Integer
        iFileHandle = FreeFile()
        On Error GoTo local
        FileOpen(iFileHandle, vLicense.LicFile, OpenMode.Input, OpenAccess.Read, OpenShare.LockRead)
        licenciasLee(iFileHandle)
        FileClose(iFileHandle)
        Exit Sub
        Resume
local:  vLicense.raw = "nolic"
    End Sub
    ''' <summary>
    ''' Reads the decoded fields: 0 type, 3 mode, 4 value, 5 name, 6 company. With fewer than seven
    ''' fields the index error returns False, and any fields assigned before the failure keep their
    ''' new values.
    ''' </summary>
    Private Function fillLicense() As Boolean

        Dim license() As String
        On Error GoTo loc
        license = Split(vLicense.cooked, "|")
        vLicense.LicenseType = license(0)
        vLicense.licenseMode = license(3)
        vLicense.licenseValue = license(4)
        vLicense.licensedName = license(5)
        vLicense.licensedCompany = license(6)

        fillLicense = True
        Exit Function
loc:
        fillLicense = False
    End Function
    ''' <summary>
    ''' Decodes raw again and requires field 1 to equal appToLic; mode "a" also requires field 4 to
    ''' equal parentName, and every other mode passes. Any error returns False.
    ''' </summary>
    Private Function liveLicense() As Boolean

        liveLicense = False
        Dim license() As String
        On Error GoTo loc
        license = Split(proLic(vLicense.raw), "|")
        If vLicense.appToLic <> license(1) Then
            Exit Function
        End If
        Select Case LCase(license(3))
            Case "a" 'Application
                'Application, compare name with name of calling application.
                If vLicense.parentName <> license(4) Then
                    Exit Function
                End If
        End Select
        liveLicense = True
        Exit Function
loc:    liveLicense = False
    End Function
    ''' <summary>
    ''' Decodes raw and requires field 1 to equal appToLic. Mode "u" treats field 4 as a remaining
    ''' count that must not be negative (oneEvalLess lowers it), mode "d" treats it as a yyyymmdd
    ''' deadline, and other modes pass.
    ''' </summary>
    Private Function evalLicense() As Boolean

        evalLicense = False
        Dim license() As String
        On Error GoTo loc
        license = Split(proLic(vLicense.raw), "|")
        If vLicense.appToLic <> license(1) Then
            Exit Function
        End If

        Select Case LCase(license(3))
            Case "u"
                If Val(license(4)) < 0 Then
                    Exit Function
                End If
            Case "d"
                ' The formatted date and the field are compared as text; for 8-digit values text
                ' order equals date order, e.g. "20250101" > "20241231". Deadlines before 20040101
                ' are rejected as well.
                If VB6.Format(Now(), "yyyymmdd") > license(4) Or license(4) < 20040101 Then
                    Exit Function
                End If
        End Select
        evalLicense = True
        Exit Function
loc:    evalLicense = False
    End Function
    Private Sub licenciasLee(ByRef ff As Integer)
        Dim serials() As String
        Dim license() As String
        Dim flg As Integer, i As Integer
        On Error GoTo loc
        ReDim serials(0)
        Dim data As String
        data = LineInput(ff)
        flg = 0
        ' The "2.2" header either stands alone on its line, in which case the next line is read,
        ' or is followed by LF, LF+CR or CR on the same line and stripped with it.
        If Mid(data, 1, 3) = "2.2" Then
            If data = "2.2" Then
                data = LineInput(ff)
                flg = 1
            End If
            If Mid(data, 1, 5) = "2.2" & vbLf & vbCr Then
                flg = 1
                data = Mid(data, 6)
            End If
            If Mid(data, 1, 4) = "2.2" & vbLf Then
                flg = 1
                data = Mid(data, 5)
            End If
            If Mid(data, 1, 4) = "2.2" & vbCr Then
                flg = 1
                data = Mid(data, 5)
            End If
        End If
        ' This is the form licenciasEscribe writes; the four-character prefix is removed before
        ' decoding.
        If Mid(data, 1, 4) = "3.1|" Then
            flg = 2
            data = Mid(data, 5)
        End If

        If flg = 0 Then
            vLicense.raw = data
            license = Split(proLic(vLicense.raw), "|")
            ' A legacy license for another app is replaced with "nolic", but its serial line is
            ' still read.
            If license(1) <> vLicense.appToLic Then
                vLicense.raw = "nolic"
            End If
            data = LineInput(ff)
            vLicense.Serial(1) = proLic(data)
            serials(0) = vLicense.raw
        Else
            ' Split with no delimiter splits on spaces. This is safe because genChr writes a space
            ' as "[e]", so encoded entries contain no spaces. The loop stops before the last entry
            ' because that entry is the serial.
            serials = Split(proLic(data))
            Dim serverFlg As Boolean
            serverFlg = False
            For i = 0 To UBound(serials) - 1
                license = Split(proLic(serials(i)), "|")
                If license(1) = vLicense.appToLic Then
                    vLicense.raw = serials(i)
                    serverFlg = True
                    Exit For
                End If
            Next i
            If serverFlg = False Then
                vLicense.raw = "nolic"
            End If
            ' The serial is the last entry; trimming it only changes the local array, which is
            ' discarded on exit.
            vLicense.Serial(1) = proLic(serials(UBound(serials)))
            ReDim Preserve serials(UBound(serials) - 1)
        End If
        Exit Sub
loc:
    End Sub
    ''' <summary>
    ''' Pumps Windows messages with DoEvents until vWWWReady becomes nonzero, then returns vWWWVal;
    ''' the Select on LicenseType does nothing.
    ''' </summary>
    Public Function getServerLic() As String
        vWWWReady = 0
        Select Case vLicense.LicenseType
            Case "i"
        End Select
        While vWWWReady = 0

            System.Windows.Forms.Application.DoEvents()
        End While
        getServerLic = vWWWVal

    End Function

    ''' <summary>
    ''' Returns the decoded license text, not re-encoded, with field 4 lowered by one; e.g. a count
    ''' of "5" becomes "4", a non-numeric count becomes "-1", and any error returns "error".
    ''' </summary>
    Public Function oneEvalLess() As String
        Dim license() As String, i As Integer, f As Integer, lic As String
        lic = ""
        On Error GoTo loc
        license = Split(proLic(vLicense.raw), "|")
        license(4) = Val(license(4)) - 1
        f = 0
        ' The f flag keeps a "|" from being placed before the first field, so the result joins the
        ' fields exactly as Split found them.
        For i = 0 To UBound(license)
            If f = 0 Then
                lic = license(i)
                f = 1
            Else
                lic = lic & "|" & license(i)
            End If
        Next i
        oneEvalLess = lic
        Exit Function
loc:
        oneEvalLess = "error"
    End Function
    ''' <summary>
    ''' Decodes raw, applies the registration-mode rules and then dispatches on the type in field 0:
    ''' "l" goes to liveLicense, "e" goes to evalLicense, and anything else is rejected. Option
    ''' Compare Text lets "L" and "E" match too.
    ''' </summary>
    Public Function isValid() As Boolean

        On Error GoTo loc
        isValid = False
        Dim license() As String
        license = Split(proLic(vLicense.raw), "|")
        If vLicense.LocalRegister And LCase(license(0)) = "l" And LCase(license(3)) <> "l" Then
            isValid = False
            Exit Function
        ElseIf Not vLicense.LocalRegister And LCase(license(0)) = "1" And LCase(license(3)) <> "s" Then
            isValid = False
            Exit Function
        End If
        Select Case license(0) '- first char denotes type of license L - Live, stand-alone E - Eval, Stand-Alone
            Case "l"
                isValid = liveLicense()
            Case "e"
                isValid = evalLicense()
            Case Else
                isValid = False
        End Select
        Exit Function
loc:
        isValid = False
    End Function

    ''' <summary>
    ''' An empty first slot is filled directly; otherwise the entry for the same app is replaced or
    ''' a new one is appended. Any error, such as lics never having been sized, resets the list to a
    ''' single entry holding raw.
    ''' </summary>
    Private Sub licenciasAct()
        Dim i As Integer, license() As String
        Dim flg As Boolean
        On Error GoTo loc
        flg = False
        If lics(0) = "" Then
            lics(0) = vLicense.raw
            Exit Sub
        End If
        For i = 0 To UBound(lics)
            license = Split(proLic(lics(i)), "|")
            If license(1) = vLicense.appToLic Then
                lics(i) = vLicense.raw
                flg = True
                Exit For
            End If
        Next i
        If flg = False Then
            i = UBound(lics) + 1
            ReDim Preserve lics(i)
            lics(i) = vLicense.raw
        End If
        Exit Sub
loc:
        ReDim lics(0)
        lics(0) = vLicense.raw
    End Sub
    ''' <summary>
    ''' Joins the entries with spaces, adds the encoded Serial(0) as the last entry, encodes the
    ''' whole string again and writes it behind "3.1|", which is the layout licenciasLee reads back.
    ''' </summary>
    Private Sub licenciasEscribe(ByRef ff As Integer)
        Dim i As Integer, lic As String
        lic = ""
        For i = 0 To UBound(lics)
            lic = lic & lics(i) & " "
        Next i
        lic = lic & genLic(vLicense.Serial(0))
        PrintLine(ff, "3.1|" & genLic(lic))
    End Sub
    ''' <summary>
    ''' Downloads RegisterServer followed by LicFile (which starts with "/" for web keys), keeps the
    ''' first line as raw and deletes the temporary copy; any failure sets raw to "nolic".
    ''' </summary>
    Private Sub getRemoteLic()
        Dim iFileHandle As Integer, license As String, cs As String
        On Error GoTo local
        cs = GetRemoteFile((vLicense.RegisterServer & vLicense.LicFile), True)
        iFileHandle = FreeFile()
        FileOpen(iFileHandle, cs, OpenMode.Input)
        license = LineInput(iFileHandle)
        FileClose(iFileHandle)
        Kill(cs)
        vLicense.raw = license
        Exit Sub
        Resume
local:  vLicense.raw = "nolic"
    End Sub
    Public Function validEmail(ByRef str_Renamed As String) As Boolean
        Dim i As Integer

        validEmail = False
        If Len(str_Renamed) < 5 Then
            Exit Function
        End If
        i = InStr(1, str_Renamed, "@")
        If i = 0 Then
            Exit Function
        End If
        i = InStr(i, str_Renamed, ".")
        If i = 0 Then
            Exit Function
        End If
        validEmail = True
    End Function
    ''' <summary>
    ''' Letters, digits and "@-._" pass through unchanged; every other character becomes "%" plus
    ''' two hex digits, e.g. a space becomes "%20" and "+" becomes "%2B".
    ''' </summary>
    Public Function toHex(ByRef str_Renamed As String) As String
        Dim letra As New VB6.FixedLengthString(1)
        Dim toHexVal As String
        Dim i As Integer
        toHexVal = ""
        For i = 1 To Len(str_Renamed)
            letra.Value = Mid(str_Renamed, i, 1)
            If letra.Value >= "0" And letra.Value <= "9" Or
                LCase(letra.Value) >= "a" And LCase(letra.Value) <= "z" Or
                InStr(1, "@-._", letra.Value) > 0 Then
                toHexVal = toHexVal & letra.Value
            Else
                toHexVal = toHexVal & "%" & Right("0" & Hex(Asc(letra.Value)), 2)
            End If
        Next i
        toHex = toHexVal
    End Function

    'fruta string functions used for serial obfuscation.
    Public Function genLic(ByVal lic As String) As String

        ' genAsc writes three digits per character, so an odd-length input would give an odd digit
        ' count that genShuffle and genChr cannot pair. The "{" prefix makes the length even, e.g.
        ' "abc" becomes "{abc" and 12 digits, and proLic strips it again.
        If Len(lic) Mod 2 = 1 Then lic = "{" & lic
        genLic = genChr(genShuffle(StrReverse(genAsc(lic))))
    End Function
    ''' <summary>
    ''' Each pair of digits becomes the character with that code. The characters "-", "+", space and
    ''' the brackets become bracket tokens, and codes below 32 become "-", a digit count and the
    ''' code, e.g. "07" gives "-17" and "10" gives "-210"; proAsc reverses both forms.
    ''' </summary>
    Private Function genChr(ByVal s As String) As String

        Dim i As Integer, lt As String, msg As String

        msg = ""
        For i = 1 To Len(s) Step 2
            lt = Chr(Mid(s, i, 2))
            Select Case lt
                Case "-"
                    lt = "[m]"
                Case "+"
                    lt = "[M]"
                Case " "
                    lt = "[e]"
                Case "["
                    lt = "[[]"
                Case "]"
                    lt = "[]]"

                Case Else
                    If Asc(lt) < 32 Then
                        lt = "-" & Len(CStr(Asc(lt))) & Asc(lt)
                    End If
            End Select
            msg = msg & lt
        Next i
        genChr = msg
    End Function
    ''' <summary>
    ''' Splits the digits into halves and interleaves them, e.g. "123456" becomes "142536"; genLic
    ''' always supplies an even length.
    ''' </summary>
    Private Function genShuffle(ByVal s As String) As String

        Dim i As Integer, j As Integer, la As String, lb As String, S2 As String
        S2 = ""
        j = Len(s) / 2
        la = Mid(s, 1, j)
        lb = Mid(s, j + 1, Len(s))
        For i = 1 To Len(la)
            S2 = S2 & Mid(la, i, 1) & Mid(lb, i, 1)
        Next i
        genShuffle = S2
    End Function
    ''' <summary>
    ''' Each character becomes its code; codes under 100 get a leading digit from i Mod 8 + 2 (2 to
    ''' 9), e.g. "A" (65) at position 1 becomes "365". proChr turns a leading digit above 1 back
    ''' into "0".
    ''' </summary>
    Private Function genAsc(ByVal s As String) As String

        Dim i As Integer, lt As String, msg As String

        msg = ""
        For i = 1 To Len(s)
            lt = Asc(Mid(s, i, 1))
            If Val(lt) < 100 Then
                lt = i Mod 8 + 2 & lt
            End If
            msg = msg & lt
        Next i
        genAsc = msg
    End Function
    ''' <summary>
    ''' Runs the inverse steps in the opposite order. Reversing before un-interleaving still
    ''' restores the digit string, and a leading "{" added by genLic is removed.
    ''' </summary>
    Public Function proLic(ByVal lic As String) As String
        Dim s2 As String
        s2 = proChr(proShuffle(StrReverse(proAsc(lic))))
        If Mid(s2, 1, 1) = "{" Then s2 = Mid(s2, 2)
        proLic = s2
    End Function

    ''' <summary>
    ''' Undoes genChr: bracket tokens give back their two-digit codes, "-" escapes give back the
    ''' digits that follow them, and any other character gives its Asc value. An error stops
    ''' decoding and keeps what was built so far.
    ''' </summary>
    Private Function proAsc(ByVal s As String) As String
        Dim i As Integer, ca As Integer
        Dim lt As String

        Dim msg As String

        msg = ""
        On Error GoTo DeCoder
        For i = 1 To Len(s)
            lt = Mid(s, i, 3)
            Select Case lt
                Case "[m]"
                    msg = msg & 45
                    i = i + 2
                Case "[M]"
                    msg = msg & 43
                    i = i + 2
                Case "[e]"
                    msg = msg & 32
                    i = i + 2
                Case "[ ]"
                    msg = msg & 32
                    i = i + 2
                Case "[[]"
                    msg = msg & 91
                    i = i + 2
                Case "[]]"
                    msg = msg & 93
                    i = i + 2
                Case Else
                    lt = Mid(s, i, 1)
                    If lt = "-" Then
                        ca = Val(Mid(s, i + 1, 1))
                        If ca = 1 Then
                            ' A one-digit code is padded back to two digits, so "-17" yields "07".
                            msg = msg & "0" & Mid(s, i + 2, ca)
                        Else
                            msg = msg & Mid(s, i + 2, ca)
                        End If
                        i = i + 1 + ca
                    Else
                        msg = msg & Asc(lt)
                    End If
            End Select
        Next i
DeCoder:
        proAsc = msg
    End Function
    ''' <summary>
    ''' Odd positions form the first half and even positions the second, e.g. "142536" becomes
    ''' "123456".
    ''' </summary>
    Private Function proShuffle(ByVal s As String) As String

        Dim i As Integer, la As String, lb As String, S2 As String
        la = ""
        lb = ""
        For i = 1 To Len(s)
            If i Mod 2 = 1 Then
                la = la & Mid(s, i, 1)
            Else
                lb = lb & Mid(s, i, 1)
            End If
        Next i
        S2 = la & lb
        proShuffle = S2
    End Function
    ''' <summary>
    ''' Reads three digits at a time; a leading digit above 1 is genAsc's prefix and becomes "0",
    ''' e.g. "365" becomes "065", which gives "A". An error keeps the partial result.
    ''' </summary>
    Private Function proChr(ByVal s As String) As String
        Dim i As Integer
        Dim lt As String
        Dim msg As String

        msg = ""
        On Error GoTo Coder
        For i = 1 To Len(s) Step 3
            lt = Mid(s, i, 3)
            If Val(Mid(lt, 1, 1)) > 1 Then
                lt = "0" & Mid(lt, 2, 2)
            End If
            msg = msg & Chr(lt)
        Next i
Coder:
        proChr = msg
    End Function
    Public Function LicenseUser() As String
        UpdateEnvironment()
        LicenseUser = ArmEnviron("ALTUSERNAME")

    End Function
    Public Function LicenseType() As String
        UpdateEnvironment()
        LicenseType = ArmEnviron("LICENSETYPE")
    End Function

    Public Function LicenseDays() As String
        On Error GoTo local
        UpdateEnvironment()
        LicenseDays = ArmEnviron("DAYSLEFT")
        Exit Function
        Resume
' If the library call fails, 0 is returned and converted to the string "0".
local:  LicenseDays = 0
    End Function

    ''' <summary>
    ''' The three license values are read with errors ignored, so a failing library leaves them
    ''' empty. The splash labels are then filled: a LICENSETYPE of "LIVE" shows the user name, and
    ''' anything else shows the days left. Any error while filling the labels stops the rest
    ''' silently.
    ''' </summary>
    Public Sub fillAboutBox()
        On Error Resume Next
        Dim strLicense As String
        Dim strUser As String
        Dim strDays As String
        strLicense = LicenseType()
        strUser = LicenseUser()
        strDays = LicenseDays()
        On Error GoTo Coder
        With frmSplash
            .cmdClose.Text = locale.getMessage(155)
            .lblIssuerProduct.Text = vProdName
            .lblweb.Text = vLicense.issuerWeb
            .lblCopyright.Text = locale.getMessage(158) & vLicense.issuer & locale.getMessage(159)
            ' Shows Major.Minor.Revision; the Build number is not shown.
            .lblVersion.Text = locale.getMessage(156) & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & "." & My.Application.Info.Version.Revision
            .lblVisit.Text = locale.getMessage(160)

            If strLicense = "LIVE" Then
                .lblWarning.Text = locale.getMessage(175) & vbNewLine & strUser
            Else
                .lblWarning.Text = locale.getMessage(112) & vbNewLine & locale.getMessage(173) & " " & strDays & " " & locale.getMessage(174)
            End If
        End With
        Exit Sub
Coder:
    End Sub
    Function GetRemoteFile(ByRef fil As String, Optional ByRef showError As Boolean = True) As String
        GetRemoteFile = ""
    End Function
    ''' <summary>
    ''' The result is cached in misc.wDir; only the first call queries the API, through a
    ''' 255-character buffer cut at the first null.
    ''' </summary>
    Function WindowsDir() As String

        Dim SysDir As New VB6.FixedLengthString(255)
        Dim i As Integer
        Dim ch As String
        ch = ""
        If misc.wDir = "" Then
            GetWindowsDirectory(SysDir.Value, 255)
            For i = 1 To Len(SysDir.Value)
                If Asc(Mid(SysDir.Value, i, 1)) = 0 Then
                    Exit For
                Else
                    ch = ch & Mid(SysDir.Value, i, 1)
                End If
            Next i
            misc.wDir = ch
        End If
        WindowsDir = misc.wDir
    End Function

    Public Structure LorvoRoLicenseValues
        Public LanguageId As miscAcc.LorvoRoLanguageIds
        Public password As String
        Public LocalRegister As Boolean
        Public RegisterServer As String
        Public issuer As String
        Public issuerWeb As String
        Public appToLic As String
        Public appToLicName As String
        Public LicFile As String
        Public genLicServer As String
        Public genLicEmail As String
        Public prodKey As String
        Public prodName As String
        Public LicenseType As String
        Public licenseMode As String
        Public licenseValue As String
        Public licensedName As String
        Public licensedCompany As String
        Public silentMode As Boolean
        Public parentName As String
        Public raw As String
        Public cooked As String
        ''' <summary>
        ''' Serial(0) holds the expected serial and Serial(1) the serial read from the license file;
        ''' Initialize must run before either is indexed.
        ''' </summary>
        <VBFixedArray(1)> Public Serial() As String
        Public LocaleId As String

        Public Sub Initialize()
            ReDim Serial(1)
        End Sub
    End Structure
End Module
