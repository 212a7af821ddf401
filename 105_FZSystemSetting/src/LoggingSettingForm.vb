''' <summary>
''' LoggingSettingForm class have Logging setting functions
''' </summary>
''' <remarks></remarks>
Public Class LoggingSettingForm
    Inherits FZ_SysSetFormBase

#Region "(1)Definition of constant, enumeration, structure."

#End Region

#Region "(2)Definition of variable."
#End Region

#Region "(3)Definition of public property procedure"

#End Region

#Region "(4)Definition of public function, sub routine."

#Region "Constructor and destructor."
    ''' <summary>
    ''' Constructor
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
        ' The base constructor runs first, then InitializeComponent creates the designer controls.
        ' That must happen before SetupMenuLabel and SetLoggingData below, because both of them
        ' write straight into those controls.
        MyBase.New()

        InitializeComponent()
        'Variable initialization
        mustRestart = False
        'Open Language data file
        OpenTextData("FZ-SystemSetting")
        ' GetText reads from the language data opened on the line above, so this call and every
        ' later caption lookup depend on that order. Form_FormClosed releases the same data with
        ' CloseTextData.
        _pageName = GetText("LoggingSettingTitle")
        'Setup menu items
        SetupMenuLabel()
        ' Loading stored values checks radios and sets values on the controls. Each change raises
        ' that control's handler, so SetChangeSetting and ChangeEnabledImgFileDialog already run
        ' here, during construction, whenever a loaded value differs from the designer default.
        SetLoggingData()

        ' Ties TabSwitchBtn to tabLogging, the tab control that holds the image and data tabs
        ' captioned in SetupMenuLabel.
        TabSwitchBtn.TabControl = tabLogging

    End Sub

    ''' <summary>
    ''' Override Form close processing
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Form_FormClosed(ByVal sender As System.Object, _
                                ByVal e As System.Windows.Forms.FormClosedEventArgs) _
                                Handles MyBase.FormClosed
        ' Pairs with OpenTextData in the constructor and runs once, when the form has closed.
        CloseTextData()
    End Sub

#End Region

#Region "Initialize and finalize process."
#End Region

#Region "Others."

#End Region

#Region "System setting override methods."
    ''' <summary>
    ''' Initialize setting value.
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub InitializeSetting()

        ' Registers a default value for each key, grouped under the "Logging" and
        ' "FtpImageLogging" sections that SetLoggingData reads back. The numeric defaults "0" are
        ' what the Integer.Parse calls there for imageLoggingJudge and imageLoggingScene expect.
        ' imageLoggingFormat, imageLoggingJpegQuality, imageLoggingPngLevel and imageLoggingType
        ' get no default here. SetLoggingData covers the format and type with Case Else and Else
        ' fallbacks, and wraps the quality and level in Try blocks.
        FZ_FormBase.FZ_FormBase.AddSystemData("Logging", "imageLogging", "0")
        FZ_FormBase.FZ_FormBase.AddSystemData("Logging", "imageLoggingDirectory", "")
        FZ_FormBase.FZ_FormBase.AddSystemData("Logging", "imageLoggingHeader", "")
        FZ_FormBase.FZ_FormBase.AddSystemData("Logging", "imageLoggingJudge", "0")
        FZ_FormBase.FZ_FormBase.AddSystemData("Logging", "imageLoggingScene", "0")
        FZ_FormBase.FZ_FormBase.AddSystemData("Logging", "imageLoggingPriority", "0")
        FZ_FormBase.FZ_FormBase.AddSystemData("Logging", "dataLogging", "0")
        ' The data directory starts as "?", the same text SetLoggingData shows in the image folder
        ' box off WinCE when no image directory is stored.
        FZ_FormBase.FZ_FormBase.AddSystemData("Logging", "dataLoggingDirectory", "?")
        ' FTP logging starts disabled, with user "Anonymous", port 21 and active mode (passiveMode
        ' "0"). The empty serverIpAddress makes the split in SetLoggingData fail to produce four
        ' usable octets, so all four address boxes show 0.
        FZ_FormBase.FZ_FormBase.AddSystemData("FtpImageLogging", "enabled", "0")
        FZ_FormBase.FZ_FormBase.AddSystemData("FtpImageLogging", "serverIpAddress", "")
        FZ_FormBase.FZ_FormBase.AddSystemData("FtpImageLogging", "userName", "Anonymous")
        FZ_FormBase.FZ_FormBase.AddSystemData("FtpImageLogging", "password", "")
        FZ_FormBase.FZ_FormBase.AddSystemData("FtpImageLogging", "portNo", "21")
        FZ_FormBase.FZ_FormBase.AddSystemData("FtpImageLogging", "proxyName", "")
        FZ_FormBase.FZ_FormBase.AddSystemData("FtpImageLogging", "passiveMode", "0")
        FZ_FormBase.FZ_FormBase.AddSystemData("FtpImageLogging", "targetDirectory", "")

    End Sub

    ''' <summary>
    ''' Load setting value.
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub LoadSetting()

        Try
        Catch ex As Exception

            'Shared message form processing
            Dim str1 As String
            Dim str2 As String
            ' The title and a two-line body, joined with CRLF, come from the language data opened
            ' in the constructor. They are shown with a single OK button.
            str1 = GetText("ErrorTitle")
            str2 = GetText("ErrorMemory1") & vbCrLf _
               & GetText("ErrorMemory2")
            'Show message
            ShowMsg(str1, _
                    str2, _
                    ConfirmForm.BUTTON_TYPE.OK, _
                    False)
        End Try
    End Sub

    ''' <summary>
    ''' Save setting value.
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub SaveSetting()


        ' The control values are copied into system data before MyBase.SaveSetting runs, so
        ' whatever the base does with system data sees the new values rather than the previous
        ' ones.
        SaveLoggingData()
        MyBase.SaveSetting()

    End Sub

#End Region

#End Region

#Region "(5)Definition of private function, sub routine."

#Region "Initialize form."
    ''' <summary>
    ''' Set the information of root folder
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub LoggingSettingForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        'Set root folder of folder browser
        fldImagePath.RootFolder = GetFolderPath(FOLDERNAME.Root)
        ' Both folder pickers browse from the same root, obtained from
        ' GetFolderPath(FOLDERNAME.Root), when the form loads.
        fldDataPath.RootFolder = GetFolderPath(FOLDERNAME.Root)
    End Sub
    ''' <summary>
    ''' On WinCE, a chosen data folder without a leading backslash gets one, e.g. "Storage Card"
    ''' becomes "\Storage Card". That assignment raises ValueChanged again. On the second pass the
    ''' name already starts with "\", so the If is false and the nesting stops after one level.
    ''' SetChangeSetting therefore runs twice for such a change.
    ''' </summary>
    Private Sub fldDataPath_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fldDataPath.ValueChanged
        Dim tmpPath As String
        tmpPath = fldDataPath.FolderName
        If (System.Environment.OSVersion.Platform = System.PlatformID.WinCE And _
            Not tmpPath.Chars(0) = "\") Then
            fldDataPath.FolderName = "\" & tmpPath
        End If
        SetChangeSetting()
    End Sub
    ''' <summary>
    ''' Same rule as the data folder. A WinCE name lacking a leading backslash is rewritten once,
    ''' and the re-raised event then passes straight through to SetChangeSetting.
    ''' </summary>
    Private Sub fldImagePath_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fldImagePath.ValueChanged
        Dim tmpPath As String
        tmpPath = fldImagePath.FolderName
        If (System.Environment.OSVersion.Platform = System.PlatformID.WinCE And _
            Not tmpPath.Chars(0) = "\") Then
            fldImagePath.FolderName = "\" & tmpPath
        End If
        SetChangeSetting()
    End Sub

    ''' <summary>
    ''' Every destination change recomputes the enabled state from all three destination radios at
    ''' once. This makes the outcome independent of which radio's CheckedChanged fires first.
    ''' </summary>
    Private Sub rdoSaveMem_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoSaveMem.CheckedChanged
        ChangeEnabledImgFileDialog()
        SetChangeSetting()
    End Sub
    Private Sub rdoSaveFile_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoSaveFile.CheckedChanged
        ChangeEnabledImgFileDialog()
        SetChangeSetting()
    End Sub
    ''' <summary>
    ''' The image save-mode radios only mark the setting as changed. Their state is turned into "0",
    ''' "1" or "2" in SaveLoggingData.
    ''' </summary>
    Private Sub rdoImgNotSave_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoImgNotSave.CheckedChanged
        SetChangeSetting()
    End Sub
    Private Sub rdoImgCaseNG_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoImgCaseNG.CheckedChanged
        SetChangeSetting()
    End Sub
    Private Sub rdoImgSaveAll_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoImgSaveAll.CheckedChanged
        SetChangeSetting()
    End Sub
    ''' <summary>
    ''' The prefix is not validated while typing. PreSaveSettingCheck rejects forbidden file-name
    ''' characters only when saving.
    ''' </summary>
    Private Sub skbImagePrefix_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles skbImagePrefix.ValueChanged
        SetChangeSetting()
    End Sub

    ''' <summary>
    ''' Using the scene name as a folder depends on scene switching, so that checkbox is usable only
    ''' while chkSwitchScn is checked. Its tick survives being disabled, but SaveLoggingData writes
    ''' imageLoggingScene "0" whenever scene switching is off.
    ''' </summary>
    Private Sub chkSwitchScn_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSwitchScn.CheckedChanged
        SetChangeSetting()
        Me.chkUseSceneNameFolder.Enabled = Me.chkSwitchScn.Checked
    End Sub
    ''' <summary>
    ''' Only marks a change. Combined with chkSwitchScn it decides between the values 1 and 2 of
    ''' imageLoggingScene.
    ''' </summary>
    Private Sub chkUseSceneNameFolder_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkUseSceneNameFolder.CheckedChanged
        SetChangeSetting()
    End Sub
    Private Sub chkSwitchJudge_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSwitchJudge.CheckedChanged
        SetChangeSetting()
    End Sub

    ''' <summary>
    ''' FTP joins the other two destination radios in ChangeEnabledImgFileDialog, so the address,
    ''' user, password, port, mode and target directory controls are enabled only while FTP is
    ''' chosen.
    ''' </summary>
    Private Sub rdoSaveFtp_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoSaveFtp.CheckedChanged
        ChangeEnabledImgFileDialog()
        SetChangeSetting()
    End Sub

    ''' <summary>
    ''' The connection-mode choice is read back in SaveLoggingData as passiveMode "0" for active and
    ''' "1" for passive.
    ''' </summary>
    Private Sub rdoFtpConnectMode_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoFtpConnectModeActive.CheckedChanged, rdoFtpConnectModeActive.CheckedChanged
        SetChangeSetting()
    End Sub

    ''' <summary>
    ''' One handler serves the three FTP text boxes: target directory, password and user name.
    ''' </summary>
    Private Sub skbFtpSoftKeyboard_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles skbFtpSaveTargetDirectory.ValueChanged, skbFtpPassword.ValueChanged, skbFtpUserName.ValueChanged
        SetChangeSetting()
    End Sub
    ''' <summary>
    ''' The port and the four address octets share this handler. The octets are joined into a dotted
    ''' string only at save time, by makeIPstr.
    ''' </summary>
    Private Sub num_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numFtpPortNumber.ValueChanged, numFtpIP1.ValueChanged, numFtpIP2.ValueChanged, numFtpIP3.ValueChanged, numFtpIP4.ValueChanged
        SetChangeSetting()
    End Sub

    ''' <summary>
    ''' The priority radios map to imageLoggingPriority "0" for logging and "1" for measurement,
    ''' both in SetLoggingData and in SaveLoggingData.
    ''' </summary>
    Private Sub rdoLoggingPriority_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoLoggingPriority.CheckedChanged
        SetChangeSetting()
    End Sub
    Private Sub rdoMeasurePriority_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoMeasurePriority.CheckedChanged
        SetChangeSetting()
    End Sub

    ''' <summary>
    ''' IFZ and BFZ have no tuning control of their own, so their handlers only mark the change.
    ''' </summary>
    Private Sub rdoFileFormatIFZ_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoFileFormatIFZ.CheckedChanged
        SetChangeSetting()
    End Sub
    Private Sub rdoFileFormatBFZ_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoFileFormatBFZ.CheckedChanged
        SetChangeSetting()
    End Sub
    ''' <summary>
    ''' The JPEG quality slider is usable only while JFZ is both checked and enabled. Unchecking JFZ
    ''' raises this handler too, which disables the slider again.
    ''' </summary>
    Private Sub rdoFileFormatJFZ_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoFileFormatJFZ.CheckedChanged
        sldJpegQuality.Enabled = (rdoFileFormatJFZ.Checked And rdoFileFormatJFZ.Enabled)
        SetChangeSetting()
    End Sub
    ''' <summary>
    ''' The slider's Measurement is saved as imageLoggingJpegQuality whatever format is chosen.
    ''' </summary>
    Private Sub sldJpegQuality_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sldJpegQuality.ValueChanged
        SetChangeSetting()
    End Sub
    ''' <summary>
    ''' Mirrors the JFZ rule. The PNG level slider is enabled only while PFZ is checked and enabled,
    ''' and is disabled again when another format is picked.
    ''' </summary>
    Private Sub rdoFileFormatPFZ_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoFileFormatPFZ.CheckedChanged
        sldPNGLevel.Enabled = (rdoFileFormatPFZ.Checked And rdoFileFormatPFZ.Enabled)
        SetChangeSetting()
    End Sub
    Private Sub sldPNGLevel_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sldPNGLevel.ValueChanged
        SetChangeSetting()
    End Sub

    ''' <summary>
    ''' Single and multiple map to the text values "single" and "multiple" of imageLoggingType.
    ''' </summary>
    Private Sub rdoimageLoggingTypeSingle_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoimageLoggingTypeSingle.CheckedChanged
        SetChangeSetting()
    End Sub
    Private Sub rdoimageLoggingTypeMultiple_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoimageLoggingTypeMultiple.CheckedChanged
        SetChangeSetting()
    End Sub


    ''' <summary>
    ''' The data-logging radios use the same 0, 1, 2 encoding as the image radios and are stored
    ''' under dataLogging.
    ''' </summary>
    Private Sub rdoDataNotSave_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoDataNotSave.CheckedChanged
        SetChangeSetting()
    End Sub
    Private Sub rdoDataCaseNG_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoDataCaseNG.CheckedChanged
        SetChangeSetting()
    End Sub
    Private Sub rdoDataSaveAll_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoDataSaveAll.CheckedChanged
        SetChangeSetting()
    End Sub

#End Region

#Region "TextData setup (set label data)."

    ''' <summary>
    ''' Set Label text for language selection
    ''' </summary>
    ''' <remarks></remarks>
    Friend Sub SetupMenuLabel()

        'Setup label text
        Me.Text = GetText("LoggingSettingTitle")

        ' Every caption is looked up by key in the language data. The image and data tabs reuse
        ' the same keys for not-save, save-all and NG-only, and for the save-folder label, so both
        ' tabs show identical wording.
        Me.tabImage.Text = GetText("LoggingSettingTabImage")
        Me.tabData.Text = GetText("LoggingSettingTabData")

        Me.rdoImgNotSave.Text = GetText("LoggingSettingNotSave")
        Me.rdoImgSaveAll.Text = GetText("LoggingSettingSaveALL")
        Me.rdoImgCaseNG.Text = GetText("LoggingSettingSaveCaseNG")

        Me.rdoDataNotSave.Text = GetText("LoggingSettingNotSave")
        Me.rdoDataSaveAll.Text = GetText("LoggingSettingSaveALL")
        Me.rdoDataCaseNG.Text = GetText("LoggingSettingSaveCaseNG")

        Me.lblImageFolder.Text = GetText("LoggingSettingSaveFolder")
        Me.lblDataFolder.Text = GetText("LoggingSettingSaveFolder")
        Me.lblImagePrefix.Text = GetText("LoggingSettingSavePrefix")
        Me.chkSwitchJudge.Text = GetText("LoggingSettingSaveSwitchJudge")
        Me.chkSwitchScn.Text = GetText("LoggingSettingSaveSwitchScene")
        Me.chkUseSceneNameFolder.Text = GetText("LoggingSettingUseSceneName")

        Me.pnlMeasureMode.TitleText = GetText("LoggingSettingMode")
        Me.rdoLoggingPriority.Text = GetText("LoggingSettingLogging")
        Me.rdoMeasurePriority.Text = GetText("LoggingSettingMeasure")

        Me.pnlImgSaveIn.TitleText = GetText("LoggingSettingSaveDestination")
        Me.pnlDataSaveIn.TitleText = GetText("LoggingSettingSaveDestination")

        Me.rdoSaveMem.Text = GetText("LoggingSettingSaveMem")
        Me.rdoSaveFile.Text = GetText("LoggingSettingSaveFile")

        Me.btnUpdate.Text = GetText("MenuUpdate")

        Me.pnlImageFormat.TitleText = GetText("LoggingSettingImageFormat")
        Me.lblJpegQuarity.Text = GetText("LoggingSettingJpegQuarity")
        Me.lblPNGLevel.Text = GetText("LoggingSettingPNGLevel")

        Me.pnlImageLoggingType.TitleText = GetText("LoggingSettingImageType")
        Me.rdoimageLoggingTypeSingle.Text = GetText("LoggingSettingImageTypeS")
        Me.rdoimageLoggingTypeMultiple.Text = GetText("LoggingSettingImageTypeM")
        Me.pnlImageFileName.TitleText = GetText("LoggingSettingFileName")
        Me.pnlImageFolderAllocation.TitleText = GetText("LoggingSettingSaveSwitchFolder")

        ' The FTP captions are set even when FTP is not the chosen destination. Only their enabled
        ' state changes later.
        Me.rdoSaveFtp.Text = GetText("LoggingSettingSaveFtp")
        Me.lblFtpIPAddress.Text = GetText("LoggingSettingFtpIPAddress")
        Me.lblFtpUserName.Text = GetText("LoggingSettingFtpUserName")
        Me.lblFtpPassword.Text = GetText("LoggingSettingFtpPassword")
        Me.lblFtpPortNumber.Text = GetText("LoggingSettingFtpPortNumber")
        Me.lblFtpConnectMode.Text = GetText("LoggingSettingFtpConnectMode")
        Me.rdoFtpConnectModeActive.Text = GetText("LoggingSettingFtpConnectModeActive")
        Me.rdoFtpConnectModePassive.Text = GetText("LoggingSettingFtpConnectModePassive")
        Me.lblFtpSaveTargetDirectory.Text = GetText("LoggingSettingFtpSaveTargetDirectory")
    End Sub

    ''' <summary>
    ''' Set the stored logging settings to the controls
    ''' </summary>
    ''' <remarks></remarks>
    Friend Sub SetLoggingData()

        ' One buffer is reused for every key. Each GetSystemData call replaces its content with
        ' the value stored under the given section and key.
        Dim tmpStr As String = ""
        FZ_FormBase.FZ_FormBase.GetSystemData("Logging", "imageLogging", tmpStr)
        ' Image logging mode: "0" means do not save, "1" means save on NG, "2" means save all. Any
        ' other value checks no radio here.
        If tmpStr = "0" Then
            Me.rdoImgNotSave.Checked = True
        ElseIf tmpStr = "1" Then
            Me.rdoImgCaseNG.Checked = True
        ElseIf tmpStr = "2" Then
            Me.rdoImgSaveAll.Checked = True
        End If

        '[FTP IMAGE Logging Setting] チェック
        FZ_FormBase.FZ_FormBase.GetSystemData("FtpImageLogging", "enabled", tmpStr)
        ' An FTP flag of "1" wins over any stored image directory. Otherwise an empty directory
        ' selects memory and a non-empty one selects storage. This mirrors SaveLoggingData, which
        ' stores an empty imageLoggingDirectory for both memory and FTP.
        If tmpStr = "1" Then

            '画像記録先にFTPを設定
            Me.rdoSaveFtp.Checked = True
        Else
            FZ_FormBase.FZ_FormBase.GetSystemData("Logging", "imageLoggingDirectory", tmpStr)
            ' In Visual Basic a string compared with Nothing is treated as empty, so both tests
            ' accept the same values.
            If tmpStr = "" Or tmpStr = Nothing Then

                '画像記録先に本体メモリを設定
                Me.rdoSaveMem.Checked = True
            Else

                '画像記録先にストレージを設定
                Me.rdoSaveFile.Checked = True
            End If
        End If

        ' An empty stored directory shows "?" on other platforms and the RAM disk path on WinCE.
        ' Assigning FolderName raises fldImagePath_ValueChanged, which may prepend a backslash on
        ' WinCE.
        FZ_FormBase.FZ_FormBase.GetSystemData("Logging", "imageLoggingDirectory", tmpStr)
        'Image Folder
        If tmpStr = "" Then
            If Environment.OSVersion.Platform <> PlatformID.WinCE Then
                Me.fldImagePath.FolderName = "?"
            Else
                Me.fldImagePath.FolderName = GetFolderPath(FOLDERNAME.RAMDisk)
            End If

        Else
            Me.fldImagePath.FolderName = tmpStr
        End If
        FZ_FormBase.FZ_FormBase.GetSystemData("Logging", "imageLoggingHeader", tmpStr)
        Me.skbImagePrefix.TextString = tmpStr
        'Image Switch Judge/Scene
        FZ_FormBase.FZ_FormBase.GetSystemData("Logging", "imageLoggingJudge", tmpStr)
        ' Any non-zero number turns judge switching on. A value that is not an integer makes
        ' Integer.Parse throw out of this method, and with it out of the constructor.
        If Integer.Parse(tmpStr) = 0 Then
            Me.chkSwitchJudge.Checked = False
        Else
            Me.chkSwitchJudge.Checked = True
        End If

        FZ_FormBase.FZ_FormBase.GetSystemData("Logging", "imageLoggingScene", tmpStr)
        ' Scene encoding: 1 means switch by scene, 2 means switch and also use a scene-name
        ' folder, and every other number means off. SaveLoggingData writes the reverse mapping.
        Select Case Integer.Parse(tmpStr)
            Case 1
                Me.chkSwitchScn.Checked = True
                ' Checking chkSwitchScn raises its handler, which enables chkUseSceneNameFolder to
                ' match.
                Me.chkUseSceneNameFolder.Checked = False
            Case 2
                Me.chkSwitchScn.Checked = True
                Me.chkUseSceneNameFolder.Checked = True
            Case Else
                Me.chkSwitchScn.Checked = False
                Me.chkUseSceneNameFolder.Checked = False
        End Select


        FZ_FormBase.FZ_FormBase.GetSystemData("Logging", "imageLoggingPriority", tmpStr)
        ' "0" selects logging priority and "1" selects measurement priority. Other values leave
        ' both radios as they were.
        If tmpStr = "0" Then
            Me.rdoLoggingPriority.Checked = True
        ElseIf tmpStr = "1" Then
            Me.rdoMeasurePriority.Checked = True
        End If


        'Data Folder
        FZ_FormBase.FZ_FormBase.GetSystemData("Logging", "dataLoggingDirectory", tmpStr)
        ' The data folder is shown exactly as stored, with no platform default. On WinCE the
        ' ValueChanged handler may still add a leading backslash.
        Me.fldDataPath.FolderName = tmpStr

        ' Same 0, 1, 2 encoding as imageLogging, applied to the data-logging radios.
        FZ_FormBase.FZ_FormBase.GetSystemData("Logging", "dataLogging", tmpStr)
        If tmpStr = "0" Then
            Me.rdoDataNotSave.Checked = True
        ElseIf tmpStr = "1" Then
            Me.rdoDataCaseNG.Checked = True

        ElseIf tmpStr = "2" Then
            Me.rdoDataSaveAll.Checked = True
        End If

        '*** Image Logging Format ***
        FZ_FormBase.FZ_FormBase.GetSystemData("Logging", "imageLoggingFormat", tmpStr)
        ' The format is matched case-insensitively, so "JFZ" and "jfz" both select JPEG. Unknown
        ' text falls back to IFZ, the same fallback SaveLoggingData uses in its Case Else.
        Select Case tmpStr.ToLower
            Case "ifz"
                Me.rdoFileFormatIFZ.Checked = True
            Case "bfz"
                Me.rdoFileFormatBFZ.Checked = True
            Case "jfz"
                Me.rdoFileFormatJFZ.Checked = True
            Case "pfz"
                Me.rdoFileFormatPFZ.Checked = True
            Case Else
                Me.rdoFileFormatIFZ.Checked = True
        End Select
        ' The empty Catch means a missing or unconvertible quality leaves the slider at its
        ' current value instead of aborting the load. The PNG level below is handled the same way.
        Try
            FZ_FormBase.FZ_FormBase.GetSystemData("Logging", "imageLoggingJpegQuality", tmpStr)
            Me.sldJpegQuality.Measurement = tmpStr
        Catch
        End Try
        Try
            FZ_FormBase.FZ_FormBase.GetSystemData("Logging", "imageLoggingPngLevel", tmpStr)
            Me.sldPNGLevel.Measurement = tmpStr
        Catch
        End Try
        FZ_FormBase.FZ_FormBase.GetSystemData("Logging", "imageLoggingType", tmpStr)
        ' Only "multiple", in any letter case, selects multiple images. Every other value,
        ' including empty, selects single.
        If tmpStr.ToLower = "multiple" Then
            Me.rdoimageLoggingTypeMultiple.Checked = True
        Else '初期値 "single"
            Me.rdoimageLoggingTypeSingle.Checked = True
        End If

        'IP Address
        Dim tmp() As String
        FZ_FormBase.FZ_FormBase.GetSystemData("FtpImageLogging", "serverIpAddress", tmpStr)
        Try
            tmp = tmpStr.Split(".")
            Me.numFtpIP1.Value = tmp(0)
            Me.numFtpIP2.Value = tmp(1)
            Me.numFtpIP3.Value = tmp(2)
            Me.numFtpIP4.Value = tmp(3)
        Catch ex As Exception
            Me.numFtpIP1.Value = 0
            Me.numFtpIP2.Value = 0
            Me.numFtpIP3.Value = 0
            Me.numFtpIP4.Value = 0
        End Try
        'User name
        FZ_FormBase.FZ_FormBase.GetSystemData("FtpImageLogging", "userName", tmpStr)
        ' The user name and password are shown in the soft-keyboard boxes as stored.
        Me.skbFtpUserName.TextString = tmpStr
        'Password
        FZ_FormBase.FZ_FormBase.GetSystemData("FtpImageLogging", "password", tmpStr)
        Me.skbFtpPassword.TextString = tmpStr
        'Port No.
        FZ_FormBase.FZ_FormBase.GetSystemData("FtpImageLogging", "portNo", tmpStr)
        ' The port text is converted implicitly to the control's Value. It is not wrapped in Try,
        ' so a non-numeric value throws out of the method.
        Me.numFtpPortNumber.Value = tmpStr
        '[FTP IMAGE Logging Setting] ConnectMode
        FZ_FormBase.FZ_FormBase.GetSystemData("FtpImageLogging", "passiveMode", tmpStr)
        ' "0" selects active mode and "1" selects passive mode. Other values leave both radios
        ' untouched.
        If tmpStr = "0" Then
            Me.rdoFtpConnectModeActive.Checked = True
        ElseIf tmpStr = "1" Then
            Me.rdoFtpConnectModePassive.Checked = True
        End If
        '[FTP IMAGE Logging Setting] Folder
        FZ_FormBase.FZ_FormBase.GetSystemData("FtpImageLogging", "targetDirectory", tmpStr)
        Me.skbFtpSaveTargetDirectory.TextString = tmpStr

    End Sub

    ''' <summary>
    ''' Splitting the prefix on the forbidden characters gives more than one part exactly when at
    ''' least one of them is present. "A:B" yields 2 parts, so a message is shown and False is
    ''' returned. "ABC" or an empty prefix yields 1 part and passes.
    ''' </summary>
    Public Overrides Function PreSaveSettingCheck() As Boolean
        ' The doubled quote at the end of the literal is Visual Basic's escape for a single
        ' double-quote character, which is also forbidden.
        Const InvalidFileNameChars As String = "\/:*?<>|"""

        If Me.skbImagePrefix.TextString.Split(InvalidFileNameChars.ToCharArray).Length > 1 Then
            FZ_CustomControl.MessageDialog.Show(GetText("LoggingSettinPrefixErr"), _
                               Me.lblImagePrefix.Text)
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' Save logging settings
    ''' </summary>
    ''' <remarks></remarks>
    Friend Sub SaveLoggingData()

        Dim tmpStr As String = ""

        ' Reverse of the mapping in SetLoggingData: not-save is "0", NG-only is "1", save-all is
        ' "2".
        If Me.rdoImgNotSave.Checked = True Then
            tmpStr = "0"
        ElseIf Me.rdoImgCaseNG.Checked = True Then
            tmpStr = "1"
        ElseIf Me.rdoImgSaveAll.Checked = True Then
            tmpStr = "2"
        End If
        FZ_FormBase.FZ_FormBase.SetSystemData("Logging", "imageLogging", tmpStr)

        ' The destination is encoded over three keys. Memory stores an empty directory with FTP
        ' "0". Storage stores the folder name with FTP "0". FTP stores an empty directory with FTP
        ' "1". The folder box text goes to imageLoggingDirectorySub in the "PanDA" section for
        ' memory and FTP, and for storage when it is non-empty.
        Dim tmpSubDirectoryStr As String = ""
        Dim ftpEnableStr As String = "0"
        If Me.rdoSaveMem.Checked = True Then
            tmpStr = ""
            tmpSubDirectoryStr = Me.fldImagePath.FolderName
            ftpEnableStr = "0"
        ElseIf Me.rdoSaveFile.Checked = True Then
            'Use directory
            tmpStr = ""
            ' With an empty folder name the directory stays "". SetLoggingData reads that back as
            ' the memory destination.
            If Me.fldImagePath.FolderName <> "" Then
                tmpStr = Me.fldImagePath.FolderName
                tmpSubDirectoryStr = Me.fldImagePath.FolderName
            End If
            ftpEnableStr = "0"
        ElseIf Me.rdoSaveFtp.Checked = True Then
            '[FTP IMAGE Logging Setting] 画面表示だけ
            tmpStr = ""
            tmpSubDirectoryStr = Me.fldImagePath.FolderName
            ftpEnableStr = "1"
        End If
        FZ_FormBase.FZ_FormBase.SetSystemData("Logging", "imageLoggingDirectory", tmpStr)
        ' The sub-directory is kept in the "PanDA" section, not "Logging", and SetLoggingData
        ' never reads it back.
        FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", "imageLoggingDirectorySub", tmpSubDirectoryStr)
        FZ_FormBase.FZ_FormBase.SetSystemData("FtpImageLogging", "enabled", ftpEnableStr)

        FZ_FormBase.FZ_FormBase.SetSystemData("Logging", "imageLoggingHeader", Me.skbImagePrefix.TextString)

        ' Judge switching is stored as "1" or "0", which matches the Integer.Parse test on load.
        If chkSwitchJudge.Checked Then
            tmpStr = CStr(1)
        Else
            tmpStr = CStr(0)
        End If
        FZ_FormBase.FZ_FormBase.SetSystemData("Logging", "imageLoggingJudge", tmpStr)

        ' Reverse of the Select Case in SetLoggingData. For example, scene switching on with the
        ' scene-name folder ticked gives "2". With scene switching off the result is "0", whatever
        ' the second box shows.
        If chkSwitchScn.Checked Then
            If chkUseSceneNameFolder.Checked Then
                tmpStr = CStr(2)
            Else
                tmpStr = CStr(1)
            End If
        Else
            tmpStr = CStr(0)
        End If
        FZ_FormBase.FZ_FormBase.SetSystemData("Logging", "imageLoggingScene", tmpStr)

        ' Logging priority is stored as "0" and measurement priority as "1".
        If Me.rdoLoggingPriority.Checked Then
            tmpStr = "0"
        ElseIf Me.rdoMeasurePriority.Checked Then
            tmpStr = "1"
        End If
        FZ_FormBase.FZ_FormBase.SetSystemData("Logging", "imageLoggingPriority", tmpStr)

        ' Same encoding as imageLogging, applied to the data radios.
        If Me.rdoDataNotSave.Checked = True Then
            tmpStr = "0"
        ElseIf Me.rdoDataCaseNG.Checked = True Then
            tmpStr = "1"
        ElseIf Me.rdoDataSaveAll.Checked = True Then
            tmpStr = "2"
        End If
        FZ_FormBase.FZ_FormBase.SetSystemData("Logging", "dataLogging", tmpStr)

        ' The data directory is written only when the box is non-empty. An empty box keeps
        ' whatever is already stored, such as the "?" default.
        If Me.fldDataPath.FolderName <> "" Then
            FZ_FormBase.FZ_FormBase.SetSystemData("Logging", "dataLoggingDirectory", Me.fldDataPath.FolderName)
        End If


        ' Select Case True takes the first checked format radio. If none is checked, "ifz" is
        ' stored, matching the load fallback.
        Select Case True
            Case rdoFileFormatIFZ.Checked
                FZ_FormBase.FZ_FormBase.SetSystemData("Logging", "imageLoggingFormat", "ifz")
            Case rdoFileFormatBFZ.Checked
                FZ_FormBase.FZ_FormBase.SetSystemData("Logging", "imageLoggingFormat", "bfz")
            Case rdoFileFormatJFZ.Checked
                FZ_FormBase.FZ_FormBase.SetSystemData("Logging", "imageLoggingFormat", "jfz")
            Case rdoFileFormatPFZ.Checked
                FZ_FormBase.FZ_FormBase.SetSystemData("Logging", "imageLoggingFormat", "pfz")
            Case Else
                FZ_FormBase.FZ_FormBase.SetSystemData("Logging", "imageLoggingFormat", "ifz")
        End Select
        ' Both slider values are saved whatever format is chosen, so switching back to JFZ or PFZ
        ' restores the previous quality or level.
        FZ_FormBase.FZ_FormBase.SetSystemData("Logging", "imageLoggingJpegQuality", Me.sldJpegQuality.Measurement.ToString)
        FZ_FormBase.FZ_FormBase.SetSystemData("Logging", "imageLoggingPngLevel", Me.sldPNGLevel.Measurement.ToString)

        If Me.rdoimageLoggingTypeMultiple.Checked Then
            'Format:"multiple"
            FZ_FormBase.FZ_FormBase.SetSystemData("Logging", "imageLoggingType", "multiple")
        Else
            'Format:"single"
            FZ_FormBase.FZ_FormBase.SetSystemData("Logging", "imageLoggingType", "single")
        End If
        'IP Address
        '[FTP IMAGE Logging Setting] 
        FZ_FormBase.FZ_FormBase.SetSystemData("FtpImageLogging", "serverIpAddress", _
                                        makeIPstr(CInt(Me.numFtpIP1.Value), _
                                                   CInt(Me.numFtpIP2.Value), _
                                                   CInt(Me.numFtpIP3.Value), _
                                                   CInt(Me.numFtpIP4.Value)) _
                                        )
        'User name
        '[FTP IMAGE Logging Setting] 
        FZ_FormBase.FZ_FormBase.SetSystemData("FtpImageLogging", "userName", _
                                   Me.skbFtpUserName.TextString)
        'Password
        '[FTP IMAGE Logging Setting] 
        FZ_FormBase.FZ_FormBase.SetSystemData("FtpImageLogging", "password", _
                                                Me.skbFtpPassword.TextString)
        'Port No.
        '[FTP IMAGE Logging Setting] 
        FZ_FormBase.FZ_FormBase.SetSystemData("FtpImageLogging", "portNo", _
                                                Me.numFtpPortNumber.Value.ToString)
        'ConnectMode
        '[FTP IMAGE Logging Setting] 
        If Me.rdoFtpConnectModeActive.Checked = True Then
            ' Active mode is stored as "0" and passive mode as "1", the values read back on load.
            tmpStr = "0"
        ElseIf Me.rdoFtpConnectModePassive.Checked = True Then
            tmpStr = "1"
        End If
        FZ_FormBase.FZ_FormBase.SetSystemData("FtpImageLogging", "passiveMode", tmpStr)
        'Folder
        '[FTP IMAGE Logging Setting] 
        FZ_FormBase.FZ_FormBase.SetSystemData("FtpImageLogging", "targetDirectory", _
                                                    Me.skbFtpSaveTargetDirectory.TextString)

    End Sub
    ''' <summary>
    ''' Enable the controls that belong to the selected image destination
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ChangeEnabledImgFileDialog()
        ' Only the storage and FTP radios drive the enabled state. With memory chosen both flags
        ' are false, so the folder picker and every FTP control are disabled.
        Dim isSaveFile As Boolean = rdoSaveFile.Checked
        Dim isSaveFtp As Boolean = rdoSaveFtp.Checked
        Me.fldImagePath.Enabled = isSaveFile
        Me.lblImageFolder.Enabled = isSaveFile
        Me.numFtpIP1.Enabled = isSaveFtp
        Me.numFtpIP2.Enabled = isSaveFtp
        Me.numFtpIP3.Enabled = isSaveFtp
        Me.numFtpIP4.Enabled = isSaveFtp
        Me.skbFtpUserName.Enabled = isSaveFtp
        Me.skbFtpPassword.Enabled = isSaveFtp
        Me.numFtpPortNumber.Enabled = isSaveFtp
        Me.rdoFtpConnectModeActive.Enabled = isSaveFtp
        Me.rdoFtpConnectModePassive.Enabled = isSaveFtp
        Me.skbFtpSaveTargetDirectory.Enabled = isSaveFtp
        Me.lblFtpIPAddress.Enabled = isSaveFtp
        Me.lblFtpUserName.Enabled = isSaveFtp
        Me.lblFtpPassword.Enabled = isSaveFtp
        Me.lblFtpPortNumber.Enabled = isSaveFtp
        Me.lblFtpSaveTargetDirectory.Enabled = isSaveFtp

        ' Recomputed here as well, so the scene-name checkbox stays tied to chkSwitchScn after a
        ' destination change.
        Me.chkUseSceneNameFolder.Enabled = Me.chkSwitchScn.Checked
    End Sub

#End Region

    Private Function makeIPstr(ByVal num1 As Integer, ByVal num2 As Integer, ByVal num3 As Integer, ByVal num4 As Integer) As String
        Return num1.ToString() & "." & num2.ToString() & "." & num3.ToString() & "." & num4.ToString()
    End Function

#End Region

End Class
