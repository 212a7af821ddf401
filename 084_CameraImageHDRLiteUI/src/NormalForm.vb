' Drives a tabbed camera-setup dialog with camera, HDR, screen-adjust, white-balance and
' calibration pages, all sharing one image view. Load reads the camera number, fills captions and
' list columns through InitControl, loads the child setting controls through DataLoad, then hides
' or shows the white-balance tab through ChangeTabDisplay. bInit is set last, and the button and
' tab handlers return early until it is set. Changing tabs moves the shared buttons, image and
' zoom controls onto the new page and starts only that page's timers. Changing camera keeps
' per-camera zoom state in arrays indexed 0 to 7, and auto-HDR polls hdrAutoState with a timer
' until it drops back to 0.
Imports FZ_CustomControl
Imports FZ_FormBase
Imports CameraImageSupport

Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

#Region " 初期設定 "

#End Region

#Region " フォームイベント処理 "

    ''' <summary>
    ''' The order of steps matters here: iCameraNo is read before prevCameraNo, the warning label
    ''' and DataLoad use it, and InitControl runs before DataLoad so slider limits, combo items and
    ''' list columns exist when the child controls are loaded. bInit becomes True only after every
    ''' step succeeds, so if setup stops early the OK, Cancel, Help and tab handlers stay inert.
    ''' </summary>
    Private Sub NormalForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        Try
            'ズーム倍率の初期化
            imgMain.magnification = -1

            ' カメラユニット番号の設定
            imgMain.unitNo = unitNo
            'カメラ番号の設定
            iCameraNo = UnitDataN("cameraNo")

            imgMain.throughDisp = True

            ' Seeding prevCameraNo means the first camera change stores the zoom and origin under
            ' the camera that was shown at load.
            prevCameraNo = iCameraNo

            ' The type warning is visible only when Common.isSqCamera returns False for this
            ' camera, and the camera-change handler repeats the same check.
            If (Common.isSqCamera(iCameraNo)) Then
                lblTypeWarnMsg.Hide()
            Else
                lblTypeWarnMsg.Show()
            End If

            ' 初期コンポーネント配置の詳細を修正します。
            InitControl()

            'タブコンポーネントにタブコントロールをリンク
            tsbNormal2.TabControl = tcNormal2

            ' 外部データのロード
            DataLoad()

            '単位変換用にロードする
            Dim sampling As Double = UnitDataN("SetupSampling")
            Dim area As Double = UnitDataN("SetupBrightAdjustArea")

            'ズーム倍率の設定が完了したかのフラグを初期化
            Dim i As Integer
            ' There are eight flags, indexes 0 to 7, matching the eight cmbCameraNo entries and
            ' the 0 to 7 guard in the camera-change handler.
            For i = 0 To 7
                bSetMagnification(i) = False
            Next i

            ChangeTabDisplay()

            'カメラ・グレー
            pbBrightRange.Location = New Point(sldBrightValue.Location.X + 40, sldBrightValue.Location.Y + 56)
            pbBrightRange.Size = New Size(sldBrightValue.Size.Width - 80, 10)

            bInit = True
        Catch eMem As OutOfMemoryException
            Try
                SharedClass.ExceptionOutOfMemory(eMem, True)
                Application.[Exit]()
            Catch ex As Exception
            End Try
        End Try
        '================================================================================
        Return
    End Sub
    '-------------------------------------------------------------------------------
    '	ＯＫボタン押下
    '-------------------------------------------------------------------------------
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If Not bInit Then Return

        ' 外部データの保存
        DataSave()


        '単位返還用に元の位に戻す
        Dim nowSampling As Double = UnitDataN("InitialSampling")

        ' The line-brightness overlay is hidden on close, matching the tab handler, which shows it
        ' only on the screen-adjust tab.
        lbcLineBright.VisibleChanged(False)

        ' DialogResult is set before Close so the caller sees OK. Unlike Cancel, this path also
        ' runs DataSave and ImageUpdate.
        DialogResult = Windows.Forms.DialogResult.OK
        ImageUpdate()
        Me.Close()
        Return

    End Sub

    '-------------------------------------------------------------------------------
    '	キャンセルボタン押下
    '-------------------------------------------------------------------------------
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        If Not bInit Then Return

        '単位返還用に元の位に戻す
        Dim nowSampling As Double = UnitDataN("InitialSampling")

        lbcLineBright.VisibleChanged(False)

        ' The Cancel path skips DataSave and ImageUpdate and only hides the overlay and closes.
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
        Return

    End Sub

    '-------------------------------------------------------------------------------
    '	ヘルプボタン押下
    '-------------------------------------------------------------------------------
    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        If Not bInit Then Return

        ShowHelp(HELPFILE)
        Return

    End Sub

    '----------------------------------------------------------
    '   明細設定が切り替わったときの処理
    '----------------------------------------------------------
    Private Sub tcNormal2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tcNormal2.SelectedIndexChanged
        ' The guard keeps timers from starting and operateSamplingNo from being written while Load
        ' is still setting up controls.
        If Not bInit Then Return

        Dim tabIndex As Integer = tcNormal2.SelectedIndex

        '前処理
        tcNormal2.TabPages.Item(tabIndex).Controls.Add(btnOK)
        tcNormal2.TabPages.Item(tabIndex).Controls.Add(btnCancel)
        tcNormal2.TabPages.Item(tabIndex).Controls.Add(btnHelp)
        tcNormal2.TabPages.Item(tabIndex).Controls.Add(imgMain)
        tcNormal2.TabPages.Item(tabIndex).Controls.Add(zoomMain)
        btnHelp.Location = New Point(3, 659)
        btnOK.Location = New Point(201, 659)
        btnCancel.Location = New Point(287, 659)

        '再追加
        If (tabIndex = FNO_WHITEBALANCEX) Then
            tcNormal2.TabPages.Item(tabIndex).Controls.Add(figSetArea)
        End If

        '機能番号に応じた設定

        'ホワイトバランス
        If tabIndex = FNO_WHITEBALANCEX Then
            ' The white-balance state is refreshed once straight away, then the timer keeps it
            ' current only while this tab is selected.
            UpdateWhiteBalanceState()
            tmrWhiteBalance.Enabled = True 'TimerInterval_True
        Else
            tmrWhiteBalance.Enabled = False 'TimerInterval_False
        End If

        'point
        If tabIndex = FNO_CALIBX And rdoPoint.Checked = True Then
            tmrCalibCursor.Interval = 100
            tmrCalibCursor.Enabled = True 'TimerInterval_True
        Else
            tmrCalibCursor.Enabled = False 'TimerInterval_False
        End If

        'zoomer
        If tabIndex = FNO_SCREENX Then
            ' The zoom timer, camera-parameter check timer and line-brightness overlay all run
            ' only on the screen-adjust tab. Every other tab turns all three off.
            tmrUpdateZoom.Interval = 100
            tmrUpdateZoom.Enabled = True
            TimerCamParaCheck.Enabled = True
            lbcLineBright.VisibleChanged(True)
        Else
            tmrUpdateZoom.Enabled = False
            TimerCamParaCheck.Enabled = False
            lbcLineBright.VisibleChanged(False)
        End If

        '画面表示を更新する
        DispCommonParam()

        '単位変換用の位置設定処理
        '実装時にカメラ画面とカメラ調整で表示の初期化が異なる場合に判定が必要となる

        If tabIndex = FNO_CALIBX Then
            ' operateSamplingNo is 0 only when the calibration tab is selected with rdoSampling
            ' checked. Every other combination writes -1.
            If rdoSampling.Checked Then
                UnitDataN("operateSamplingNo") = 0
            Else
                UnitDataN("operateSamplingNo") = -1
            End If
        Else
            UnitDataN("operateSamplingNo") = -1
        End If

    End Sub

    ''' <summary>
    ''' Child controls get Me, and the overlay also gets imgMain, before DataLoad later calls their
    ''' DataLoad methods. Captions come from GetText. Any exception stops setup at that point and is
    ''' swallowed, so Load goes on.
    ''' </summary>
    Private Sub InitControl()
        Try

            '-------------------------------------------------------------------------------
            '	コントロ−ルの初期化
            '-------------------------------------------------------------------------------
            ctrlCameraSettingDigital.InitControl(Me)
            ctrlLightSetting.InitControl(Me)
            lbcLineBright.InitControl(Me, imgMain)

            '-------------------------------------------------------------------------------
            '	タイトルの初期化
            '-------------------------------------------------------------------------------
            TabPage1.Text = GetText("CameraSet")                            '明細-カメラ設定
            TabPage3.Text = GetText("Screenadjust")                         '明細-画面調整
            TabPage4.Text = GetText("Whitebalance")                         '明細-ホワイトバランス
            TabPage5.Text = GetText("Calibration")                    '明細-キャリブレーション

            '  btnOK, btnCancel, btnHelp
            btnOK.Text = GetText("OK")
            btnCancel.Text = GetText("Cancel")
            btnHelp.Text = GetText("Help")

            grpSelectSet.TitleText = GetText("SelectSet")
            lblCameraNo.Text = GetText("CameraNo")

            'タイプ選択タブのグループ
            GroupPanel9.TitleText = GetText("WhitebalanceSet")  'ホワイトバランス設定

            ' The multi-line warnings are joined from three resource strings with CrLf separators.
            lblTypeWarnMsg.Text = GetText("TypeWarnMsg1") + ControlChars.CrLf +
                                    GetText("TypeWarnMsg2") + ControlChars.CrLf +
                                    GetText("TypeWarnMsg3")

            lblGainWarnMsg.Text = GetText("GainWarnMsg1") + ControlChars.CrLf +
                                    GetText("GainWarnMsg2") + ControlChars.CrLf +
                                    GetText("GainWarnMsg3")

            '★カメラNo
            With cmbCameraNo
                .Items.Clear()
                ' The entries "Camera0" to "Camera7" give combo indexes 0 to 7, the same range as
                ' the per-camera arrays.
                For i As Integer = 0 To 7
                    .Items.Add(GetText("Camera") & CStr(i))
                Next
            End With

            'カメラ・グレー
            '共通パラメータ
            grpLenSet3.TitleText = GetText("CommonParameter")
            lblDensityComment1.Text = GetText("DensityComment1")
            lblDensityComment2.Text = GetText("DensityComment2")
            lblIrisDensity.Text = GetText("ReferenceDensity")
            lblAdjustArea.Text = GetText("AdjustArea")
            btnAreaSet.Text = GetText("AriaSet")

            lblAreaComment1.Text = GetText("AreaComment1")
            lblAreaComment2.Text = GetText("AreaComment2")

            btnWhiteAutoSet.Text = GetText("AutoSet")
            GroupPanel6.TitleText = GetText("calibappointMethod")

            'ポイント指定ラジオボタン
            rdoPoint.Text = GetText("PointAppointment")
            rdoVal.Text = GetText("ValueAppointment")

            With cmbDynamicRangeLevel
                .Items.Clear()
                ' Labels are 1-based while indexes are 0-based. TmrAutoBright_Tick sets
                ' SelectedIndex straight from drLevel, so drLevel 2 selects the entry shown as
                ' "DRLevel3".
                For i As Integer = 0 To 3
                    .Items.Add(GetText("DRLevel") + CStr(i + 1))
                Next
            End With
            grppnlFQHdrSetting.TitleText = GetText("HDRSet") '"高速HDR設定"
            lblDynamicRange.Text = GetText("DynamicRange")
            sldBrightValue.Text = GetText("BrightValue")
            btnAutoHdrSetting.Text = GetText("HdrAuto")


            ''　明細タイトル
            TabPage2.Text = GetText("HDRSet")

            '-------------------------------------------------------------------------------
            '	ポイント一覧
            '-------------------------------------------------------------------------------
            With lstPointSet
                .View = View.Details
                .Columns.Add(GetText("No"), 37, HorizontalAlignment.Center)
                .Columns.Add(GetText("Point"), 125, HorizontalAlignment.Center)
                .Columns.Add(GetText("Actual"), 125, HorizontalAlignment.Center)
                .FullRowSelect = True
            End With

            btnDelete.Text = GetText("Delete")
            btnEdit.Text = GetText("Edit")
            btnMakeCalib.Text = GetText("MakeCalib")

            '==========================================================
            'キャリブレーション明細設定
            '==========================================================
            'キャリブレーションパラメータグループ
            grpCalib.TitleText = GetText("CalibParam")

            '表示画像選択タブのグループ
            grpDispImage.TitleText = GetText("Disp")
            LabelEx1.Text = GetText("Sight")            '視野
            rdoSru.Text = GetText("Through")            'スルー
            RadioButton1.Text = GetText("SaveImg")      '保存画像

            '座標コンボ
            lblPoint.Text = GetText("Coordinate")
            lblOriginPoint.Text = GetText("Origin")

            '倍率
            lblBai.Text = GetText("Magnification")

            '自動設定時出すメッセージ
            lblAutoSetting.Text = GetText("AutoSetPossible")

            grpDispImage.Visible = False 'OK.

            '-------------------------------------------------------------------------------

            '座標コンボで選ぶ要素設定
            With cmbPoint
                .Items.Clear()
                .BeginUpdate()
                .Items.Add(GetText("Righthand"))
                .Items.Add(GetText("Lefthand"))
                .EndUpdate()
                ' The default is chosen by matching text while the combo still has its default
                ' style. DropDownStyle is switched to DropDownList only at the end of this method.
                .Text = GetText("Lefthand")
            End With

            '-------------------------------------------------------------------------------

            '原点コンボで選ぶ要素設定
            With cmbOriginPoint
                .Items.Clear()
                .BeginUpdate()
                .Items.Add(GetText("Upperleft"))
                .Items.Add(GetText("Lowerleft"))
                .Items.Add(GetText("Center"))
                .EndUpdate()
                .Text = GetText("Upperleft")
            End With

            '-------------------------------------------------------------------------------
            ' ホワイトバランススライダ
            '-------------------------------------------------------------------------------
            'ホワイトバランススライダResource初期化
            With sldRed
                ' These 0.001 to 3 limits with three decimals are defaults. setWhiteBalanceLimit,
                ' called just below, overrides them when the unit data holds a value.
                .DecimalDigits = 3
                .MinValue = 0.001
                .MaxValue = 3
            End With

            With sldGreen
                .DecimalDigits = 3
                .MinValue = 0.001
                .MaxValue = 3
            End With

            With sldBlue
                .DecimalDigits = 3
                .MinValue = 0.001
                .MaxValue = 3
            End With

            'ホワイトバランススライダリミット設定
            setWhiteBalanceLimit()

            '-------------------------------------------------------------------------------
            '	単位選択のコンボボックスのデータソースの指定
            '-------------------------------------------------------------------------------

            With cmbUnitSelect
                .Items.Clear()
                .BeginUpdate()
                .Items.Add("μm")
                .Items.Add("mm")
                .Items.Add("cm")
                .Items.Add("m")
                .EndUpdate()
                .Text = "mm"
            End With
            cmbUnitSelect.Visible = False

            '============================================
            '自動計測ボタンOFF
            btnMakeCalib.Enabled = False

            grppnlFigureSetC.Visible = False
            grppnlImageSetC.Visible = True

            grppnlFigureSetI.Visible = False
            grppnlImageSetI.Visible = True

            '-------------------------------------------------------------------------------
            '	コンボボックスのスタイル設定

            cmbCameraNo.DropDownStyle = ComboBoxStyle.DropDownList

            cmbPoint.DropDownStyle = ComboBoxStyle.DropDownList

            cmbOriginPoint.DropDownStyle = ComboBoxStyle.DropDownList

            cmbUnitSelect.DropDownStyle = ComboBoxStyle.DropDownList

        Catch ex As Exception
        End Try
    End Sub
    ' ------ホワイトバランススライダリミット設定(count)------
    Private Sub setWhiteBalanceLimit()
        ' _whiteBalance has the form "R/G/B", with each part "measurement,min,max" plus an
        ' optional fourth step field. For example, "1.000,0.001,3.000,0.010/..." gives Red min
        ' 0.001, max 3.000 and SmallChange 0.010. An empty string leaves the current limits
        ' unchanged. Measurements are applied only when GetSystemInfo(SystemInfoKind.TypeOnAF) is
        ' 0 or more, and the step only when a part has exactly four fields.
        Dim targetData As String = ""
        GetUnitData(unitNo, "_whiteBalance", targetData)

        If targetData <> "" Then
            Dim isCameraGainFloatingMode As Boolean
            isCameraGainFloatingMode = GetSystemInfo(SystemInfoKind.TypeOnAF) >= 0

            '_whiteBalance 設定値のパース
            Dim data() As String = targetData.Split("/")
            Dim Red() As String = data(0).Split(",")

            'データ数チェック
            sldRed.MinValue = Double.Parse(Red(1), ci)
            sldRed.MaxValue = Double.Parse(Red(2), ci)
            If isCameraGainFloatingMode Then
                sldRed.Measurement = Double.Parse(Red(0), ci)
            End If

            If UBound(Red) = 3 Then sldRed.SmallChange = Double.Parse(Red(3), ci)

            Dim Green() As String = data(1).Split(",")
            sldGreen.MinValue = Double.Parse(Green(1), ci)
            sldGreen.MaxValue = Double.Parse(Green(2), ci)
            If isCameraGainFloatingMode Then
                sldGreen.Measurement = Double.Parse(Green(0), ci)
            End If
            If UBound(Green) = 3 Then sldGreen.SmallChange = Double.Parse(Green(3), ci)

            Dim Blue() As String = data(2).Split(",")
            sldBlue.MinValue = Double.Parse(Blue(1), ci)
            sldBlue.MaxValue = Double.Parse(Blue(2), ci)
            If isCameraGainFloatingMode Then
                sldBlue.Measurement = Double.Parse(Blue(0), ci)
            End If
            If UBound(Blue) = 3 Then sldBlue.SmallChange = Double.Parse(Blue(3), ci)


        End If

    End Sub

    ''' <summary>
    ''' 外部データの保存
    ''' </summary>
    Private Sub DataSave()

    End Sub

    ''' <summary>
    ''' ユニットデータをコントロールへロード
    ''' </summary>
    Private Sub DataLoad()


        '-------------------------------------------------------------------------------
        '	メンバ変数の初期化
        '-------------------------------------------------------------------------------
        '対象スルー/保存選択
        Try
            ' ↓カメラ特殊設定
            Dim mem As Integer() = {4} '機能動作状態の取得
            ' The shutter-speed part of the camera control is hidden before it loads, and every
            ' child DataLoad uses iCameraNo, so callers must update iCameraNo first.
            SetUnitFigure(0, mem)
            ctrlCameraSettingDigital.HideShutterSpeedLite()

            ctrlCameraSettingDigital.DataLoad(iCameraNo, True)
            ctrlLightSetting.DataLoad(iCameraNo, True)
            lbcLineBright.DataLoad(iCameraNo)
            '明細カメラ-----------

            '-------------------------------------------------------------------------------
            '	ポイント指定ラジオボタンチェック
            '-------------------------------------------------------------------------------
            rdoPoint.Checked = True
            '明細キャリブレーション-
            grpPointSet.TitleText = GetText("PointAppointment") 'ポイント指定

            'ポイント一覧表示
            lblPintMemo.Visible = True
            btnDelete.Visible = True
            lstPointSet.Visible = True

            '数値座標は非表示
            lblPoint.Visible = False
            lblOriginPoint.Visible = False
            lblBai.Visible = False
            cmbPoint.Visible = False
            cmbOriginPoint.Visible = False
            numBai.Visible = False

            UpdateCalibPara()

        Catch SqlExp As Exception
        End Try
    End Sub

#End Region

    'カメラ選択、Tab選択によって表示が変わるコントロールがある場合は以下のプロシージャ内で表示処理を行う
    'カメラ選択、Tab選択がイベントハンドルで呼ばれるタイミングで、保存 Or 読み込み 処理ができない場合は
    'イベントハンドルで呼ばれるタイミング以前のタイミングで保存 Or 読み込み処理を行う必要がある（保存Or読込処理の前に表示状態を非表示)

#Region " CameraNoや 機能番号 変更により発生するイベントの処理"

    ''' <summary>
    ''' タブとセットトグルによって、タブ構成を切り替える
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ChangeTabDisplay()
        ' All tab tags are cleared, then the white-balance tab is tagged "NODISP" unless the red
        ' part of _whiteBalance has exactly three fields or a fourth field other than the string
        ' "0.000". For example, "1,0.5,2/..." shows the tab, "1,0.5,2,0.000/..." hides it, and an
        ' empty value hides it. tsbNormal2 is relinked after the tags are set.
        Dim cameraType As Integer = UnitDataN("cameraNo")

        'デフォルトはすべて表示
        tcNormal2.TabPages.Item(FNO_CAMERA).Tag = ""
        tcNormal2.TabPages.Item(FNO_SCREENX).Tag = ""
        tcNormal2.TabPages.Item(FNO_WHITEBALANCEX).Tag = ""
        tcNormal2.TabPages.Item(FNO_CALIBX).Tag = ""

        '機能が映る状況の時
        Dim displayFig As Boolean = False
        'ユニット設定からホワイトバランス状態を取得
        Dim whiteBalance As String = UnitDataS("_whiteBalance")

        '値チェック
        If whiteBalance <> "" Then

            Dim balances() As String = whiteBalance.Split("/")

            Dim red() As String = balances(0).Split(",")

            If UBound(red) = 2 Then
                displayFig = True
            ElseIf red(3) <> "0.000" Then
                displayFig = True
            End If

        End If

        If (displayFig = False) Then
            tcNormal2.TabPages.Item(FNO_WHITEBALANCEX).Tag = "NODISP"
        End If

        tsbNormal2.TabControl = tcNormal2

    End Sub


    ''' <summary>
    ''' The outgoing camera's magnification and origin are stored before the reload, and only for
    ''' indexes 0 to 7. The new camera number is read from UnitDataN, while SelectedCameraChanged
    ''' receives the combo index. The white-balance limits are reapplied after ChangeTabDisplay for
    ''' the new camera's data.
    ''' </summary>
    Private Sub cmbCameraNo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbCameraNo.SelectedIndexChanged
        'ズーム倍率の設定
        If (prevCameraNo >= 0) And (prevCameraNo < 8) Then
            magnification(prevCameraNo) = imgMain.GetMagnification
            pointOrigin(prevCameraNo) = imgMain.origin
            bSetMagnification(prevCameraNo) = True
        End If

        'カメラ番号の設定
        iCameraNo = UnitDataN("cameraNo")

        DispCommonParam()

        ImageUpdate()
        DataLoad()
        imgMain.Refresh()

        ChangeTabDisplay()

        'ホワイトバランス用バーのリミット設定
        setWhiteBalanceLimit()

        'ホワイトバランス状態変更
        SelectedCameraChanged(cmbCameraNo.SelectedIndex)

        ' This repeats the Load check so the type warning follows the newly selected camera.
        If (Common.isSqCamera(iCameraNo)) Then
            lblTypeWarnMsg.Hide()
        Else
            lblTypeWarnMsg.Show()
        End If

    End Sub

#End Region

#Region "FQOBCdesign"

    Private Sub cmbDynamicRangeLevel_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbDynamicRangeLevel.SelectedIndexChanged
        ' The brightness range bar is repainted whenever the dynamic-range level changes.
        ' sldBrightValue_ValueChanged does the same for brightness changes.
        pbBrightRange.Refresh()
    End Sub


    Private Sub btnAutoHdrSetting_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAutoHdrSetting.Click

        ' Setting hdrAutoState to 1 starts the auto run. The HDR group stays disabled until
        ' TmrAutoBright_Tick reads hdrAutoState back as 0.
        UnitDataN("hdrAutoState") = 1
        AutoBrightEnable(False)
        TmrAutoBright.Enabled = True

    End Sub

    ''' <summary>
    ''' The three shutter speeds and three gains are written to lblDebug1 as six comma-separated
    ''' integers, low, middle, upper for each, and the label is shown.
    ''' </summary>
    Private Sub Debug1()
        Dim s0 As Integer = UnitDataN("shutterSpeedLow")
        Dim s1 As Integer = UnitDataN("shutterSpeedMdl")
        Dim s2 As Integer = UnitDataN("shutterSpeedUpp")
        Dim g0 As Integer = UnitDataN("gainLow")
        Dim g1 As Integer = UnitDataN("gainMdl")
        Dim g2 As Integer = UnitDataN("gainUpp")

        lblDebug1.Text = String.Format("{0},{1},{2},{3},{4},{5}",
                                       s0, s1, s2,
                                       g0, g1, g2)
        lblDebug1.Show()

    End Sub
    ''' <summary>
    ''' The whole HDR settings group is enabled or disabled together, including the auto button, so
    ''' no second auto run can start while one is pending.
    ''' </summary>
    Private Sub AutoBrightEnable(ByVal sw As Boolean)
        grppnlFQHdrSetting.Enabled = sw
    End Sub

    Private Sub TmrAutoBright_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TmrAutoBright.Tick
        ' The timer stops itself at the start of each tick and is re-armed only while hdrAutoState
        ' is nonzero, so polling lasts until the state returns to 0.
        TmrAutoBright.Enabled = False
        Dim autoState As Integer = UnitDataN("hdrAutoState")
        If autoState = 0 Then
            ' Once the state is 0, the computed drLevel and brightValue are copied back into the
            ' controls before the group is re-enabled. Setting SelectedIndex also fires the bar
            ' refresh.
            cmbDynamicRangeLevel.SelectedIndex = UnitDataN("drLevel")
            sldBrightValue.Measurement = CInt(UnitDataN("brightValue"))
            AutoBrightEnable(True)
        Else
            TmrAutoBright.Enabled = True
        End If
    End Sub

    Private Sub sldBrightValue_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sldBrightValue.ValueChanged
        pbBrightRange.Refresh()
    End Sub


#End Region


End Class
