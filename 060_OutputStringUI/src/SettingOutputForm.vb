''' <summary>
''' Edits one unit's output settings. On load, InitControl reads the output target, logging file
''' name, header flag, code page, separator and terminator with GetUnitData, using the unit number
''' set through FormUnitNo. That number must therefore be set before the form loads. OK writes the
''' control values back with SetUnitData and closes; Cancel closes without saving. Logging is
''' switched by chkLoggingSetting, whose group being disabled clears the file name, so an empty file
''' name is how "logging off" is both saved and recognised on the next load.
''' </summary>
Public Class SettingOutputForm
    Inherits FZ_FormBase.FZ_FormBase

    ''' <summary>
    ''' Key for every GetUnitData and SetUnitData call in this form; it stays 0 if FormUnitNo is
    ''' never set.
    ''' </summary>
    Private UnitNo As Integer


    Public Property FormUnitNo() As Integer
        Get
            Return UnitNo
        End Get
        Set(ByVal value As Integer)
            UnitNo = value
        End Set
    End Property

#Region " フォーム関係のイベント処理 "

    Private Enum FolderNames
        Root
        RAMDisk
        USBDisk
    End Enum

    ''' <summary>
    ''' Set True only as the last step of InitControl.
    ''' </summary>
    Dim Initf As Boolean = False

    Private Sub FormLoad(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        InitControl()
    End Sub


#End Region

#Region " 関数,サブルーチン "
    Private Sub InitControl()

        Dim Temp As String

        cmbOutputTarget.SelectedIndex = -1

        Temp = Nothing
        GetUnitData(UnitNo, "fileName", Temp)
        ' A missing or empty stored file name means logging is off. If the box is already checked,
        ' unchecking it raises CheckStateChanged, which disables the group. Otherwise the group is
        ' disabled directly. Either way EnabledChanged clears the file name and header box
        ' whenever the group's Enabled state actually changes.
        If String.IsNullOrEmpty(Temp) Then  'ロギングをしていない場合
            If chkLoggingSetting.Checked Then
                chkLoggingSetting.Checked = False
            Else
                grpLoggingSetting.Enabled = False
            End If
        Else
            chkLoggingSetting.Checked = True
            lgFileName.Text = Temp
            Dim FileHeader As Double
            GetUnitData(UnitNo, "fileHeader", FileHeader)
            ' The flag is stored as a Double (1 or 0, see DataSave), and any nonzero value
            ' converts to True here.
            If FileHeader Then
                chkAddHeader.Checked = True
            End If
        End If

        Temp = ""
        Dim CodePage As Double
        GetUnitData(UnitNo, "codePage", CodePage)
        numCodePage.Value = CodePage

        GetUnitData(UnitNo, "separator", Temp)
        skbSeparator.TextString = Temp

        GetUnitData(UnitNo, "terminator", Temp)
        skbTerminator.TextString = Temp
        ' SetMessage binds the combo box items, so it has to run before FindValueIndex looks up
        ' the stored ioIdent among them.
        SetMessage()

        'ドロップダウンリストのセット
        Temp = ""
        GetUnitData(UnitNo, "ioIdent", Temp)
        Call OutputDataSupport2.ComboBoxData.FindValueIndex(cmbOutputTarget, Temp, True)
        Initf = True
    End Sub

    Private Sub SetMessage()

        Dim Data As String
        Dim StrArray() As String
        Dim StrData() As String

        Me.Text = MessageManager.GetText("SettingOutput")
        OK_btn.Text = MessageManager.GetText("OK")
        Can_Btn.Text = MessageManager.GetText("Cancel")

        lblOutputTarget.Text = MessageManager.GetText("OutputTargetTitle")
        chkLoggingSetting.Text = MessageManager.GetText("LoggingSettingTitle")
        lblFileName.Text = MessageManager.GetText("FileNameTitle")
        chkAddHeader.Text = MessageManager.GetText("AddHeaderCheck")
        lblCodePage.Text = MessageManager.GetText("CodePageTitle")
        lblCodePageComment.Text = MessageManager.GetText("CodePageComment")
        lblSeparator.Text = MessageManager.GetText("SeparatorTitle")
        lblTerminator.Text = MessageManager.GetText("TerminatorTitle")

        With cmbOutputTarget
            .DropDownStyle = ComboBoxStyle.DropDownList
            ' The data source is cleared first so the list is rebuilt from scratch each time
            ' SetMessage runs.
            .DataSource = Nothing
            Data = MessageManager.GetText("OutputTargetIOModules")
            ' The message text is a ";"-separated list of entries, each split on ":" into two
            ' parts for ComboBoxData. For example "A:1;B:2" gives two items. Every entry needs a
            ' ":", because StrData(1) is read unconditionally.
            StrArray = Data.Split(";")
            Dim Items As New List(Of OutputDataSupport2.ComboBoxData)
            For Each Str As String In StrArray
                StrData = Str.Split(":")
                Items.Add(New OutputDataSupport2.ComboBoxData(StrData(0), StrData(1)))
            Next
            .DataSource = Items
            .ValueMember = "Value"
            .DisplayMember = "Name"
        End With
    End Sub

    Private Sub chkLoggingSetting_CheckStateChanged(sender As Object, e As System.EventArgs) Handles chkLoggingSetting.CheckStateChanged
        grpLoggingSetting.Enabled = chkLoggingSetting.Checked
    End Sub

    ''' <summary>
    ''' Clearing here means DataSave stores an empty file name and no header when logging is off.
    ''' </summary>
    Private Sub grpLoggingSetting_EnabledChanged(sender As Object, e As System.EventArgs) Handles grpLoggingSetting.EnabledChanged
        If grpLoggingSetting.Enabled = False Then
            lgFileName.Text = ""
            chkAddHeader.Checked = False
        End If
    End Sub

    Private Sub btnLogFile_Click(sender As System.Object, e As System.EventArgs) Handles btnLogFile.Click

        Using FE As New FZ_CustomControl.FileExplorer

        InitXMLFileExplorer(FE, False)
        If FE.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The saved path is the dialog's quick-access folder and the chosen file, joined with
            ' a backslash.
            lgFileName.Text = FE.SelectedFolderQuickAccess & "\" + FE.SelectedFile
        End If
        End Using
    End Sub

    Private Sub OK_btn_Click(sender As System.Object, e As System.EventArgs) Handles OK_btn.Click
        Call DataSave()
        Me.Close()
    End Sub

    Private Sub Can_Btn_Click(sender As System.Object, e As System.EventArgs) Handles Can_Btn.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Subfolder names are appended directly to the install path, so that path is expected to end
    ''' with a separator. Any other enum value returns "".
    ''' </summary>
    Private Function GetFolderPath(ByVal name As FolderNames) As String
        'パス取得
        Dim FzPath As String = GetFzPath(FzPathKind.InstallPath)
        Select Case name
            Case FolderNames.Root
                Return FzPath
            Case FolderNames.RAMDisk
                Return FzPath & "RAMDisk\"
            Case FolderNames.USBDisk
                Return FzPath & "USBDisk\"
        End Select

        Return ""
    End Function

    'ファイルエクスプローラフォームの初期化
    Private Sub InitXMLFileExplorer(form As FZ_CustomControl.FileExplorer, modeOpen As Boolean)
        form.ModeOpen = modeOpen
        form.ExSupportFolder = {"RAMDisk"}
        form.IsImage = False
        form.IsLocalPC = False
        form.IsMem = False
        form.IsUSBMemory = True         'USB
        form.Filter = MessageManager.GetText("FileNameFilter")

        form.RootFolder = GetFolderPath(FolderNames.Root)

        Dim strArray() As String
        Dim fullPath As String = lgFileName.Text
        Dim fileName As String

        '選択状態でオープン
        strArray = Split(fullPath, "\")
        fileName = System.IO.Path.GetFileName(strArray(strArray.Length - 1))
        form.SelectedFolder = fullPath.Replace("\" & fileName, "") 'パスの設定
        form.SelectedFile = fileName                                  'ファイル名の設定

        form.FilterIndex = 0 'フィルタの設定
    End Sub

#End Region

#Region " 制御対象データ保存 "

    ''' <summary>
    ''' 制御対象データ保存
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub DataSave()

        Dim Temp As String
        Temp = Nothing
        'Output Target Data SAVE
        Dim WTItem As OutputDataSupport2.ComboBoxData
        Dim Command As String = ""

        ' SelectedItem is Nothing when no entry is selected; ioIdent is then left as stored.
        WTItem = CType(cmbOutputTarget.SelectedItem, OutputDataSupport2.ComboBoxData)
        If WTItem IsNot Nothing Then
            SetUnitData(UnitNo, "ioIdent", WTItem.Value)
        End If

        'Separator Data SAVE
        Command = skbSeparator.TextString
        SetUnitData(UnitNo, "separator", Command)

        'Terminator Data SAVE
        Command = skbTerminator.TextString
        SetUnitData(UnitNo, "terminator", Command)

        Temp = lgFileName.Text

        'Logging Info Save
        SetUnitData(UnitNo, "fileName", Temp)

        Dim FileHeader As Double
        If chkAddHeader.Checked Then
            FileHeader = 1
        Else
            FileHeader = 0
        End If
        ' The header flag is stored as 1 or 0 in a Double, matching how InitControl reads it.
        SetUnitData(UnitNo, "fileHeader", FileHeader)

        Dim CodePage As Double = numCodePage.Value
        SetUnitData(UnitNo, "codePage", CodePage)

    End Sub


#End Region

End Class
