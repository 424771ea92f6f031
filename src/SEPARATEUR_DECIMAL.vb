''' <summary>
''' Gets and sets the current user's decimal separator through Win32 locale calls. The setter writes
''' only "." or ",", and only when the value differs from what the getter reads.
''' </summary>
Module SEPARATEUR_DECIMAL

    Private Declare Function GetLocaleInfo Lib "kernel32" Alias "GetLocaleInfoA" (ByVal Locale As Integer, ByVal LCTYPE As Integer, ByVal lpLCData As String, ByVal cchData As Integer) As Integer
    Private Declare Function SetLocaleInfo Lib "kernel32" Alias "SetLocaleInfoA" (ByVal Locale As Integer, ByVal LCTYPE As Integer, ByVal lpLCData As String) As Integer
    Private Declare Function GetUserDefaultLCID Lib "kernel32" () As Integer
    Private Const LOCALE_SDECIMAL = 14
    Public Property DecimalSeparator() As String
        Get
            Dim result As Integer
            Dim Locale As Integer
            Locale = GetUserDefaultLCID()
            Dim lptLCData As String = ""
            ' A buffer size of zero makes GetLocaleInfo return the needed length including the
            ' null terminator, and minus one gives the text length: "," needs 2, giving 1.
            result = GetLocaleInfo(Locale, LOCALE_SDECIMAL, lptLCData, 0) - 1
            DecimalSeparator = Space(result + 1)
            GetLocaleInfo(Locale, LOCALE_SDECIMAL, DecimalSeparator, result + 1)
            DecimalSeparator = Left(DecimalSeparator, result)
        End Get
        Set(ByVal Value As String)
            ' Reads through the getter, so each set queries the locale first.
            If Value <> DecimalSeparator Then
                If Value = "." Or Value = "," Then
                    Dim Locale As Integer
                    Locale = GetUserDefaultLCID()
                    SetLocaleInfo(Locale, LOCALE_SDECIMAL, Value)
                End If
            End If
        End Set
    End Property

End Module
