' Builds and refreshes the normal-mode settings form of an alignment calibration item, filling
' list views, combo boxes and result labels from the unit data. InitControl runs once after the
' initial display data is made; it adds the list columns, the eight numbered position rows and the
' fixed captions. UpdateTargetData runs on each data update and holds _updateFlag at 1 while it
' works, so RefreshUnitList keeps the current unit selection instead of jumping to the top. The
' scene list is rebuilt before the unit list, because MakeSceneList may reset the stored sceneNo
' to -1 and RefreshUnitList reads it. Result labels read keys ending in the number shown in
' valDataNo.
Option Strict On

Imports FZ_CustomControl

Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

#Region " Private変数 "

    '================================================================================
    ' Private変数
    '================================================================================

#End Region

#Region " Constant "

#End Region

#Region " Offsetタブ"

    ''' <summary>
    ''' Puts the shared OK and Cancel buttons on whichever tab is now shown, and sets _itemCheckFlag
    ''' to 1 when the second tab (index 1) is chosen; nothing here clears that flag. With no tab
    ''' selected the index is -1 and nothing happens.
    ''' </summary>
    Private Sub tcNormal_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tcNormal.SelectedIndexChanged
        Dim index As Integer = tcNormal.SelectedIndex
        'ｼｽﾃﾑ更新によるﾀﾌﾞ切り替え時に、デフォルトのボタンが前面に出てしまうのを防ぐ
        If index >= 0 Then
            ' Adding a control to a new parent's Controls removes it from its old tab page, so one
            ' pair of buttons moves with the selection.
            tcNormal.TabPages(index).Controls.Add(btnOK)
            tcNormal.TabPages(index).Controls.Add(btnCancel)
            If index = 1 Then
                _itemCheckFlag = 1
            End If
        End If
    End Sub



    ''' <summary>
    ''' Adds columns and rows without clearing first, so a second call would duplicate them.
    ''' </summary>
    Private Sub InitControl()
        '================================================================================
        ' 各コントロールを初期化する
        ' 初期表示データ生成後、一番最後に呼ばれる
        '================================================================================

        ' PosX, PosY
        Dim posXY As System.Windows.Forms.ListView = listPosXY
        posXY.View = View.Details
        '★1列目
        posXY.Columns.Add(Me.GetText("lblTitleNo"), 42, HorizontalAlignment.Left)
        '★2列目
        posXY.Columns.Add(Me.GetText("lblCameraX"), 120, HorizontalAlignment.Left)
        '★3列目
        posXY.Columns.Add(Me.GetText("lblCameraY"), 120, HorizontalAlignment.Left)
        '★4列目
        posXY.Columns.Add(Me.GetText("lblJudge"), 120, HorizontalAlignment.Left)
        '★5列目
        posXY.Columns.Add(Me.GetText("lblJudgeLower"), 145, HorizontalAlignment.Right)
        '★6列目
        posXY.Columns.Add(Me.GetText("lblJudgeUpper"), 145, HorizontalAlignment.Right)

        posXY.FullRowSelect = True

        'ListView2行目以降生成
        For index As Integer = 0 To 7
            ' Exactly eight rows, labelled "0." to "7.", must exist, because UpdateTargetData
            ' indexes listPosXY.Items(0) to Items(7) directly.
            Dim addItem As ListViewItem = New ListViewItem()
            listPosXY.Items.Add(addItem)
            'ItemPosXYの初期値、タイトル生成
            listPosXY.Items(index).Text = index.ToString() & "."

        Next

        ' 距離キャリブレーション
        Dim machineType As Integer = CInt(Me.UnitDataN("machineType"))
        ' machineType and moveAxis together decide which of the last three distance columns are
        ' added.
        Dim moveAxis As Integer = CInt(Me.UnitDataN("moveAxis"))

        Dim distData As System.Windows.Forms.ListView = lstDistanceData
        distData.View = View.Details
        distData.Columns.Add(Me.GetText("lstItem1"), 60 , HorizontalAlignment.Left)
        distData.Columns.Add(Me.GetText("lstItem2"), 140 , HorizontalAlignment.Center)
        distData.Columns.Add(""                    , 40  , HorizontalAlignment.Right )

        ' Example: STAGE_XTH with MOVEAXIS_Y skips lstItem3 but keeps lstItem4 and lstItem5,
        ' giving five columns; STAGE_XORY with MOVEAXIS_X keeps lstItem3 only, giving four; any
        ' other machine type gets all six.
        If Not ((machineType = STAGE_XTH Or machineType = STAGE_THX Or machineType = STAGE_XORY) And moveAxis = MOVEAXIS_Y) Then
            distData.Columns.Add(Me.GetText("lstItem3"), 120 , HorizontalAlignment.Right )
        End If

        If Not ((machineType = STAGE_XTH Or machineType = STAGE_THX Or machineType = STAGE_XORY) And moveAxis = MOVEAXIS_X) Then
            distData.Columns.Add(Me.GetText("lstItem4"), 120 , HorizontalAlignment.Right )
        End If

        ' lstItem5 is dropped for STAGE_XORY whatever the axis.
        If (Not machineType = STAGE_XORY) Then
            distData.Columns.Add(Me.GetText("lstItem5"), 120 , HorizontalAlignment.Right )
        End If

        distData.FullRowSelect = True

        ' Sampling設定
        Dim samplingData As System.Windows.Forms.ListView = lstSamplingData
        samplingData.View = View.Details
        ' Unlike the distance list, the sampling list always has the same nine columns, two of
        ' them blank 40-pixel spacers.
        samplingData.Columns.Add(Me.GetText("lstItem1"),           60, HorizontalAlignment.Left)
        samplingData.Columns.Add(Me.GetText("lstItem2"),          140, HorizontalAlignment.Center)
        samplingData.Columns.Add(""                    ,           40, HorizontalAlignment.Right)
        samplingData.Columns.Add(Me.GetText("lstItem3"),          120, HorizontalAlignment.Right)
        samplingData.Columns.Add(Me.GetText("lstItem4"),          120, HorizontalAlignment.Right)
        samplingData.Columns.Add(Me.GetText("lstItem5"),          120, HorizontalAlignment.Right)
        samplingData.Columns.Add(""                    ,           40, HorizontalAlignment.Right)
        samplingData.Columns.Add(Me.GetText("lstItem6"),          120, HorizontalAlignment.Right)
        samplingData.Columns.Add(Me.GetText("lstItem7"),          120, HorizontalAlignment.Right)

        samplingData.FullRowSelect = True

        ' 計算結果
        lblDataA.Text            = Me.UnitDataN("calibParamA_0").ToString("0.000000")
        ' The first display shows result set 0, which matches valDataNo being set to 0 below;
        ' later updates follow valDataNo.
        lblDataB.Text            = Me.UnitDataN("calibParamB_0").ToString("0.000000")
        lblDataC.Text            = Me.UnitDataN("calibParamC_0").ToString("0.000000")
        lblDataD.Text            = Me.UnitDataN("calibParamD_0").ToString("0.000000")
        lblDataE.Text            = Me.UnitDataN("calibParamE_0").ToString("0.000000")
        lblDataF.Text            = Me.UnitDataN("calibParamF_0").ToString("0.000000")
        lblDataScaleX.Text       = Me.UnitDataN("scaleX_0").ToString("0.000000")
        lblDataScaleY.Text       = Me.UnitDataN("scaleY_0").ToString("0.000000")
        lblDataCenterX.Text      = Me.UnitDataN("centerX_0").ToString("0.000000")
        lblDataCenterY.Text      = Me.UnitDataN("centerY_0").ToString("0.000000")
        lblDataAngleX.Text       = Me.UnitDataN("angleX_0").ToString("0.000000")
        lblDataAngleY.Text       = Me.UnitDataN("angleY_0").ToString("0.000000")
        lblDataAngleXY.Text      = Me.UnitDataN("angleXY_0").ToString("0.000000")
        valDataNo.Value          = 0R

        tabMenu1.Text            = Me.GetText("tabUsedMachine")
        tabMenu2.Text            = Me.GetText("tabSamplingSetting")
        tabMenu3.Text            = Me.GetText("tabCalResult")

        TabAddMenu.Text          = Me.GetText("tabCalib")

        '初期化　plcData
        lbPosNo.Text             = "0."
        lbPosX.Text              = Me.GetText("lblCameraX") & " :"
        lbPosY.Text              = Me.GetText("lblCameraY") & " :"
        lblJudge.Text          = Me.GetText("lblJudge") & " :"
        lblMoveX.Text            = Me.GetText("lblMoveX") & " :"
        lblMoveY.Text            = Me.GetText("lblMoveY") & " :"
        lblMoveTheta.Text        = Me.GetText("lblMoveTheta") & " :"

        ' These captions embed listIndexTarget as it is at this moment; the label text does not
        ' follow later changes made by this method.
        calPosX.Caption         = Me.GetText("lblTitleNo") & listIndexTarget.ToString & " " & Me.GetText("lblCameraX") & " :"
        calPosY.Caption         = Me.GetText("lblTitleNo") & listIndexTarget.ToString & " " & Me.GetText("lblCameraY") & " :"
        calcJudge.Caption     = Me.GetText("lblTitleNo") & listIndexTarget.ToString & " " & Me.GetText("lblJudge") & " :"

        ' DropDownList allows no typed text, so only the SelectedIndex assignments in
        ' MakeSceneList and RefreshUnitList decide what the combos show.
        cmbSceneNo.DropDownStyle = ComboBoxStyle.DropDownList
        cmbUnitNo.DropDownStyle = ComboBoxStyle.DropDownList
    End Sub

    ''' <summary>
    ''' Has no Return statement, so it always returns the Integer default 0.
    ''' </summary>
    Public Overrides Function UpdateTargetData() As Integer
        '================================================================================
        ' UpdateTargetDataを上書き
        '================================================================================
        '更新を開始したことを表現するフラグ
        _updateFlag = 1

        ' MakeSceneList must come first: it may rewrite sceneNo to -1, and RefreshUnitList uses
        ' sceneNo to choose unit idents.
        MakeSceneList()
        RefreshUnitList()
        SelectRefUnitNo()
        RefreshData()
        RefreshSamplingSetting()
        RefreshPosXYList()

        ' 距離キャリブレーション
        RefreshDistanceList()
        ' Sampling結果
        RefreshSamplingList()

        checkCalibrationData()

        ' 計算結果
        Dim no As String
        ' The "0" format rounds to a whole number, so a value of 2 reads keys such as
        ' "calibParamA_2", and 2.6 would read "_3".
        no                       = valDataNo.Value.ToString("0")
        lblDataA.Text            = Me.UnitDataN("calibParamA_" & no).ToString("0.000000")
        lblDataB.Text            = Me.UnitDataN("calibParamB_" & no).ToString("0.000000")
        lblDataC.Text            = Me.UnitDataN("calibParamC_" & no).ToString("0.000000")
        lblDataD.Text            = Me.UnitDataN("calibParamD_" & no).ToString("0.000000")
        lblDataE.Text            = Me.UnitDataN("calibParamE_" & no).ToString("0.000000")
        lblDataF.Text            = Me.UnitDataN("calibParamF_" & no).ToString("0.000000")
        lblDataScaleX.Text       = Me.UnitDataN("scaleX_" & no).ToString("0.000000")
        lblDataScaleY.Text       = Me.UnitDataN("scaleY_" & no).ToString("0.000000")
        lblDataCenterX.Text      = Me.UnitDataN("centerX_" & no).ToString("0.000000")
        lblDataCenterY.Text      = Me.UnitDataN("centerY_" & no).ToString("0.000000")
        lblDataAngleX.Text       = Me.UnitDataN("angleX_" & no).ToString("0.000000")
        lblDataAngleY.Text       = Me.UnitDataN("angleY_" & no).ToString("0.000000")
        lblDataAngleXY.Text      = Me.UnitDataN("angleXY_" & no).ToString("0.000000")

        ' スケジュール
        DisplaySchedule()

        ' PlcData
        For i As Integer = 0 To 7
            ' A row whose exeFlag variable is set is shaded cyan. With UseItemStyleForSubItems
            ' False, the item's BackColor colors its first cell only, and subitems keep their own
            ' colors.
            If Me.IsVariableSet("exeFlag" & i.ToString) Then

                Me.listPosXY.Items(i).UseItemStyleForSubItems = False
                Me.listPosXY.Items(i).BackColor = Color.Cyan

            End If

            ' Runs after the cyan step, so a row that meets both conditions ends up gold.
            If Not (Me.IsEditableParam("calibTargetSetting") Or Me.IsEditableParam("allEditable")) Then

                Me.listPosXY.Items(i).UseItemStyleForSubItems = False
                Me.listPosXY.Items(i).BackColor = Color.Gold

            End If

        Next


        '更新を終了したことを表現するフラグ
        _updateFlag = 0

    End Function

    ''' <summary>
    ''' A sceneNo of -1 means the current scene and uses the one-argument lookup; any other value
    ''' looks up the unit in that scene.
    ''' </summary>
    Private Function GetrefUnitIdent() As String
        '================================================================================
        ' コード：SceneNoUnitNo
        ' 機能  ：参照UnitのIdentを取得する
        '================================================================================
        Dim sceneNo As Integer
        Dim unitNo As Integer
        Dim refIdent As String

        sceneNo            = CInt(Me.UnitDataN("sceneNo"))
        unitNo             = CInt(Me.UnitDataN("unitNo"))

        If sceneNo = -1 Then
            'カレントシーン
            refIdent       = FZ_FormBase.FZ_FormBase.GetUnitItemIdent(unitNo)
        Else
            refIdent       = FZ_FormBase.FZ_FormBase.GetUnitItemIdent(sceneNo, unitNo)
        End If

        GetrefUnitIdent = refIdent

    End Function

    ''' <summary>
    ''' Combo index 0 is the current scene and scene n sits at index n+1, so the selection is
    ''' sceneNo+1; for example -1 gives 0 and 2 gives 3.
    ''' </summary>
    Private Sub MakeSceneList()
        '================================================================================
        ' シーンリストを作り直す
        '================================================================================
        Dim sceneCount           As Integer
        Dim sceneNo              As Integer

        Me.cmbSceneNo.Items.Clear()
        Me.cmbSceneNo.Items.Add(GetText("cmbCurrentScene"))

        ' Holds the last scene number; with no scenes it is -1 and the loop adds nothing.
        sceneCount              = FZ_PanDAForm.FZ_PanDAForm.GetSceneCount() - 1

        For sceneNo = 0 To sceneCount
            Me.cmbSceneNo.Items.Add(sceneNo.ToString & "." & FZ_PanDAForm.FZ_PanDAForm.GetSceneTitle(sceneNo))
        Next

        ' A stored sceneNo beyond the last scene is written back as -1. For example, with 5 scenes
        ' a sceneNo of 7 becomes -1, which keeps the SelectedIndex below within the item range.
        If Me.UnitDataN("sceneNo") > FZ_PanDAForm.FZ_PanDAForm.GetSceneCount() - 1 Then
            Me.UnitDataN("sceneNo") = -1
        End If

        Me.cmbSceneNo.SelectedIndex = CInt(Me.UnitDataN("sceneNo")) + 1

    End Sub

    ''' <summary>
    ''' Scans unit numbers 0 to UNITNO_MAX, stops at the first empty ident and lists only StageData
    ''' and RobotData units, so combo positions need not equal unit numbers.
    ''' </summary>
    Private Sub RefreshUnitList()
        '================================================================================
        ' ユニットリストを作り直す
        '   対象はStageDataユニット、RobotDataユニット
        '================================================================================
        Dim unitIdent           As String

        Me.cmbUnitNo.Items.Clear()

        For unitNo As Integer = 0 To UNITNO_MAX
            If Me.UnitDataN("sceneNo") = -1 Then
                unitIdent       = FZ_FormBase.FZ_FormBase.GetUnitItemIdent(unitNo)
            Else
                unitIdent       = FZ_FormBase.FZ_FormBase.GetUnitItemIdent(CInt(Me.UnitDataN("sceneNo")), unitNo)
            End If

            If unitIdent = "" Then
                Exit For
            ElseIf unitIdent = STAGEDATA_NAME Then
                ' Units for which GetDisableUnit returns a nonzero value are still listed, but
                ' with a "*" prefix, for example "*3.".
                If DisableUnit.GetDisableUnit( CInt(Me.UnitDataN("sceneNo")) , unitNo ) = 0 Then
                    Me.cmbUnitNo.Items.Add(unitNo.ToString & "." & Me.GetText("cmbUnitStage"))
                Else
                    Me.cmbUnitNo.Items.Add("*" & unitNo.ToString & "." & Me.GetText("cmbUnitStage"))
                End If
            ElseIf unitIdent = ROBOTDATA_NAME Then
                If DisableUnit.GetDisableUnit( CInt(Me.UnitDataN("sceneNo")) , unitNo ) = 0 Then
                    Me.cmbUnitNo.Items.Add(unitNo.ToString & "." & Me.GetText("cmbUnitRobot"))
                Else
                    Me.cmbUnitNo.Items.Add("*" & unitNo.ToString & "." & Me.GetText("cmbUnitRobot"))
                End If
            End If
        Next

        ' The placeholder entry keeps the combo non-empty, so selecting index 0 below is always
        ' valid.
        If Me.cmbUnitNo.Items.Count = 0 Then
            Me.cmbUnitNo.Items.Add(Me.GetText("cmbUnitNone"))
        End If

        ' During UpdateTargetData the flag is 1, so Items.Clear leaves the combo with no selection
        ' and the selection is left to the caller.
        If _updateFlag <> 1 Then '現在値でないときは、ユニットのトップにする
            Me.cmbUnitNo.SelectedIndex = 0
        End If

    End Sub

#End Region

End Class
