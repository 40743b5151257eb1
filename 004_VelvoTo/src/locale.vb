Option Compare Text

Module locale
    '----------------------------------------------------------------------
    '   Name:   locale module
    '
    '   Auxiliary functions for various APIs
    '   Functions to make the application multilingual
    '
    '----------------------------------------------------------------------
    Private Const LOCALE_IDEFAULTANSICODEPAGE As Integer = &H1004
    Private Const LOCALE_SENGCOUNTRY As Integer = &H1002
    Private Const LOCALE_SNATIVECTRYNAME As Integer = &H8
    Private Const LOCALE_SCOUNTRY As Integer = &H6

    Private langDllHinst As Integer
    Private offset As Integer
    Private Const LNG_OFFSET As Short = 6000


    'API functions
    Declare Function LoadString Lib "user32" Alias "LoadStringA" (ByVal hInstance As Integer, ByVal wID As Integer, ByVal lpBuffer As String, ByVal nBufferMax As Integer) As Integer
    Declare Function LoadLibrary Lib "kernel32" Alias "LoadLibraryA" (ByVal lpLibFileName As String) As Integer
    Declare Function FreeLibrary Lib "kernel32" Alias "FreeLibrary" (ByVal hLibModule As Integer) As Integer
    Declare Function GetUserDefaultLangID Lib "kernel32" () As Short
    Declare Function GetUserDefaultLCID Lib "kernel32" () As Integer
    Declare Function GetThreadLocale Lib "kernel32" () As Integer
    Declare Function GetLocaleInfo Lib "kernel32" Alias "GetLocaleInfoA" (ByVal locale As Integer, ByVal LCType As Integer, ByVal lpLCData As String, ByVal cchData As Integer) As Integer
    Declare Function SetThreadLocale Lib "kernel32" (ByVal locale As Integer) As Integer
    'retrieves information about currency formatting for a specified locale;
    Declare Function GetCurrencyFormat Lib "kernel32" Alias "GetCurrencyFormatA" (ByVal locale As Integer, ByVal dwFlags As Integer, ByVal lpValue As String, ByVal lpFormat As IntPtr, ByVal lpdxCurrencyStr As String, ByVal cchdxCurrency As Integer) As Integer
    'formats a number string as a number string customized for a locale.
    Declare Function GetNumberFormat Lib "kernel32" Alias "GetNumberFormatA" (ByVal locale As Integer, ByVal dwFlags As Integer, ByVal lpValue As String, ByVal lpFormat As IntPtr, ByVal lpNumberStr As String, ByVal cchNumber As Integer) As Integer

    ''' <summary>
    ''' Formats the fixed sample 300243.24, not a caller's value. The result shows which separators
    ''' the regional settings use.
    ''' </summary>
    Function localeNumberFormat() As String
        ' VB: Returns the string that contains decimal number in locale - decimal separator is returned
        ' VBA: Numbers are formated based on the Windows regional settings for separators
        ' So there is not need for special function to get decimal separator
        ' E.g. localeNumberFormat("300243.24") returns "300 243,24" in Czech localization
        Dim tempNumFor As String = New String(Chr(0), 255)
        Dim lLocale As Integer = 0
        Dim lFlags As Integer = 0
        ' The input must use a period as the decimal separator whatever the regional settings are.
        ' The separator in the output comes from the locale.
        Dim number As String = "300243.24"
        Dim lpFormat As IntPtr = IntPtr.Zero

        ' The 255-character buffer length is passed so the API never writes past it.
        GetNumberFormat(lLocale, lFlags, number, lpFormat, tempNumFor, Len(tempNumFor))
        ' The buffer starts as all Chr(0), so the formatted text is everything before the first
        ' null character.
        localeNumberFormat = Left(tempNumFor, InStr(1, tempNumFor, Chr(0)) - 1)
    End Function

    ''' <summary>
    ''' Formats the fixed sample 300243.32 as currency, so the symbol and its position come from the
    ''' regional settings.
    ''' </summary>
    Function localeCurrencyFormat() As String
        ' VBA: Returns the string that contains currency in locale
        ' E.g. localeCurrencyFormat("300243.32" )  returns "300 243,32 Kč" in Czech localization
        Dim tempNumFor As String = New String(Chr(0), 255)
        Dim lLocale As Integer = 0
        Dim lFlags As Integer = 0
        Dim number As String = "300243.32"
        Dim lpFormat As IntPtr = IntPtr.Zero

        GetCurrencyFormat(lLocale, lFlags, number, lpFormat, tempNumFor, Len(tempNumFor))
        localeCurrencyFormat = Left(tempNumFor, InStr(1, tempNumFor, Chr(0)) - 1)
    End Function

    Sub localeUnloadDLL()
        ' Unloads dynamic lib.
        FreeLibrary(langDllHinst)
    End Sub

    Sub localeLoadDLL(ByRef vLanguageId As miscAcc.LorvoRoLanguageIds)
    End Sub

    ''' <summary>
    ''' Never raises an error. If the lookup fails, the caller gets a marker string instead of a
    ''' message.
    ''' </summary>
    Function getMessage(ByRef nMess As Integer) As String
        On Error GoTo getMessage_err

        getMessage = frmLocale.getMessage(nMess)
        Exit Function
getMessage_err:
        ' For example, nMess = 12 gives "Err|12".
        getMessage = "Err|" & CStr(nMess)
        ' Clearing here keeps the handled error from staying in Err after the function returns.
        Err.Clear()
    End Function


End Module
