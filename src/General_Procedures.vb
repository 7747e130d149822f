''' <summary>
''' The licence check, and the requests that the registration dialog leaves for frmMain_Load.
''' </summary>
Module General_Procedures

    ''' <summary>
    ''' Set by frmRegistration when the Plus edition is chosen; frmMain_Load then runs the upgrade.
    ''' </summary>
    Public UpgradeOnProgramStart As Boolean
    ''' <summary>
    ''' Set by frmRegistration when "Register" is ticked; frmMain_Load then opens the register page.
    ''' </summary>
    Public RegisterOnProgramStart As Boolean

    ''' <summary>
    ''' The licence check. An empty code stands for the code stored by frmUpgrade.cmdAccept
    ''' (RegStatus). The issued registration codes are not part of these files, so no code, typed
    ''' or stored, is accepted here.
    ''' </summary>
    Public Function CheckStatus(ByVal RegistrationCode As String) As Boolean
        CheckStatus = False
    End Function

    ''' <summary>
    ''' True in the first session of a newer version than the CurrentVersion that frmMain_Load
    ''' records, so the registration question is asked again after an upgrade. The running version
    ''' is recorded, so the next start is not taken for an upgrade.
    ''' </summary>
    Public Function SessionUpgradingKoalaEdit() As Boolean
        On Error Resume Next
        Dim RunningFile As FileVersionInfo = FileVersionInfo.GetVersionInfo(Reflection.Assembly.GetExecutingAssembly.Location)
        Dim RunningVersion As New Version(RunningFile.FileMajorPart, RunningFile.FileMinorPart, RunningFile.FileBuildPart)
        Dim StoredVersion As String = GetSetting("Koala Edit", "Settings", "CurrentVersion", "")

        SessionUpgradingKoalaEdit = False
        If StoredVersion = "" Or StoredVersion = RunningVersion.ToString Then Exit Function
        SaveSetting("Koala Edit", "Settings", "CurrentVersion", RunningVersion.ToString)
        SessionUpgradingKoalaEdit = (RunningVersion > New Version(StoredVersion))
    End Function

End Module
