''' <summary>
''' What the forms share: the format options, the dialogs, the HTML color tables, the registry
''' helpers and the Windows screen calls that frmMain makes.
''' </summary>
Module Main

#Region " Options "

    ' The start values are the ones the Options dialog's designer shows.
    Public voValSep As String = ";"
    Public voEqualSep As String = "="
    Public voSpace As String = ""
    Public voCompNames As Boolean = False
    Public voDecimal As Integer = 0
    Public voTimer As Integer = 75

    ' Beside the Settings key that frmMain.SaveSettings writes.
    Private Const OptionsKey As String = "SOFTWARE\Valmelor\Color Picker Pro\1\Options\"

#End Region

#Region " Dialogs and Tables "

    ' Made once. The dialogs hide rather than close, so the same instance is shown again.
    Public vfrmOptions As New frmOptions
    Public vfrmAbout As New frmAbout
    Public vfrmRegister As New frmRegister

    ' frmMain.LoadFiles gives these their columns.
    Public dtHTML As New DataTable
    Public dtExtHTML As New DataTable

#End Region

#Region " Registry "

    ''' <summary>
    ''' Reads a value under HKEY_CURRENT_USER. A missing key or value gives "", which the callers
    ''' read as "keep the default". Reserved is taken in the form the callers use (they all pass
    ''' False) and changes nothing.
    ''' </summary>
    Public Function GetKeyValue(ByVal KeyPath As String, ByVal ValueName As String, ByVal Reserved As Boolean) As String
        Using key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(KeyPath)
            If key Is Nothing Then Return ""
            Return CStr(key.GetValue(ValueName, ""))
        End Using
    End Function

    ''' <summary>
    ''' Writes a value under HKEY_CURRENT_USER, creating the key when it is missing.
    ''' </summary>
    Public Sub SetKeyValue(ByVal KeyPath As String, ByVal ValueName As String, ByVal Value As String)
        Using key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(KeyPath)
            key.SetValue(ValueName, Value)
        End Using
    End Sub

    Public Sub SaveOptions()
        SetKeyValue(OptionsKey, "ValSep", voValSep)
        SetKeyValue(OptionsKey, "EqualSep", voEqualSep)
        SetKeyValue(OptionsKey, "Space", voSpace)
        SetKeyValue(OptionsKey, "CompNames", CStr(voCompNames))
        SetKeyValue(OptionsKey, "Decimal", CStr(voDecimal))
        SetKeyValue(OptionsKey, "Timer", CStr(voTimer))
    End Sub

    ''' <summary>
    ''' Reads back what SaveOptions writes. As in frmMain.LoadSettings, a missing value keeps the
    ''' current one.
    ''' </summary>
    Public Sub LoadOptions()
        Dim iResult As String

        iResult = GetKeyValue(OptionsKey, "ValSep", False)
        If iResult <> "" Then voValSep = iResult
        iResult = GetKeyValue(OptionsKey, "EqualSep", False)
        If iResult <> "" Then voEqualSep = iResult
        iResult = GetKeyValue(OptionsKey, "Space", False)
        If iResult <> "" Then voSpace = iResult
        iResult = GetKeyValue(OptionsKey, "CompNames", False)
        If iResult <> "" Then voCompNames = CBool(iResult)
        iResult = GetKeyValue(OptionsKey, "Decimal", False)
        If iResult <> "" Then voDecimal = CInt(iResult)
        iResult = GetKeyValue(OptionsKey, "Timer", False)
        If iResult <> "" Then voTimer = CInt(iResult)
    End Sub

#End Region

#Region " Windows Calls "

    ' On Windows these are the system's own. Under Mono, ColorPickerPro.exe.config maps user32
    ' and gdi32 to the X11 stand-in built from stubs/winscreen.c.
    Public Structure POINTAPI
        Dim X As Integer
        Dim Y As Integer
    End Structure

    Public Const SRCCOPY As Integer = &HCC0020

    Public Declare Function GetDC Lib "user32" (ByVal hwnd As Integer) As Integer
    Public Declare Function ReleaseDC Lib "user32" (ByVal hwnd As Integer, ByVal hdc As Integer) As Integer
    Public Declare Function GetCursorPos Lib "user32" (ByRef lpPoint As POINTAPI) As Integer
    Public Declare Function GetPixel Lib "gdi32" (ByVal hdc As Integer, ByVal x As Integer, ByVal y As Integer) As Integer
    Public Declare Function StretchBlt Lib "gdi32" (ByVal hdc As Integer, ByVal x As Integer, ByVal y As Integer, ByVal nWidth As Integer, ByVal nHeight As Integer, ByVal hSrcDC As Integer, ByVal xSrc As Integer, ByVal ySrc As Integer, ByVal nSrcWidth As Integer, ByVal nSrcHeight As Integer, ByVal dwRop As Integer) As Integer

#End Region

End Module
