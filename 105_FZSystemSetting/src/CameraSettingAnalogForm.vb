''' <summary>
''' Edits the settings for four analog camera slots, numbered 0 to 3, each with a camera-type choice
''' and a light-type choice. Each choice is stored as a combo-box index under the sections
''' CameraAnalog0 to CameraAnalog3, with the keys cameraType and lightType. The base class drives
''' the lifecycle through the overrides: InitializeSetting registers the defaults, LoadSetting fills
''' the combos and then applies the stored values, and SaveSetting writes the values back before
''' calling the base class. Any combo change, or OK from a per-camera detail dialog, calls
''' SetChangeSetting. Choosing camera-type index 3, 4 or 5 forces that slot's light to its first
''' entry and locks it.
''' </summary>
Public Class CameraSettingAnalogForm
    Inherits FZ_SysSetFormBase

    ''' <summary>
    ''' 初期化
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        mustRestart = False

        ' Opens the text resource that every GetText call in this form reads. It stays open until
        ' Form_FormClosed calls CloseTextData, so text lookups are only covered between those two
        ' points.
        OpenTextData("FZ-SystemSetting")
        '呼び出し元のForm名を入れておく
        _pageName = GetText("CameraAnalogTitle")
    End Sub

    Private Sub Form_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Pairs with the OpenTextData call in the constructor.
        CloseTextData()
    End Sub

    ''' <summary>
    ''' 初期設定
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub InitializeSetting()
        ' コンボボックス用にセット
        AddSystemData("CameraAnalog0", "cameraType", "0")
        ' Together with the line above, registers the camera-type section and key for each of
        ' cameras 0 to 3 with the default "0". As a combo index, 0 is the first entry added by
        ' SetupCmbItems. SetCameraAnalogData and SaveCameraAnalogData must use the same section
        ' and key names.
        AddSystemData("CameraAnalog1", "cameraType", "0")
        AddSystemData("CameraAnalog2", "cameraType", "0")
        AddSystemData("CameraAnalog3", "cameraType", "0")

        ' The light default "0" is the first light entry, the same index that the camera-type
        ' handlers force when they lock a light combo.
        AddSystemData("CameraAnalog0", "lightType", "0")
        AddSystemData("CameraAnalog1", "lightType", "0")
        AddSystemData("CameraAnalog2", "lightType", "0")
        AddSystemData("CameraAnalog3", "lightType", "0")

    End Sub

    ''' <summary>
    ''' 設定画面に出力
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub LoadSetting()
        Try
            ' Items must exist before values are applied, because ComboBox throws
            ' ArgumentOutOfRangeException when SelectedIndex is set beyond its item count. Any
            ' exception in these steps ends in the catch below.
            SetupCmbItems()
            SetCameraAnalogData()

            btnUpdate.Text = GetText("ButtonUpdate")
        Catch ex As Exception
            Dim titleMsg As String
            Dim bodyMsg As String

            ' Any failure above is reported with one generic message built from two text entries
            ' joined by a line break. The combos keep whatever was filled in before the failure.
            titleMsg = GetText("ErrorTitle")
            bodyMsg = GetText("ErrorMemory1") & vbCrLf & GetText("ErrorMemory2")

            SharedClass.ShowMsg(titleMsg, bodyMsg, ConfirmForm.BUTTON_TYPE.OK, False)
        End Try
    End Sub

    ''' <summary>
    ''' 設定を保持
    ''' </summary>
    ''' <remarks>親クラスの処理もコールする</remarks>
    Public Overrides Sub SaveSetting()
        ' The combo indices are pushed with SetSystemData first, so the base SaveSetting that
        ' follows runs only after all eight values are updated.
        SaveCameraAnalogData()

        '親クラスの処理もコールする.
        MyBase.SaveSetting()
    End Sub

    Private Sub CameraSettingAnalogForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' ラベル用テキスト出力
        SetupMenuLabel()
    End Sub

    ''' <summary>
    ''' コンボボックスの値が変わった場合に変更フラグをセットする.
    ''' </summary>
    ''' <param name="sender">イベントソース</param>
    ''' <param name="e">イベントデータ</param>
    ''' <remarks>コンボボックスの選択が変わった場合に変更フラグをセットする.</remarks>
    Private Sub cmbCameraType_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCameraType0.SelectedValueChanged, cmbCameraType1.SelectedValueChanged, cmbCameraType2.SelectedValueChanged, cmbCameraType3.SelectedValueChanged
        ' One handler is shared by all four camera-type combos, so any selection change marks the
        ' form as changed.
        SetChangeSetting()
    End Sub
    Private Sub cmbLightType_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbLightType0.SelectedValueChanged, cmbLightType1.SelectedValueChanged, cmbLightType2.SelectedValueChanged, cmbLightType3.SelectedValueChanged
        ' Also runs when a camera-type handler resets a light combo to index 0, because that reset
        ' changes the light combo's selection.
        SetChangeSetting()
    End Sub
    Private Sub cmbCameraKind0_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCameraType0.SelectedIndexChanged
        ' Indices 3, 4 and 5 are the last three entries added by SetupCmbItems. For these, the
        ' light is reset to index 0 before the combo is disabled, so no other light stays stored
        ' with them. For example, switching camera 0 from index 1 to 4 while light index 2 is
        ' chosen leaves light index 0, greyed out. Any other index re-enables the light combo but
        ' keeps its current value.
        If cmbCameraType0.SelectedIndex = 3 _
            Or cmbCameraType0.SelectedIndex = 4 _
            Or cmbCameraType0.SelectedIndex = 5 Then
            cmbLightType0.SelectedIndex = 0
            cmbLightType0.Enabled = False
        Else
            cmbLightType0.Enabled = True
        End If
    End Sub
    Private Sub cmbCameraKind1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCameraType1.SelectedIndexChanged
        ' Same rule as for camera 0, applied to camera 1's pair of combos.
        If cmbCameraType1.SelectedIndex = 3 _
            Or cmbCameraType1.SelectedIndex = 4 _
            Or cmbCameraType1.SelectedIndex = 5 Then
            cmbLightType1.SelectedIndex = 0
            cmbLightType1.Enabled = False
        Else
            cmbLightType1.Enabled = True
        End If
    End Sub
    Private Sub cmbCameraKind2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCameraType2.SelectedIndexChanged
        ' Same rule as for camera 0, applied to camera 2's pair of combos.
        If cmbCameraType2.SelectedIndex = 3 _
            Or cmbCameraType2.SelectedIndex = 4 _
            Or cmbCameraType2.SelectedIndex = 5 Then
            cmbLightType2.SelectedIndex = 0
            cmbLightType2.Enabled = False
        Else
            cmbLightType2.Enabled = True
        End If
    End Sub
    Private Sub cmbCameraKind3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCameraType3.SelectedIndexChanged
        ' Same rule as for camera 0, applied to camera 3's pair of combos.
        If cmbCameraType3.SelectedIndex = 3 _
            Or cmbCameraType3.SelectedIndex = 4 _
            Or cmbCameraType3.SelectedIndex = 5 Then
            cmbLightType3.SelectedIndex = 0
            cmbLightType3.Enabled = False
        Else
            cmbLightType3.Enabled = True
        End If
    End Sub

    Private Sub btnSet0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSet0.Click
        ' Index 5, the last camera-type entry, opens CameraSettingDetailForm, and every other
        ' index opens CameraSettingAnalogDetailForm. Both dialogs receive the camera number as the
        ' string "0". Only an OK result sets the change flag.
        If cmbCameraType0.SelectedIndex = 5 Then
            Dim setting As New CameraSettingDetailForm("0")
            setting.ShowDialog()
            ' 設定が変更された場合
            If setting.DialogResult = Windows.Forms.DialogResult.OK Then
                ' 変更フラグセット
                SetChangeSetting()
            End If
            ' A form shown with ShowDialog is not disposed when it closes, so it is disposed
            ' explicitly after its DialogResult has been read.
            setting.Dispose()
        Else
            Dim setting As New CameraSettingAnalogDetailForm("0")
            setting.ShowDialog()
            ' 設定が変更された場合
            If setting.DialogResult = Windows.Forms.DialogResult.OK Then
                ' 変更フラグセット
                SetChangeSetting()
            End If
            setting.Dispose()
        End If
    End Sub
    Private Sub btnSet1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSet1.Click
        ' Same branching as btnSet0_Click, passing the camera number "1".
        If cmbCameraType1.SelectedIndex = 5 Then
            Dim setting As New CameraSettingDetailForm("1")
            setting.ShowDialog()
            ' 設定が変更された場合
            If setting.DialogResult = Windows.Forms.DialogResult.OK Then
                ' 変更フラグセット
                SetChangeSetting()
            End If
            setting.Dispose()
        Else
            Dim setting As New CameraSettingAnalogDetailForm("1")
            setting.ShowDialog()
            ' 設定が変更された場合
            If setting.DialogResult = Windows.Forms.DialogResult.OK Then
                ' 変更フラグセット
                SetChangeSetting()
            End If
            setting.Dispose()
        End If
    End Sub
    Private Sub btnSet2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSet2.Click
        ' Same branching as btnSet0_Click, passing the camera number "2".
        If cmbCameraType2.SelectedIndex = 5 Then
            Dim setting As New CameraSettingDetailForm("2")
            setting.ShowDialog()
            ' 設定が変更された場合
            If setting.DialogResult = Windows.Forms.DialogResult.OK Then
                ' 変更フラグセット
                SetChangeSetting()
            End If
            setting.Dispose()
        Else
            Dim setting As New CameraSettingAnalogDetailForm("2")
            setting.ShowDialog()
            ' 設定が変更された場合
            If setting.DialogResult = Windows.Forms.DialogResult.OK Then
                ' 変更フラグセット
                SetChangeSetting()
            End If
            setting.Dispose()
        End If
    End Sub
    Private Sub btnSet3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSet3.Click
        ' Same branching as btnSet0_Click, passing the camera number "3".
        If cmbCameraType3.SelectedIndex = 5 Then
            Dim setting As New CameraSettingDetailForm("3")
            setting.ShowDialog()
            ' 設定が変更された場合
            If setting.DialogResult = Windows.Forms.DialogResult.OK Then
                ' 変更フラグセット
                SetChangeSetting()
            End If
            setting.Dispose()
        Else
            Dim setting As New CameraSettingAnalogDetailForm("3")
            setting.ShowDialog()
            ' 設定が変更された場合
            If setting.DialogResult = Windows.Forms.DialogResult.OK Then
                ' 変更フラグセット
                SetChangeSetting()
            End If
            setting.Dispose()
        End If
    End Sub
    ''' <summary>
    ''' ラベルを更新(言語変更時のみ).
    ''' </summary>
    ''' <remarks></remarks>
    Friend Sub SetupMenuLabel()
        ' Runs from the Load handler and depends on the text data opened in the constructor.
        Text = GetText("CameraAnalogTitle")
        lblCameraType.Text = GetText("CameraAnalogCameraType")
        lblLightType.Text = GetText("CameraAnalogLightType")
        lblCamera0.Text = GetText("CameraAnalogCamera0")
        lblCamera1.Text = GetText("CameraAnalogCamera1")
        lblCamera2.Text = GetText("CameraAnalogCamera2")
        lblCamera3.Text = GetText("CameraAnalogCamera3")
        btnSet0.Text = GetText("CameraAnalogSet0")
        btnSet1.Text = GetText("CameraAnalogSet1")
        btnSet2.Text = GetText("CameraAnalogSet2")
        btnSet3.Text = GetText("CameraAnalogSet3")
        ' The update button caption uses the key MenuUpdate here but ButtonUpdate in LoadSetting,
        ' so whichever of the two runs later decides the caption.
        btnUpdate.Text = GetText("MenuUpdate")
    End Sub
    ''' <summary>
    ''' コンボボックスに値をセット
    ''' </summary>
    ''' <remarks></remarks>
    Friend Sub SetupCmbItems()
        ' The order of the items fixes the stored value: a position here is the index that is
        ' saved and loaded. The camera-type handlers test positions 3 to 5, and the btnSet
        ' handlers test position 5, so reordering changes the meaning of saved data. Items.Add
        ' appends without clearing, so the combos must still be empty when this runs.
        cmbCameraType0.Items.Add(GetText("CameraAnalogCameraTypeF150-S1A"))
        cmbCameraType0.Items.Add(GetText("CameraAnalogCameraTypeF160-S1"))
        cmbCameraType0.Items.Add(GetText("CameraAnalogCameraTypeF160-S2"))
        cmbCameraType0.Items.Add(GetText("CameraAnalogCameraTypeStandard"))
        cmbCameraType0.Items.Add(GetText("CameraAnalogCameraTypeTwicevelocity"))
        cmbCameraType0.Items.Add(GetText("CameraAnalogCameraTypeOthers"))
        cmbCameraType1.Items.Add(GetText("CameraAnalogCameraTypeF150-S1A"))
        cmbCameraType1.Items.Add(GetText("CameraAnalogCameraTypeF160-S1"))
        cmbCameraType1.Items.Add(GetText("CameraAnalogCameraTypeF160-S2"))
        cmbCameraType1.Items.Add(GetText("CameraAnalogCameraTypeStandard"))
        cmbCameraType1.Items.Add(GetText("CameraAnalogCameraTypeTwicevelocity"))
        cmbCameraType1.Items.Add(GetText("CameraAnalogCameraTypeOthers"))
        cmbCameraType2.Items.Add(GetText("CameraAnalogCameraTypeF150-S1A"))
        cmbCameraType2.Items.Add(GetText("CameraAnalogCameraTypeF160-S1"))
        cmbCameraType2.Items.Add(GetText("CameraAnalogCameraTypeF160-S2"))
        cmbCameraType2.Items.Add(GetText("CameraAnalogCameraTypeStandard"))
        cmbCameraType2.Items.Add(GetText("CameraAnalogCameraTypeTwicevelocity"))
        cmbCameraType2.Items.Add(GetText("CameraAnalogCameraTypeOthers"))
        cmbCameraType3.Items.Add(GetText("CameraAnalogCameraTypeF150-S1A"))
        cmbCameraType3.Items.Add(GetText("CameraAnalogCameraTypeF160-S1"))
        cmbCameraType3.Items.Add(GetText("CameraAnalogCameraTypeF160-S2"))
        cmbCameraType3.Items.Add(GetText("CameraAnalogCameraTypeStandard"))
        cmbCameraType3.Items.Add(GetText("CameraAnalogCameraTypeTwicevelocity"))
        cmbCameraType3.Items.Add(GetText("CameraAnalogCameraTypeOthers"))

        ' Light index 0, the first entry added here, is the one forced when a camera type locks
        ' the light combo.
        cmbLightType0.Items.Add(GetText("CameraAnalogLightTypeNoLight"))
        cmbLightType0.Items.Add(GetText("CameraAnalogLightTypeF150-LTC20"))
        cmbLightType0.Items.Add(GetText("CameraAnalogLightTypeF150-LTC50"))
        cmbLightType1.Items.Add(GetText("CameraAnalogLightTypeNoLight"))
        cmbLightType1.Items.Add(GetText("CameraAnalogLightTypeF150-LTC20"))
        cmbLightType1.Items.Add(GetText("CameraAnalogLightTypeF150-LTC50"))
        cmbLightType2.Items.Add(GetText("CameraAnalogLightTypeNoLight"))
        cmbLightType2.Items.Add(GetText("CameraAnalogLightTypeF150-LTC20"))
        cmbLightType2.Items.Add(GetText("CameraAnalogLightTypeF150-LTC50"))
        cmbLightType3.Items.Add(GetText("CameraAnalogLightTypeNoLight"))
        cmbLightType3.Items.Add(GetText("CameraAnalogLightTypeF150-LTC20"))
        cmbLightType3.Items.Add(GetText("CameraAnalogLightTypeF150-LTC50"))
    End Sub

    ''' <summary>
    ''' CSVから呼び出し
    ''' </summary>
    ''' <remarks></remarks>
    Friend Sub SetCameraAnalogData()
        ' Each call pairs a section and key registered in InitializeSetting with the SelectedIndex
        ' of the matching combo. This must run after SetupCmbItems has filled the lists.
        GetSystemData("CameraAnalog0", "cameraType", cmbCameraType0.SelectedIndex)
        GetSystemData("CameraAnalog1", "cameraType", cmbCameraType1.SelectedIndex)
        GetSystemData("CameraAnalog2", "cameraType", cmbCameraType2.SelectedIndex)
        GetSystemData("CameraAnalog3", "cameraType", cmbCameraType3.SelectedIndex)

        GetSystemData("CameraAnalog0", "lightType", cmbLightType0.SelectedIndex)
        GetSystemData("CameraAnalog1", "lightType", cmbLightType1.SelectedIndex)
        GetSystemData("CameraAnalog2", "lightType", cmbLightType2.SelectedIndex)
        GetSystemData("CameraAnalog3", "lightType", cmbLightType3.SelectedIndex)

    End Sub
    ''' <summary>
    ''' CSVを更新
    ''' </summary>
    ''' <remarks></remarks>
    Friend Sub SaveCameraAnalogData()
        ' The selected index itself is stored as the value. A combo with nothing selected gives
        ' -1.
        SetSystemData("CameraAnalog0", "cameraType", cmbCameraType0.SelectedIndex)
        SetSystemData("CameraAnalog1", "cameraType", cmbCameraType1.SelectedIndex)
        SetSystemData("CameraAnalog2", "cameraType", cmbCameraType2.SelectedIndex)
        SetSystemData("CameraAnalog3", "cameraType", cmbCameraType3.SelectedIndex)

        SetSystemData("CameraAnalog0", "lightType", cmbLightType0.SelectedIndex)
        SetSystemData("CameraAnalog1", "lightType", cmbLightType1.SelectedIndex)
        SetSystemData("CameraAnalog2", "lightType", cmbLightType2.SelectedIndex)
        SetSystemData("CameraAnalog3", "lightType", cmbLightType3.SelectedIndex)
    End Sub
End Class
