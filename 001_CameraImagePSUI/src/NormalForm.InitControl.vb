' Prepares every control on the camera setup form when it opens. It fills captions with GetText
' lookups and builds combo box lists, selections, numeric ranges, visibility and positions. It
' reads stored unit values through get_UnitDataN, get_UnitDataS and GetUnitData to pick initial
' selections and to show the connected camera, light and lens. It depends on iCameraNo, unitNo,
' actMode, UseCameraNoMax and overCameraNo being set before it runs. It fills the fields
' stgoutCameraNo, strOutImageOnText, strOutImageOffText, existCameraImage and lightMode for the
' rest of the form, and passes further setup to InitControlLineBright, setWhiteBalanceLimit,
' btnShape1Return_Click and the InitControl methods of ctrLensSetting and ctlCameraModelSelect0.
Imports ProcItemForm
Imports FZ_CustomControl
Imports FZ_FormBase
Imports CameraImageFHV_Support

Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

#Region "部品初期設定"
    ''' <summary>
    ''' Runs the whole setup in one pass, top to bottom. Later steps assume earlier ones have
    ''' finished: the combo boxes are filled before they are switched to DropDownList, and the shape
    ''' captions are set before the shape view is reset.
    ''' </summary>
    Private Sub InitControl()

        ' Any exception ends the setup at the step that threw. The Catch then leaves every
        ' control after that point in its designer state, and writes the error to the trace output.
        Try

            ' 要素宣言
            Dim i As Integer

            '計測時間設定用
            inputTimeUnitText = GetText("CaptureMS")

            '-----------------------------------
            ' 全体
            '-----------------------------------

            ' タブ
            Me.TabPage1.Text = GetText("TabCamera")
            Me.TabPage2.Text = GetText("TabFilter")
            Me.TabPage3.Text = GetText("TabOutput")
            Me.TabPage4.Text = GetText("TabWhitebalance")
            Me.TabPage5.Text = GetText("TabCalibration")
            Me.TabPage7.Text = GetText("GrpLensSetting")
            Me.TabPage6.Text = GetText("TabCameraSelect")

            ' ボタン
            Me.btnOK.Text = GetText("OK")
            Me.btnCancel.Text = GetText("Cancel")
            Me.btnHelp.Text = GetText("Help")

            '-----------------------------------
            ' カメラ選択
            '-----------------------------------
            Me.grpSelectCamera.TitleText = GetText("SelectSet")

            Me.lblCameraNo.Text = GetText("CameraNo")
            ' The camera selector is data-bound rather than filled through Items, so its entries
            ' carry a numeric No separate from the shown Name.
            With Me.cmbCameraNo
                ' セット
                Dim lst As New List(Of clsCameraNo)
                ' Adds one entry per regular camera, numbered from zero. For example,
                ' UseCameraNoMax = 4 gives Camera0 to Camera3, and a value of 0 adds no regular
                ' entries at all.
                For i = 0 To UseCameraNoMax - 1
                    lst.Add(New clsCameraNo(i, GetText("Camera") & i))
                Next
                ' Adds overCameraNo as one extra entry only when it is positive. With
                ' UseCameraNoMax = 4 and overCameraNo = 6, the list is 0, 1, 2, 3, 6.
                If 0 < overCameraNo Then
                    lst.Add(New clsCameraNo(overCameraNo, GetText("Camera") & overCameraNo))
                End If

                ' 設定
                .DataSource = lst
                ' WinForms resolves these two strings against clsCameraNo members by name, so
                ' renaming those members silently breaks the binding.
                .ValueMember = "No"
                .DisplayMember = "Name"
                ' Comes after DataSource so that a bound list exists to match against. It selects
                ' the entry whose No equals iCameraNo.
                .SelectedValue = iCameraNo
            End With

            '-----------------------------------
            ' 入力パターン選択
            '-----------------------------------
            Me.grpSetInputPattern.TitleText = GetText("SetInputPattern")
            Me.lblInputPattern.Text = GetText("InputPattern")
            Me.rboInputPattern4.Text = GetText("InputPattern4")
            Me.rboInputPattern8.Text = GetText("InputPattern8")

            '-----------------------------------
            ' カメラ設定
            ' 露光設定
            '-----------------------------------
            Me.grpCameraSetting.TitleText = GetText("CameraSetting")
            Me.lblExposureTimeTitle.Text = GetText("ExposureTimeTitle")
            Me.lblCameraGainTitle.Text = GetText("CameraGainTitle")
            ' The reset mode caption and both of its radio buttons are hidden and get no text.
            Me.lblResetModeTitle.Visible = False
            Me.rdoResetModeRollingShutter.Visible = False
            Me.rdoResetModeGlobalReset.Visible = False

            '-----------------------------------
            ' カメラ設定
            ' 部分設定
            '-----------------------------------
            Me.grpPartial.TitleText = GetText("PartialSet")
            Me.lblPartialEnd.Text = GetText("Up")
            Me.lblPartialStart.Text = GetText("Down")

            '-----------------------------------
            ' カメラ設定
            ' ストロボ設定
            '-----------------------------------
            Me.grpStrobeSetting.TitleText = GetText("ElectronicflashSet")
            Me.lblStepDelay.Text = GetText("STGOUTdelay")
            Me.lblPulseWidth.Text = GetText("STGOUTwidth")
            Me.lblPulsePolarity.Text = GetText("STGOUTpolarity")
            Me.rdoPulsePlus.Text = GetText("Positive")
            Me.rdoPulseMinus.Text = GetText("Negative")

            ' ■2015.6.18
            ' シリアル番号二つ対応
            ' STGOUTカメラ選択用コンボボックス初期化
            Me.lblSTGOUTCameraNo.Text = GetText("STGOUTCameraNo")
            Me.lblSTGOUTCameraNoWarning.Text = GetText("STGOUTCameraNoWarning")

            ' Read before the list below is built, because it becomes that list's SelectedValue at
            ' the end of the block.
            stgoutCameraNo = get_UnitDataN("stgoutSelect")

            With Me.cmbSTGOUTCameraNo
                ' セット
                Dim lst2 As New List(Of clsCameraNo)
                ' Value 0 is the default entry. Camera entries use 100 plus the camera index, so
                ' the two kinds of value never overlap.
                lst2.Add(New clsCameraNo(0, GetText("STGOUTCameraNoDefault")))
                ' Always offers exactly eight cameras, whatever UseCameraNoMax is. A stored
                ' stgoutSelect of 103 selects Camera3, and a stored value outside 0 and 100–107
                ' matches no entry.
                For i = 0 To 7
                    lst2.Add(New clsCameraNo(100 + i, GetText("Camera") & i))
                Next

                ' 設定
                .DropDownStyle = ComboBoxStyle.DropDownList
                .DataSource = lst2
                .ValueMember = "No"
                .DisplayMember = "Name"
                .SelectedValue = stgoutCameraNo
            End With

            'カメラが1.04以降の場合、パルス幅を延長する
            Select Case CInt(FZ_FormBase.FZ_FormBase.GetSystemInfo(FZ_FormBase.FZ_FormBase.SystemInfoKind.FZVersion))
                ' Values below 0 or at 256 and above keep the wide range of 0 to 43689.
                Case Is < 0, Is >= 256
                    'Ver1.03以前 0～43689(step=666 ⇒ 65点)
                    numPulseWidth.MinValue = 0
                    numPulseWidth.MaxValue = 43689
                ' Values from 0 to 255 narrow the range to 1 to 63.
                Case Else
                    '1.04以降　1～63
                    numPulseWidth.MinValue = 1
                    numPulseWidth.MaxValue = 63
            End Select

            '-----------------------------------
            ' ライト設定
            '-----------------------------------
            Me.grpSetLighting.TitleText = GetText("SetLighting")
            Me.lblLightWidth.Text = GetText("LightWidth")
            Me.rdoLightWidthNormal.Text = GetText("LightWidthNormal")
            Me.rdoLightWidthTight.Text = GetText("LightWidthTight")
            Me.sldLightGain.Title = GetText("LightGain")
            Me.lblChannelOffset.Text = GetText("ChannelOffset")
            ' Joins three text lookups with CRLF, so the label shows three lines.
            Me.lblTypeWarnMsg.Text = GetText("TypeWarnMsgFHV") & vbCrLf & _
                                        GetText("TypeWarnMsgFHV2") & vbCrLf & _
                                        GetText("TypeWarnMsgFHV3")
            ' Runs after the lighting captions above have been set.
            InitControlLineBright()

            ' ライト設定
            ' 計測時間
            Me.lblInputTime.Text = GetText("InputTime")

            '-----------------------------------
            ' 画像表示設定
            '-----------------------------------

            Me.grpSelectView.TitleText = GetText("SelectView")
            Me.rdoViewInputList.Text = GetText("ViewInputList")
            Me.rdoViewOutputList.Text = GetText("ViewOutputList")
            Me.rdoIndividualView.Text = GetText("IndividualView")
            Me.lblViewImage.Text = GetText("ViewImage")
            ' The view list holds five fixed images followed by eight inputs, 13 entries in all.
            ' Index 0 is the first shape image.
            With Me.cmbViewImage
                ' セット
                .Items.Clear()
                .Items.Add(GetText("imageShape1"))
                .Items.Add(GetText("imageShape2"))
                .Items.Add(GetText("imageShape3"))
                .Items.Add(GetText("imageTexture"))
                .Items.Add(GetText("imageFullLight"))
                For i = 1 To 8
                    ' Format D1 turns 1 to 8 into the keys imageInput1 to imageInput8.
                    .Items.Add(GetText("imageInput" & i.ToString("D1")))
                Next

                ' 設定
                .DropDownStyle = ComboBoxStyle.DropDownList
                .SelectedIndex = 0
                ' The image selector starts disabled, showing index 0, while the input-list view
                ' is the checked option.
                .Enabled = False
            End With
            Me.rdoViewInputList.Checked = True

            ' タブ
            Me.tabSetLight.Text = GetText("TabSetLight")
            Me.tabSetFilter.Text = GetText("TabSetFilter")
            Me.tabSetTexture.Text = GetText("SetTexture")
            Me.tabSetFullLight.Text = GetText("SetFullLight")
            Me.tabSetShape1.Text = GetText("SetShape1")
            Me.tabSetShape2.Text = GetText("SetShape2")
            Me.tabSetShape3.Text = GetText("SetShape3")

            ' 表示モード設定
            Me.grpViewMode.TitleText = GetText("ViewMode")
            Me.btnViewChange.Text = GetText("ViewChange")

            ' 形状1パラメータ設定
            Me.grpShape1Param.TitleText = GetText("Shape1Param")
            Me.ckbEnableShape1.Text = GetText("EnableShape1")
            Me.lblShapeSize1.Text = GetText("ShapeSize1")
            Me.lblShapeContrast1.Text = GetText("ShapeContrast1")
            Me.lblShapeNoise1.Text = GetText("ShapeNoise1")
            Me.btnShape1Detail.Text = GetText("Shape1Detail")
            Me.lblClipping1.Text = GetText("Clipping1")
            Me.lblShapeSizeMargin1.Text = GetText("ShapeSizeMargin1")
            Me.lblShapeRateXY1.Text = GetText("ShapeRateXY1")
            Me.lblShapeRateX1.Text = GetText("ShapeRateX")
            Me.lblShapeRateY1.Text = GetText("ShapeRateY")
            Me.btnShape1Return.Text = GetText("Shape1Return")

            ' 形状2パラメータ設定
            Me.grpShape2Param.TitleText = GetText("Shape1Param")
            Me.ckbEnableShape2.Text = GetText("EnableShape1")
            Me.lblShapeSize2.Text = GetText("ShapeSize1")
            Me.lblShapeContrast2.Text = GetText("ShapeContrast1")
            Me.lblShapeNoise2.Text = GetText("ShapeNoise1")
            Me.btnShape2Detail.Text = GetText("Shape1Detail")
            Me.lblClipping2.Text = GetText("Clipping1")
            Me.lblShapeSizeMargin2.Text = GetText("ShapeSizeMargin1")
            Me.lblShapeRateXY2.Text = GetText("ShapeRateXY1")
            Me.lblShapeRateX2.Text = GetText("ShapeRateX")
            Me.lblShapeRateY2.Text = GetText("ShapeRateY")
            Me.btnShape2Return.Text = GetText("Shape1Return")

            ' 形状3パラメータ設定
            Me.grpShape3Param.TitleText = GetText("Shape1Param")
            Me.ckbEnableShape3.Text = GetText("EnableShape1")
            Me.lblShapeSize3.Text = GetText("ShapeSize1")
            Me.lblShapeContrast3.Text = GetText("ShapeContrast1")
            Me.lblShapeNoise3.Text = GetText("ShapeNoise1")
            Me.btnShape3Detail.Text = GetText("Shape1Detail")
            Me.lblClipping3.Text = GetText("Clipping1")
            Me.lblShapeSizeMargin3.Text = GetText("ShapeSizeMargin1")
            Me.lblShapeRateXY3.Text = GetText("ShapeRateXY1")
            Me.lblShapeRateX3.Text = GetText("ShapeRateX")
            Me.lblShapeRateY3.Text = GetText("ShapeRateY")
            Me.btnShape3Return.Text = GetText("Shape1Return")

            ' 濃淡パラメータ設定
            Me.grpTextureParam.TitleText = GetText("TextureParam")
            Me.ckbEnableTexture.Text = GetText("EnableTexture")
            Me.lblTextureContrast.Text = GetText("TextureContrast")
            Me.lblTextureHalationCutLev.Text = GetText("TextureHalationCutLev")

            ' 全点灯パラメータ設定
            Me.grpFullLightParam.TitleText = GetText("FullLightParam")
            Me.ckbEnableFullLight.Text = GetText("EnableFullLight")

            ' 表示設定
            Me.grpViewSetting.TitleText = GetText("ViewSetting")
            Me.ckbViewGrad.Text = GetText("ViewGrad")
            Me.rdoViewGradX.Text = GetText("SetGradX")
            Me.rdoViewGradY.Text = GetText("SetGradY")
            ' The gradient display starts off. X is preselected so that a direction is already
            ' chosen once the radio buttons are enabled.
            Me.ckbViewGrad.Checked = False
            Me.rdoViewGradX.Checked = True
            Me.rdoViewGradX.Enabled = False
            Me.rdoViewGradY.Enabled = False

            ' Calls the click handler directly, with a Nothing sender and empty arguments. Any
            ' code in that handler must therefore work without a real sender. It runs after all
            ' three shape groups have their captions.
            Me.btnShape1Return_Click(Nothing, EventArgs.Empty)

            '-----------------------------------
            ' 出力チェック
            '-----------------------------------
            strOutImageOnText = GetText("OutImageOn")
            ' The on and off texts are kept in fields rather than on a control, so that other code
            ' on this form can reuse them.
            strOutImageOffText = GetText("OutImageOff")
            Me.grpSetOutImage.TitleText = GetText("SetOutImage")
            Me.lblOutImage.Text = GetText("OutImage")
            ' Only the four result images are offered, with no full-light or input entries. No
            ' selection is made here.
            With Me.cmbOutImage
                ' セット
                .Items.Clear()
                .Items.Add(GetText("imageShape1"))
                .Items.Add(GetText("imageShape2"))
                .Items.Add(GetText("imageShape3"))
                .Items.Add(GetText("imageTexture"))

                ' 設定
                .DropDownStyle = ComboBoxStyle.DropDownList
            End With

            '-----------------------------------
            ' 出力リスト
            '-----------------------------------
            Me.grpEnableList.TitleText = GetText("EnableList")
            ' Each title is the tab's name followed by " :".
            Me.lblOutImageTitleShape1.Text = String.Format("{0} :", GetText("SetShape1"))
            Me.lblOutImageTitleShape2.Text = String.Format("{0} :", GetText("SetShape2"))
            Me.lblOutImageTitleShape3.Text = String.Format("{0} :", GetText("SetShape3"))
            Me.lblOutImageTitleTexture.Text = String.Format("{0} :", GetText("SetTexture"))

            '-----------------------------------
            ' キャリブレーション(画面コントロール 初期化処理
            '-----------------------------------
            ' XY設定関連 始まり
            Me.GroupPanel6.TitleText = GetText("calibappointMethod")
            Me.rdoPoint.Text = GetText("PointAppointment")
            Me.rdoVal.Text = GetText("ValueAppointment")

            '-----------------------------------
            ' FHV対応 カメラ・照明・レンズ選択
            '-----------------------------------
            Me.grpCameraModelSet.TitleText = GetText("CameraModelSet")

            ' Joins three lookups with CRLF into one multi-line warning.
            Me.lblCameraModelSelectWarnMsg.Text = GetText("CameraModelSelectWarnMsg1") & vbCrLf & _
                                                    GetText("CameraModelSelectWarnMsg2") & vbCrLf & _
                                                    GetText("CameraModelSelectWarnMsg3")

            'FHVの場合、下記は非表示にする
            Me.grpCameraModelSet.Location = New System.Drawing.Point(3, 510)
            ' The general model group is moved to (3, 510) and hidden. The FHV groups below take
            ' its place.
            Me.grpCameraModelSet.Visible = False

            'FHVカメラ・照明・レンズ選択表示
            '===============================================
            'Type・Model・Serial・警告文章のテキスト設定
            Me.grpCameraModelSetFHV.TitleText = GetText("CameraModelSet")

            ' Two GetText lookups for the gain warning are joined with CRLF.
            Me.LabelEx3.Text = GetText("Camera") & ":"
            Me.LabelEx2.Text = GetText("GainWarnMsg1") & vbCrLf & _
                            GetText("GainWarnMsg2") & vbCrLf & _
                            GetText("GainWarnMsg3")


            Me.grpLightModelSet.TitleText = GetText("LightModel")
            Me.LabelEx4.Text = GetText("Model") & ":"
            Me.FocusTitel.Text = GetText("Model") & ":"
            Me.grpFocusModelSet.TitleText = GetText("LensModel")

            ' Stacks the three FHV groups in one column at y = 67, 177 and 277.
            Me.grpCameraModelSetFHV.Location = New System.Drawing.Point(3, 67)
            Me.grpLightModelSet.Location = New System.Drawing.Point(3, 177)
            Me.grpFocusModelSet.Location = New System.Drawing.Point(3, 277)
            '------------------------------------------------
            Me.grpLightSelect.TitleText = GetText("SelectLight")
            Me.grpLightSelect.TitleText = GetText("SelectLight")
            Me.grpLenSet3.TitleText = GetText("CommonParameter")
            Me.lblDensityComment1.Text = GetText("DensityComment1")


            ' The model lists are filled only when actMode is negative. Otherwise these three
            ' combo boxes keep whatever items they already hold.
            If actMode < 0 Then  'デバッグ中ではない場合、実行する
                'カメラ、照明、レンズモデル選択コンボボックスの初期設定
                Dim cameraModelList As String = get_UnitDataS("cameraModelList" & CStr(iCameraNo))
                ' Split on a comma yields one item per field, so "A,B" adds two entries. An empty
                ' stored string still yields one empty entry.
                Dim str() As String = Split(cameraModelList, ",")
                With Me.cmbCameraModel
                    .Items.Clear()
                    ' BeginUpdate and EndUpdate stop the list from redrawing after every Add.
                    .BeginUpdate()
                    For i = 0 To str.Length - 1
                        .Items.Add(str(i))
                    Next
                    .EndUpdate()
                End With

                ' The internal light list uses the same per-camera key pattern and comma split as
                ' the camera list.
                Dim internalLightList As String = get_UnitDataS("internalLightModelList" & CStr(iCameraNo))
                str = Nothing
                str = Split(internalLightList, ",")
                With Me.cmbInternalLightModel
                    .Items.Clear()
                    .BeginUpdate()
                    For i = 0 To str.Length - 1
                        .Items.Add(str(i))
                    Next
                    .EndUpdate()
                End With

                ' The lens list is filled the same way, from lensModelList plus the camera number.
                Dim lensModelList As String = get_UnitDataS("lensModelList" & CStr(iCameraNo))
                str = Nothing
                str = Split(lensModelList, ",")
                With Me.cmbLensModel
                    .Items.Clear()
                    .BeginUpdate()
                    For i = 0 To str.Length - 1
                        .Items.Add(str(i))
                    Next
                    .EndUpdate()
                End With
            End If

            '-----------------------------------
            ' XYパラメータ設定関連
            '-----------------------------------
            With Me.lstPointSet
                ' レイアウト
                .View = View.Details
                ' Three centred columns, 37, 125 and 125 pixels wide, show the row number, the
                ' point and the actual value.
                .Columns.Add(GetText("No"), 37, HorizontalAlignment.Center)
                .Columns.Add(GetText("Point"), 125, HorizontalAlignment.Center)
                .Columns.Add(GetText("Actual"), 125, HorizontalAlignment.Center)
                .FullRowSelect = True
            End With
            Me.btnDelete.Text = GetText("Delete")
            Me.btnEdit.Text = GetText("Edit")
            Me.btnMakeCalib.Text = GetText("MakeCalib")

            ' キャリブレーション
            Me.grpCalib.TitleText = GetText("CalibParam")

            ' 表示設定

            Me.grpDispImage.TitleText = GetText("Disp")
            Me.LabelEx1.Text = GetText("Sight")
            Me.rdoSru.Text = GetText("Through")
            Me.RadioButton1.Text = GetText("SaveImg")
            Me.lblPoint.Text = GetText("Coordinate")
            Me.lblOriginPoint.Text = GetText("Origin")
            Me.lblBai.Text = GetText("Magnification")

            Me.lblAutoSetting.Text = GetText("AutoSetPossible")

            '表示設定
            grpDispImage.Visible = False
            With Me.cmbPoint
                ' セット
                .Items.Clear()
                .BeginUpdate()
                .Items.Add(GetText("Righthand"))
                .Items.Add(GetText("Lefthand"))
                .EndUpdate()

                ' 設定
                .Text = GetText("Lefthand")
            End With

            With Me.cmbOriginPoint
                ' セット
                .Items.Clear()
                .BeginUpdate()
                .Items.Add(GetText("Upperleft"))
                .Items.Add(GetText("Lowerleft"))
                .Items.Add(GetText("Center"))
                .EndUpdate()

                ' 設定
                .Text = GetText("Upperleft")
            End With

            ' XY校正
            Me.grpLenSet3.TitleText = GetText("CommonParameter")
            Me.btnAreaSet.Text = GetText("AriaSet")
            Me.lblAdjustArea.Text = GetText("AdjustArea")

            '-----------------------------------
            ' ホワイトバランス設定
            '-----------------------------------
            Me.GroupPanel9.TitleText = GetText("WhitebalanceSet")
            Me.btnWhiteAutoSet.Text = GetText("AutoSet")
            ' The red, green and blue gain sliders share one range, 0.001 to 7.999, with three
            ' decimal places.
            With sldRed
                .DecimalDigits = 3
                .MinValue = 0.001
                .MaxValue = 7.999
            End With
            With sldGreen
                .DecimalDigits = 3
                .MinValue = 0.001
                .MaxValue = 7.999
            End With
            With sldBlue
                .DecimalDigits = 3
                .MinValue = 0.001
                .MaxValue = 7.999
            End With
            ' Runs after the three slider ranges are set, so any limits it applies replace the
            ' values above.
            setWhiteBalanceLimit()

            '-----------------------------------
            ' レンズ設定 (2014/07/09追加)
            '-----------------------------------
            Call ctrLensSetting.InitControl(Me, unitNo)

            '-----------------------------------
            ' キャリブレーション校正
            '-----------------------------------
            With Me.cmbUnitSelect
                .Items.Clear()
                .BeginUpdate()
                .Items.Add("μm")
                .Items.Add("mm")
                .Items.Add("cm")
                .Items.Add("m")
                .EndUpdate()
                ' mm is preselected, and then the selector is hidden.
                .Text = "mm"
            End With
            Me.cmbUnitSelect.Visible = False
            ' The calibration button starts disabled.
            Me.btnMakeCalib.Enabled = False

            'ログ表示
            Me.grppnlFigureSetI.Visible = False
            Me.grppnlImageSetI.Visible = True
            Me.grppnlFigureSetF.Visible = False
            Me.grppnlImageSetF.Visible = True

            ' Becomes True when an earlier unit, index 0 to unitNo - 1, has the same item ident as
            ' this unit. For example, with unitNo = 3 and a matching ident at unit 1, the loop
            ' stops there and the flag is True. With unitNo = 0 the loop never runs and the flag
            ' stays False.
            existCameraImage = False
            Dim parentUnitItemIdent As String = FZ_FormBase.FZ_FormBase.GetUnitItemIdent(unitNo)
            For i = 0 To unitNo - 1
                If FZ_FormBase.FZ_FormBase.GetUnitItemIdent(i) = parentUnitItemIdent Then
                    existCameraImage = True
                    Exit For
                End If
            Next

            ' Index 0 is the external light and index 1 the internal light. The selection is made
            ' further down, from lightMode.
            With Me.cmbBoxLightMode
                ' セット
                .Items.Clear()
                .BeginUpdate()
                .Items.Add(GetText("OutLight"))
                .Items.Add(GetText("InLight"))
                .EndUpdate()

            End With

            '***以下コメント追記***
            With Me.cmbCameraNo
                ' Each list is switched to DropDownList only after it has been filled and
                ' selected.
                .DropDownStyle = ComboBoxStyle.DropDownList

            End With
            With Me.cmbPoint
                .DropDownStyle = ComboBoxStyle.DropDownList
            End With
            With Me.cmbOriginPoint
                .DropDownStyle = ComboBoxStyle.DropDownList
            End With
            Me.cmbUnitSelect.DropDownStyle = ComboBoxStyle.DropDownList

            With Me.cmbBoxLightMode
                .DropDownStyle = ComboBoxStyle.DropDownList
            End With

            '起動時読み込み→CameraImageFHV_Support.vbの中に書いてある処理
            Call ctlCameraModelSelect0.InitControl(Me, Integer.MinValue)

            'cameraModelListが""で有る場合、警告文を出さない
            Dim cameraModelList_1 As String = ""
            ' Unlike the per-camera key above, this reads the key with no camera number. The
            ' variable starts as an empty string, so the warning is hidden whenever the value read
            ' back is empty.
            GetUnitData("cameraModelList", cameraModelList_1)
            If cameraModelList_1 = "" Then
                Me.lblCameraModelSelectWarnMsg.Visible = False
            End If

            ' The three model combo boxes are set to DropDownList here, whether or not actMode
            ' allowed them to be filled.
            With Me.cmbCameraModel
                .DropDownStyle = ComboBoxStyle.DropDownList
            End With
            With Me.cmbInternalLightModel
                .DropDownStyle = ComboBoxStyle.DropDownList
            End With
            With Me.cmbLensModel
                .DropDownStyle = ComboBoxStyle.DropDownList
            End With

            '起動時に実行が必要な処理
            '****************************************************
            ' 初期設定
            ' プロパティ設定
            ' カメラ、照明、レンズ設定
            '****************************************************

            ' カメラ
            '*********************************
            '  カメラのタイプ等のUI表示
            '*********************************
            CameraType.Text = GetCameraModel(0)
            lblCameraSerial.Text = GetText("SerialNo") & GetCameraSerial(0)

            '2020/3/27 Ver1.12での対応 begin FHV-7_20200304
            'Model2は未使用とする
            'If0～1 => 0(If0)
            Dim CameraModelSelectBoxes() As CameraModelSelectBox = New CameraModelSelectBox() {
                Me.CameraModelSelectBox2
            }
            Dim findex As Integer = 0
            '2020/3/27 Ver1.12での対応 end FHV-7_20200304

            '照明
            '*********************************
            ' 外部照明、内部照明のタイプ等のUI表示
            ' ※バータイプ対応済
            '*********************************
            '照明モードが0の場合、通常の4パターンにする
            lightMode = get_UnitDataN("lightMode" & iCameraNo.ToString)
            ' Only 0 selects index 0. Any other stored value, such as 1 or 2, selects index 1.
            If lightMode = 0 Then ''通常の4パターン
                cmbBoxLightMode.SelectedIndex = 0 'comboBox
                cmbBoxLightMode.Refresh()

            Else
                cmbBoxLightMode.SelectedIndex = 1
                cmbBoxLightMode.Refresh()

                '8パターン非表示
                rboInputPattern8.Enabled = False
            End If
            Dim LightTypeName As String = ""
            LightTypeName = GetInternalLightTypeName(CUInt(0))
            ' An empty internal light type name counts as not connected. The not-connected text is
            ' shown and the serial label is hidden.
            If LightTypeName = "" Then
                LightTypeIn.Text = GetText("InLightNotConnect")
                LightSerialIn.Visible = False
            Else
                LightTypeIn.Text = LightTypeName
                ' The serial label is filled only when a type name exists; its visibility is left
                ' unchanged.
                LightSerialIn.Text = GetText("SerialNo") & GetInternalLightSerialIn(CUInt(0))
            End If
            '外部照明
            LightTypeName = ""
            LightTypeName = GetOutsideLightTypeName(CUInt(0))
            ' The external light shows only its type or the not-connected text, with no serial.
            If LightTypeName = "" Then
                LightTypeOut.Text = GetText("OutLightNotConnect")
            Else
                LightTypeOut.Text = LightTypeName
            End If

            'レンズ
            '*********************************
            ' レンズのタイプ等のUI表示
            '*********************************
            Dim lensInfo As String = get_UnitDataS("lensModelInfo" & CStr(Me.iCameraNo))
            'Type,Density,Serial,Non・・・Controlまでで表示

            '存在しない場合
            If lensInfo <> "" Then
                ' The fields are read by position: index 0 is the type and index 2 the serial. For
                ' example, "T1,5,S123" shows type T1 and serial S123.
                Dim data() As String = lensInfo.Split(",".ToCharArray)
                ' An empty first field means no lens. The type and serial labels are hidden and
                ' the not-connected text is shown.
                If data(0) = "" Then
                    FocusTitel.Visible = True
                    FocusType.Visible = False
                    FocusSerial.Visible = False
                    FocusNonCont.Visible = True
                    FocusNonCont.Text = GetText("NotConectLens")
                Else
                    ' This branch needs at least three fields. A shorter string throws at data(2),
                    ' after the type has been set but before the serial is. When lensInfo is
                    ' empty, none of the lens labels are touched.
                    FocusType.Text = data(0)
                    FocusNonCont.Visible = False
                    FocusSerial.Text = GetText("SerialNo") & data(2)
                End If
            End If

        Catch ex As Exception
            ' ex.ToString includes the exception type, message and stack trace, prefixed with the
            ' method name.
            Trace.WriteLine("NormalForm.InitControl: " & ex.ToString())
        End Try

    End Sub

#End Region

End Class
