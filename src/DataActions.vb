''' <summary>
''' Product data and the trial state that the forms share. CheckCopy sets the trial state at
''' start-up from what RegTrial stored for the current user.
''' </summary>
Module DataActions
    ' OVERVIEW: Product strings, trial length and licence state.

    Public Const __ProductName As String = "TIFF to PDF Converter"
    Public Const __Version As String = "1.0"
    Public Const __Copyright As String = "Copyright © Sample Vendor Ltd. All rights reserved."
    Public Const __ProductWebsite As String = "https://www.product-site.example"
    Public Const __Purchase As String = __ProductWebsite & "/buy"
    Public Const __Contact As String = __ProductWebsite & "/contact"
    Public Const __ProductHelp As String = __ProductWebsite & "/help"
    ' Folder names under LocalApplicationData, where the installer puts magick.exe.
    Public Const __AppDataFolder As String = "Sample Vendor"
    Public Const __AppDataProductName As String = __ProductName
    Public ReadOnly __DefaultOutputFolder As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), __ProductName)

    ' Trial length in days.
    Public Const TD As Integer = 15
    ' Days left and trial mode. Until CheckCopy has read the stored state the trial counts as
    ' expired, so a failed check never unlocks anything.
    Public DL As Integer = 0
    Public IsTrial As Boolean = True

    ' The key lies outside My.Settings, so Restore Defaults cannot clear it.
    Private ReadOnly __TrialKey As String = "HKEY_CURRENT_USER\Software\" & __AppDataFolder & "\" & __AppDataProductName

    Public Sub CheckCopy()
        ' OVERVIEW: Reads the stored licence state. The first run stores the trial's start date;
        ' "FWT" means activated.
        Dim state As String = Microsoft.Win32.Registry.GetValue(__TrialKey, "Trial", Nothing)

        If state Is Nothing Then
            state = Date.Today.ToString("yyyy-MM-dd", Globalization.CultureInfo.InvariantCulture)
            RegTrial(state)
        End If

        If state = "FWT" Then
            IsTrial = False
        Else
            IsTrial = True
            DL = Math.Max(0, TD - (Date.Today - Date.ParseExact(state, "yyyy-MM-dd", Globalization.CultureInfo.InvariantCulture)).Days)
        End If
    End Sub

    Public Sub RegTrial(pValue As String)
        ' OVERVIEW: Stores the licence state for the current user.
        Microsoft.Win32.Registry.SetValue(__TrialKey, "Trial", pValue)
    End Sub

    Public Function ValidateKey(pKey As String) As Boolean
        ' OVERVIEW: Asks the vendor's licence server whether the key is valid.
        Return LicenseServer.IsValidKey(pKey)
    End Function

End Module
