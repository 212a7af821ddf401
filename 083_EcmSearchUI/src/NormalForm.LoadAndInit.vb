' Sets up and runs a settings dialog for a model-search unit. On load it labels and limits the
' controls, then fills them from unit data read with get_UnitDataN. On OK it writes the
' size-change choice back with set_UnitDataN. InitControl must run before DataLoad, and bInit is
' set only after both, so the tab-change handler ignores events raised during setup. Switching
' tabs moves the shared buttons, image window and the single figure-setting control onto the
' selected page or group, and FigureChanged refreshes positions and registration for whichever tab
' is active.
Imports FZ_FormBase.FZ_FormBase
Imports FZ_CustomControl
Imports ProcItemForm

Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

#Region "初期化関連処理(ModelSearchPrg)"
    ''' <summary>
    ''' 初期表示処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub NormalForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'コントロールの初期化
        InitControl()

        'データのロード
        DataLoad()

        ' bInit is set last so that tcNormal_SelectedIndexChanged, which can fire while controls
        ' are being configured or loaded, exits early until loading has finished.
        bInit = True
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' The stored chgsize is 0 when the option is off, otherwise the combo index plus one:
        ' XY=1, X=2, Y=3. DataLoad reverses this, so chgsize 3 selects index 2 (Y).
        If Me.chkSizechange.Checked = True Then
            set_UnitDataN("chgsize", Me.cmbUmu.SelectedIndex + 1)
        Else
            set_UnitDataN("chgsize", 0)
        End If

        ' DialogResult is set before Close so the caller that showed the dialog sees OK rather
        ' than the default result.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        ShowHelp(HELPFILE)
    End Sub

    ''' <summary>
    ''' タブ切替時処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>画像表示の切り替えを行う</remarks>
    Private Sub tcNormal_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tcNormal.SelectedIndexChanged
        Dim iTabMode As Integer
        ' Ignores tab changes raised before NormalForm_Load has set bInit.
        If bInit = False Then
            Exit Sub
        End If

        ' SelectedIndex is -1 when no tab is selected; the control-moving block below is then
        ' skipped and the Select Case matches on -1.
        iTabMode = tcNormal.SelectedIndex     '0:マスク・セット登録, 1:顔例対象外登録

        If iTabMode >= 0 Then
            '選択されたタブページのコントロールコレクションに表示すべきコントロールを追加
            tcNormal.TabPages(iTabMode).Controls.Add(btnOK)
            tcNormal.TabPages(iTabMode).Controls.Add(btnCancel)
            tcNormal.TabPages(iTabMode).Controls.Add(btnHelp)
            tcNormal.TabPages(iTabMode).Controls.Add(imgMain)
            tcNormal.TabPages(iTabMode).Controls.Add(zoomMain)
        End If

        Select Case iTabMode
            Case MODELREG_TAB
                ' The same single figsetSetting instance is reparented for each tab, so its
                ' location, delete permission and figure limits must be set again on every switch.
                grpModelRegist.Controls.Add(figsetSetting)                  'マスク用図領域登録コントロール追加
                figsetSetting.Location = New Point(13, 194)  'マスク図領域登録コントロールの位置決め
                figsetSetting.DeleteDisable = False         '図形の削除可能
                ' On the model tab, iRegistMode decides whether the edge display or the model
                ' display is drawn.
                Select Case iRegistMode     '0:領域登録/1:Edge登録
                    Case EDGE_MODE
                        EdgeDisp()
                    Case MODELREG_MODE
                        ModelDisp()
                End Select
            Case ERRMODELREG_TAB
                grpDeMask.Controls.Add(figsetSetting)                       '顔例対象外用図領域登録コントロール追加
                figsetSetting.Location = New Point(13, 15)  '顔例対象外図領域登録コントロールの位置決め
                figsetSetting.DeleteDisable = False         '図形の削除可能
                DemodelDisp()
            Case AREASET_TAB
                ' The measurement-area tab allows exactly one undeletable figure stored under
                ' FIGURE_NO_REGION, with OR/NOT combining turned off.
                tcNormal.TabPages(iTabMode).Controls.Add(figsetSetting)           '計測領域登録コントロール追加
                figsetSetting.Location = New Point(13, 15)  '計測領域登録コントロールの位置決め
                figsetSetting.DeleteDisable = True          '図形の削除禁止
                figsetSetting.FigureMax = 1
                figsetSetting.DataIdentNum_Figure = FIGURE_NO_REGION
                figsetSetting.Enabled = True
                figsetSetting.OrNotEnabled = False
                figsetSetting.NotOnlyFigureEnabled = False
                imgMain.subNo = STD_SUB_NO
            Case DETECTPOINT_TAB
                ' Tabs that don't host the figure control only change which subNo the image window
                ' draws.
                imgMain.subNo = 6
            Case REFPOS_TAB
                imgMain.subNo = REF_SUB_NO
            Case MEASURE_TAB
                imgMain.subNo = MEASURE_SUB_NO
            Case Else
                imgMain.subNo = STD_SUB_NO
        End Select
        ' Repaints the image so the new subNo and any moved figure control take effect at once.
        imgMain.Refresh()
    End Sub

    ''' <summary>
    ''' 初期表示時に必要なコントロール初期化処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub InitControl()
        imgMain.magnification = -1   '表示倍率：倍率を自動調節
        ' Ties the image window to this unit so it draws the unit's image and figures.
        imgMain.unitNo = unitNo

        ' All three setting controls draw on the same image window, so figures and positions share
        ' one view.
        figsetSetting.ImageWindow = imgMain
        stdsetSearchPos.ImageWindow = imgMain
        stdsetRefPos.ImageWindow = imgMain

        set_UnitDataN("cameraColor", GetImageFormat(0)) 'カメラ画像のカラー/モノクロ情報の取得(0:モノクロ)

        'モデルサーチ設定↓
        lblSerchX.Text = GetText("SearchX")
        lblSerchY.Text = GetText("SearchY")
        lblCorr.Text = GetText("EcmCorrelation")

        '判定条件の初期化
        grpJudgeCondition.TitleText = GetText("JudgeCondition")
        LabelEx1.Text = GetText("CandidatepointLevel")
        LabelEx4.Text = GetText("ModelCull")
        LabelEx5.Text = GetText("SearchCull")

        '計測条件の初期化
        GroupPanel2.TitleText = GetText("MeassureCondition")
        tabMenu6.Text = GetText("MeassurePram")
        grpRefPos.TitleText = GetText("RefCoordSet")
        btnMeasureRef.Text = GetText("MeasureRef")
        tabMenu5.Text = GetText("RefPos")
        grpPos.TitleText = GetText("DetectionCood")
        tabMenu4.Text = GetText("DetectionPoint")

        'エッジ抽出モード設定
        LabelEx2.Text = GetText("MaskSize")
        LabelEx3.Text = GetText("EdgeLevel")
        GroupPanel1.TitleText = GetText("EdgeextractionSet")

        '終了ボタンの初期化
        btnOK.Text = GetText("OK")
        btnCancel.Text = GetText("Cancel")
        btnHelp.Text = GetText("Help")

        '領域登録コントロールのメッセージの初期化
        figsetSetting.CautionMessage = GetText("Message1")

        btnModelDisp.Text = GetText("ModelDisp")

        tabMenu1.Text = GetText("ModelRegist")

        lblMessureAngleTitle.Text = GetText("SearchAngle")

        '出力パラメータの初期化
        tabMenu7.Text = GetText("OutPutPram")
        grpTotalJudge.TitleText = GetText("Reflect")
        rdoDo.Text = GetText("Do")
        rdoUndo.Text = GetText("DoNot")
        lblReduction.Text = GetText("Reduction")  ' 項目説明用テキスト

        'モデルパラメータの初期化
        grpMeassure.TitleText = GetText("ModelParam")
        lblTurnAngle.Text = GetText("RotationAngle")
        lblChopAngle.Text = GetText("ChoppingAngle")
        chkWhiteBlackRev.Text = GetText("Reverse")
        chkSizechange.Text = GetText("Sizechange")
        btnSizeChange.Text = GetText("DetailSet")
        lblOnOff.Text = GetText("ONOFF")
        lblWidth.Text = GetText("Width")
        lblChop.Text = GetText("Chopping")
        BtnReturn.Text = GetText("Return")

        'サイズ変更パラメータの初期化
        grpSizeChange.TitleText = GetText("ModelParam") & ":" & GetText("Sizechange")

        'タブコントロール関係のテキスト初期化
        TabPage1.Text = GetText("AriaSet")
        btnMask.Text = GetText("MaskRegist")
        btnSmallMask.Text = GetText("SmallMaskRegist")
        btnEdit.Text = GetText("ModelRegist")
        btnSmallEdit.Text = GetText("SmallEdit")
        lblMeassurement.Text = GetText("MeasureMsg")
        btnMeassure.Text = GetText("Measure")

        '顔例対象外登録コントロールの初期化
        TabPage2.Text = GetText("ErrModelRegist")
        btnDetMaskMOdelDisp.Text = GetText("ModelDisp")

        '最初に表示される時のサイズ変更ON/OFF
        cmbUmu.Items.Clear()
        ' The item order XY, X, Y defines the index mapping behind the stored chgsize value.
        ' Reordering it would change what saved values mean.
        cmbUmu.Items.Add("XY")
        cmbUmu.Items.Add("X")
        cmbUmu.Items.Add("Y")
        cmbUmu.SelectedIndex = 0

        btnEdge.Text = GetText("Edgeextraction")

        '検査結果座標系コントロールの初期化
        coorsetpos.CalibrationModeSupport = True
        coorsetpos.ScrollModeSupport = True

        'Labelの初期化
        lblMeasCorr.Text = ""
        lblMeasSearchX.Text = ""
        lblMeasSearchY.Text = ""

        'グローバル変数の初期化
        iSerchFigNo = FIGURE_NO_MODEL
        iSmallSerchFigNo = FIGURE_NO_DEMMODEL

        With sldEdgeLevel
            ' Edge level is an integer from 0 to 255.
            .DecimalDigits = 0 '小数点桁数
            .MaxValue = 255 '最大値
            .MinValue = 0 '最小値
        End With

        With limSerchX
            ' Search X and Y accept four decimals from -99999.9999 up to RESOLUTION_MAX.
            .DecimalDigits = 4
            .MaxValue = RESOLUTION_MAX
            .MinValue = -99999.9999
        End With

        With limSerchY
            .DecimalDigits = 4
            .MaxValue = RESOLUTION_MAX
            .MinValue = -99999.9999
        End With

        With limAngle
            .DecimalDigits = 0
        End With

        With limCorr
            ' Correlation is an integer from 0 to 100.
            .DecimalDigits = 0
            .MaxValue = 100
            .MinValue = 0
        End With

        'コントロールの位置決め
        grpSizeChange.Visible = False
        grpMeassure.Visible = True
        grpModelRegist.Visible = True
        grpEdge.Visible = False

        grpSizeChange.Location = New Point(13, 5)

        ' The figure control starts set for one model figure. FigureChanged restores these same
        ' settings on the model tab after other tabs have altered them.
        figsetSetting.FigureMax = 1
        figsetSetting.DataIdentNum_Figure = FIGURE_NO_MODEL
        figsetSetting.OrNotEnabled = False
        figsetSetting.NotOnlyFigureEnabled = False

        Dim iWidth, iHeight As Integer
        ' GetImageSize returning 0 is treated as success. Otherwise the size falls back to
        ' 640x480, so cameraWidth and cameraHeight are set in both branches.
        If GetImageSize(0, iWidth, iHeight) = 0 Then
            set_UnitDataN("cameraWidth", iWidth)      'カメラの最大幅[pixel]
            set_UnitDataN("cameraHeight", iHeight)    'カメラの最大高[pixel]
        Else
            iWidth = 640
            iHeight = 480
            set_UnitDataN("cameraWidth", iWidth)      'カメラの最大幅[pixel]
            set_UnitDataN("cameraHeight", iHeight)    'カメラの最大高[pixel]
        End If

        ' Both position setters are bounded from 0 to RESOLUTION_MAX on each axis.
        stdsetSearchPos.MinX = 0
        stdsetSearchPos.MinY = 0
        stdsetRefPos.MinX = 0
        stdsetRefPos.MinY = 0

        stdsetSearchPos.MaxX = RESOLUTION_MAX
        stdsetSearchPos.MaxY = RESOLUTION_MAX
        stdsetRefPos.MaxX = RESOLUTION_MAX
        stdsetRefPos.MaxY = RESOLUTION_MAX

        chkRotation.Text = GetText("Rotation")

        tsbNormal.TabControl = tcNormal 'タブコントロールセット

        ucbRefUnit.NothingString = GetText("Nothing")
        ucbDetUnit.NothingString = GetText("Nothing")

        RefreshRefControl()

        ' detSettingType 0 shows the detection-coordinate group. Any other value shows the
        ' detection-unit selector instead.
        If get_UnitDataN("detSettingType") = 0 Then
            grpPos.Visible = True
            grpDetUnit.Visible = False
        Else
            grpPos.Visible = False
            grpDetUnit.Visible = True
        End If

        ' CInt rounds the stored unit numbers to whole numbers before they select items.
        ucbRefUnit.ItemNo = CInt(get_UnitDataN("refUnitNo"))
        ucbDetUnit.ItemNo = CInt(get_UnitDataN("detUnitNo"))

        '参照設定結果の表示更新
        RefreshReferenceResult()

        ' DropDownList stops free-text entry, so the user can only pick listed items. This keeps
        ' the cmbUmu index that btnOK_Click stores within 0 to 2.
        cmbUmu.DropDownStyle = ComboBoxStyle.DropDownList
        cmbMaskSize.DropDownStyle = ComboBoxStyle.DropDownList

    End Sub

    ''' <summary>
    ''' データのロード
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub DataLoad()

        'ユニットメモリよりデータ取得して表示
        lblMeasCorr.Text = Format(get_UnitDataN("correlation"), "0.0000")
        lblMeasSearchX.Text = Format(get_UnitDataN("positionX"), "0.0000")
        lblMeasSearchY.Text = Format(get_UnitDataN("positionY"), "0.0000")
        lblMeassureAngle.Text = Format(get_UnitDataN("angle"), "0.0000")
        ' Only a rotation value of 1 enables the rotation-angle inputs. Any other value disables
        ' them.
        If get_UnitDataN("rotation") = 1 Then
            limTurnAlngle.Enabled = True
            valRotdeg.Enabled = True

        Else
            limTurnAlngle.Enabled = False
            valRotdeg.Enabled = False
        End If

        If get_UnitDataN("chgsize") = 0 Then
            chkSizechange.Checked = False
        Else
            chkSizechange.Checked = True
        End If

        If chkSizechange.Checked = True Then
            btnSizeChange.Enabled = True
            ' For example, chgsize 2 gives 1, which selects X. chgsize 1 gives 0 and falls to the
            ' Else branch, which selects XY as well. Values below 1 also end at index 0.
            If CInt(get_UnitDataN("chgsize")) - 1 > 0 Then
                cmbUmu.SelectedIndex = CInt(get_UnitDataN("chgsize")) - 1
            Else
                cmbUmu.SelectedIndex = 0
            End If

        Else
            btnSizeChange.Enabled = False
            cmbUmu.SelectedIndex = 0
        End If

        ' A one-element array is used because only the first figure ID returned by GetUnitFigure
        ' is tested. The same array is reused for the second call.
        Dim figid(0) As Integer

        Dim iFigNum As Integer
        GetUnitFigure(FIGURE_NO_MODEL, iFigNum, figid)
        ' When the upper 16 bits of the first model figure ID are zero, the figure control
        ' switches to edit mode and bModelRegBtnClick is set. Otherwise the mask button is shown
        ' and enabled.
        If (figid(0) And &HFFFF0000) = 0 Then
            figsetSetting.SwitchEditMode()
            bModelRegBtnClick = True
        Else
            btnMask.Visible = True
            btnMask.Enabled = True
        End If

        GetUnitFigure(FIGURE_NO_DEMMODEL, iFigNum, figid)
        ' The small-mask button is shown only when the first small-model figure ID has nonzero
        ' upper 16 bits. Otherwise its designer state is kept.
        If (figid(0) And &HFFFF0000) <> 0 Then
            btnSmallMask.Visible = True
            btnSmallMask.Enabled = True
        End If

        ' Runs after both figure checks so the model-display buttons reflect the loaded figures.
        SetModelDispEnabled()

    End Sub

    ''' <summary>
    ''' ユニットの検索結果表示
    ''' </summary>
    Public Sub RefreshReferenceResult()

        ' Shows the pre-scroll reference X, Y and angle with four decimals. It is called both at
        ' startup and after model-tab figure edits.
        lblOutPutValueX.Text = Format(get_UnitDataN("beforeScrollRefPosX"), "0.0000")
        lblOutPutValueY.Text = Format(get_UnitDataN("beforeScrollRefPosY"), "0.0000")
        lblOutPutValueTH.Text = Format(get_UnitDataN("beforeScrollRefAngle"), "0.0000")

    End Sub

    ''' <summary>
    ''' 基準設定関連のコントロールを設定タイプに応じて表示切替え
    ''' </summary>
    Public Sub RefreshRefControl()

        ' refSettingType 0 shows the manual reference-coordinate controls and hides the
        ' reference-unit selector. Any other value does the reverse.
        If get_UnitDataN("refSettingType") = 0 Then
            grpRefPos.Visible = True
            chkRefDataSetting.Visible = True
            btnMeasureRef.Visible = True
            chkOutPutCoordinate.Visible = True
            grpOutPutValue.Visible = True
            grpRefUnit.Visible = False
        Else
            grpRefPos.Visible = False
            chkRefDataSetting.Visible = False
            btnMeasureRef.Visible = False
            chkOutPutCoordinate.Visible = False
            grpOutPutValue.Visible = False
            grpRefUnit.Visible = True
        End If
    End Sub

#End Region

    ''' <summary>
    ''' 図形領域設定キャンセル発生処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>キャンセルボタン以外ではキャンセルは発生しない</remarks>
    Private Sub figsetSetting_FigureCanceled(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles figsetSetting.FigureCanceled

    End Sub

    ''' <summary>
    ''' 図形領域設定変更通知処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>登録された図形IDはFigure.IDプロパティで取得する</remarks>
    Private Sub figsetSetting_FigureChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles figsetSetting.FigureChanged
        Dim iTabMode As Integer
        Dim bFirstFig As Boolean
        iTabMode = tcNormal.SelectedIndex        '0:マスク・セット登録, 1:顔例対象外登録画面, 2:計測値

        ' bFirstFig is reset to True on every change and passed to both the register check and its
        ' message helper. Tabs other than the three below do nothing here.
        bFirstFig = True

        If iTabMode = AREASET_TAB Then
            CheckFigureRegister(figsetSetting, FIGURE_NO_REGION, bFirstFig)
            CheckFigureRegisterMessage(figsetSetting, FIGURE_NO_REGION, bFirstFig)

            '顔例対象外登録がタブにあるとき
        ElseIf iTabMode = ERRMODELREG_TAB Then
            CheckFigureRegister(figsetSetting, iSmallSerchFigNo, bFirstFig)
            CheckFigureRegisterMessage(figsetSetting, iSmallSerchFigNo, bFirstFig)
            ' Refreshes the model-display buttons, since a small-mask change can alter which
            ' figures exist.
            SetModelDispEnabled()

            imgMain.Refresh()

            'モデル画面上でラインが動いているとき
        ElseIf iTabMode = MODELREG_TAB Then

            ' Any figure change on the model tab clears autoReference.
            set_UnitDataN("autoReference", 0)

            ' The position assignments are bracketed by StopChangeEvent True/False so that loading
            ' values from unit data doesn't raise the setters' change handling. The flag is
            ' cleared afterwards so user edits still raise it.
            stdsetSearchPos.StopChangeEvent = True
            stdsetSearchPos.PositionX = get_UnitDataN("searchPosX")
            stdsetSearchPos.PositionY = get_UnitDataN("searchPosY")
            stdsetSearchPos.StopChangeEvent = False

            stdsetRefPos.StopChangeEvent = True
            stdsetRefPos.PositionX = get_UnitDataN("referencePosX")
            stdsetRefPos.PositionY = get_UnitDataN("referencePosY")
            ' The angle and the displayed reference result are updated inside the suppressed
            ' section, together with the reference position.
            vscAngle.Value = get_UnitDataN("referencePosAngle")
            RefreshReferenceResult()
            stdsetRefPos.StopChangeEvent = False

            CheckFigureRegister(figsetSetting, iSerchFigNo, bFirstFig)
            CheckFigureRegisterMessage(figsetSetting, iSerchFigNo, bFirstFig)

            ' When the last model figure has been removed, the control is put back into edit mode
            ' so a new one can be drawn.
            If figsetSetting.FigCount = 0 Then
                figsetSetting.SwitchEditMode()
            End If

            ' The shared figure control is reset to single-model-figure settings because other
            ' tabs change its maximum count and data ID.
            iSerchFigNo = FIGURE_NO_MODEL
            figsetSetting.FigureMax = 1
            figsetSetting.DataIdentNum_Figure = FIGURE_NO_MODEL
            figsetSetting.OrNotEnabled = False
            figsetSetting.NotOnlyFigureEnabled = False

            btnModelDisp.Visible = True

            SetModelDispEnabled()
            imgMain.Refresh()


        End If

    End Sub
End Class
