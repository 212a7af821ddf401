' Dialog for the difference-extraction settings: it sets localized captions, stores the camera
' format and size in unit data, restores the mode combos and keeps one shared image window in step
' with the selected tab. The Load handler runs InitControl and DataLoad and only then sets bInit,
' so handlers that check bInit ignore events raised during setup. The figure-setting control is
' attached to the image window only on tab 1. Each figure edit is compared with the unit's stored
' figure and reverted, with a message, when they differ. OK and Cancel only set DialogResult and
' close.
Imports FZ_FormBase
Imports FZ_CustomControl

Public Class NormalForm

    '-------------------------------------------------------------------------------
    '   定数宣言
    '-------------------------------------------------------------------------------
    Private Const HELPFILE As String = "msr_imagedifference.html"

    ''' <summary>
    ''' Stays False until the Load handler has filled the controls, so value changes raised by
    ''' InitControl do not refresh the image or show cautions.
    ''' </summary>
    Private bInit As Boolean = False      '初期化済フラグ

    ''' <summary>
    ''' Values given to imgMain.subNo to pick the displayed image: 10000 by default, 40000 while tab
    ''' 2 is selected and 50000 while tab 3 is selected.
    ''' </summary>
    Const SUBNO_COMMON As Integer = 10000           ' 共通
    Const SUBNO_COMMON_OUTPUTIMAGE As Integer = 40000           ' 共通(出力画像)
    Const SUBNO_COMMON__EXTRACTIMAGE As Integer = 50000           ' 共通（抽出画像）

    '-------------------------------------------------------------------------------
    '   フォームのLOADイベント
    '-------------------------------------------------------------------------------
    Private Sub NormalForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        'フォームの初期化
        imgMain.magnification = -1
        imgMain.unitNo = Me.unitNo

        'figsetModel を初期化
        figsetModel.ImageWindow = Nothing

        '各部品の表示設定
        Call InitControl()

        'タブコントロールとタブスイッチボタンを関連づける
        tsbNormal.TabControl = tcNormal

        DataLoad()

        ' Set after InitControl, so its SelectedIndex assignments pass the guarded handlers
        ' silently. The cmbSelectMode and cmbSelectDICode handlers have no guard and still run
        ' during setup.
        bInit = True
        Me.cmbSelectChanging.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cmbSelectDICode.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cmbSelectMode.DropDownStyle = ComboBoxStyle.DropDownList

        ' Starts on the default image, matching what the tab handler picks for tabs 0 and 1.
        imgMain.subNo = SUBNO_COMMON

    End Sub

    '-------------------------------------------------------------------------------
    '   OKボタン
    '-------------------------------------------------------------------------------
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    '-------------------------------------------------------------------------------
    '   キャンセルボタン
    '-------------------------------------------------------------------------------
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub


    '-------------------------------------------------------------------------------
    '  タブページ変更 
    '-------------------------------------------------------------------------------
    Private Sub tcNormal_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tcNormal.SelectedIndexChanged

        ' Changes raised before the form has loaded are ignored.
        If Not bInit Then Exit Sub

        Dim index As Integer
        index = tcNormal.SelectedIndex

        'For文でつくったボタンがタブページから浮かないようにタブページが変わるたびにそのページに載せる
        If index >= 0 Then
            ' Adding a control that already has a parent moves it, so the single OK, Cancel, image
            ' and zoom controls follow whichever page is shown. SelectedIndex is -1 when no page
            ' is selected, hence the check.
            tcNormal.TabPages(index).Controls.Add(btnOK)            '「OK」ボタン
            tcNormal.TabPages(index).Controls.Add(btnCancel)        '「キャンセル」ボタン
            tcNormal.TabPages(index).Controls.Add(imgMain)          'Imageウインドウ
            tcNormal.TabPages(index).Controls.Add(zoomMain)         'zoomMain
        End If

        Dim figNum() As Integer
        Dim kk As Integer
        If index = 1 Then
            '図形設定(モデル登録)
            figsetModel.ImageWindow = imgMain
            '境界モデル登録
            ReDim figNum(0)
            ' figNum gets one element before the call. kk receives the stored figure kind, which
            ' becomes the editor's kind.
            GetUnitFigure(0, kk, figNum)

            figsetModel.FigureKind = kk
            ' Edit mode is switched only when the upper 16 bits of the first word are zero. For
            ' example, 3 gives 0 and switches, while &H10003 does not.
            If (figNum(0) And &HFFFF0000) = 0 Then
                figsetModel.SwitchEditMode()
            End If
        Else
            ' On every tab except 1, the editor is detached, so figures can only be edited over
            ' the image on the model tab.
            figsetModel.ImageWindow = Nothing
        End If

        '動作モードによる出力画像切り替え
        If index = 2 Then
            ' Tab 2 gives 40000, tab 3 gives 50000, and tabs 0 and 1 fall back to 10000.
            imgMain.subNo = SUBNO_COMMON_OUTPUTIMAGE
        ElseIf index = 3 Then
            imgMain.subNo = SUBNO_COMMON__EXTRACTIMAGE
        Else
            imgMain.subNo = SUBNO_COMMON
        End If
    End Sub


    '-------------------------------------------------------------------------------
    '   各部品の表示設定
    '-------------------------------------------------------------------------------
    Private Sub InitControl()

        Dim w As Integer
        Dim h As Integer

        'カメラの画像形式を取得する
        Call set_UnitDataN("cameraColor", GetImageFormat(0))

        'OKボタン(デフォルト設定)
        btnOK.Text = GetText("OK")
        ' Captions are looked up by key through GetText. The keys, with their spellings such as
        ' "CollorSetting", must match the text resource exactly.
        btnCancel.Text = GetText("Cancel")
        grpModel.TitleText = GetText("ModelParam")
        figsetModel.CautionMessage = GetText("Message1")
        Me.tabModel.Text = GetText("ModelRegist")
        Me.tabDiffImage.Text = GetText("DiffImageDisp")
        Me.tabColor.Text = GetText("CollorSetting")
        Me.chkAriaKensa.Text = GetText("BoundaryInspec")
        Me.chkSeikika.Text = GetText("Normalization")
        Me.LabelEx2.Text = GetText("Boundarylevel")
        Me.chkperturbation.Text = GetText("Perturbation")
        Me.sldDiff.Title = GetText("Difference")
        Me.grpHosei.TitleText = GetText("RevisionProcess")
        Me.grpDiffParameter.TitleText = GetText("DiffParam")

        Me.tabmode.Text = GetText("Actionmode")
        Me.grpMode.TitleText = GetText("Actionmode")
        Me.LabelEx1.Text = GetText("Measuremode")
        Me.LabelEx3.Text = GetText("InputDICode")
        Me.LabelEx4.Text = GetText("NextMeasureProc")

        '図形数
        figsetModel.FigureMax = 8

        '境界レベル
        With valLevel
            ' Boundary level accepts whole numbers from 0 to 9 in steps of 1.
            .MinValue = 0.0
            .MaxValue = 9.0
            .DecimalDigits = 0
            .Interval = 1
        End With

        '差分判定値
        With sldDiff
            ' Difference threshold covers 0 to 255, the full range of a byte value.
            .MinValue = 0.0
            .MaxValue = 255.0
        End With


        'カメラ寸法取得
        If GetImageSize(0, w, h) = 0 Then
            'パラメータ保存
            Call set_UnitDataN("cameraWidth", w)
            Call set_UnitDataN("cameraHeight", h)
        Else
            ' If GetImageSize returns nonzero, 640 x 480 is stored instead, so cameraWidth and
            ' cameraHeight are written in both branches.
            w = 640
            h = 480
            'パラメータ保存
            Call set_UnitDataN("cameraWidth", w)
            Call set_UnitDataN("cameraHeight", h)
        End If

        ' Stored values must be valid indexes, meaning -1 or less than the item count, or the
        ' ComboBox throws. The DI code assignment also fires its handler, which writes the same
        ' value back to DIcode.
        Me.cmbSelectMode.SelectedIndex() = get_UnitDataN("modekind")
        Me.cmbSelectDICode.SelectedIndex() = get_UnitDataN("DIcode")
        Me.cmbSelectChanging.SelectedIndex() = get_UnitDataN("changingmodekind")

        ' はじめは次回計測処理とDIコードを使えないようにする。
        Me.cmbSelectDICode.Enabled = False
        Me.cmbSelectChanging.Enabled = False

        ' Applies the same enable rule as the mode handler: mode 1 enables the DI code combo and
        ' mode 2 enables the next-process combo.
        If Me.cmbSelectMode.SelectedIndex = 1 Then
            Me.cmbSelectDICode.Enabled = True
        ElseIf Me.cmbSelectMode.SelectedIndex = 2 Then
            Me.cmbSelectChanging.Enabled = True
        End If

    End Sub

    Private Sub DataLoad()

    End Sub


    '差分判定値が変更された時
    Private Sub sldDiff_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sldDiff.ValueChanged

        If Not bInit Then Exit Sub

        ' Redraws the image so it reflects the new threshold.
        imgMain.Refresh()
    End Sub

    Private Sub rdoCorr_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If Not bInit Then Exit Sub

        imgMain.Refresh()
    End Sub

    Private Sub rdoSearch_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not bInit Then Exit Sub

        imgMain.Refresh()
    End Sub

    Private Sub numLabelNo_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If Not bInit Then Exit Sub

        imgMain.Refresh()
    End Sub

    Private Sub cmbSort_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not bInit Then Exit Sub

        imgMain.Refresh()
    End Sub

    Private Sub limLabelMenseki_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not bInit Then Exit Sub

        imgMain.Refresh()
    End Sub

    Private Sub figsetModel_FigureChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles figsetModel.FigureChanged
        ' Runs first because it may replace the edited figure with the stored one. The edit-mode
        ' test below then reads the result.
        CheckModelRegister()

        Dim kk(0) As Integer
        figsetModel.GetFigureData(kk)
        ' Same upper-16-bit test as in the tab handler, applied here to the editor's current data.
        If (kk(0) And &HFFFF0000) = 0 Then
            figsetModel.SwitchEditMode()
        End If
    End Sub
    Private Sub valLevel_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles valLevel.ValueChanged
        If Not bInit Then Exit Sub

        ' Changing the level does not redraw the image. Instead, the editor shows its caution
        ' text.
        figsetModel.CautionMessage = GetText("Message1")
        figsetModel.Caution()
    End Sub

    '-------------------------------------------------------------------------------
    '　モデル登録　データチェック
    '
    '-------------------------------------------------------------------------------
    Private Sub CheckModelRegister()

        Dim registerFlag As Boolean
        Dim figData() As Integer
        Dim unitFigure() As Integer
        ReDim figData(0)
        figsetModel.GetFigureData(figData)
        ReDim unitFigure(0)
        Dim count, num, kakejiku As Integer
        GetUnitFigure(0, kakejiku, unitFigure)

        registerFlag = True
        ' The low 16 bits of the first word hold the figure count on both sides. A count mismatch
        ' means the figures differ without any further comparison.
        num = figData(0) And &HFFFF
        count = unitFigure(0) And &HFFFF

        If num = count Then
            Dim mm As Integer
            Dim ii As Integer
            ' Compares ceil(count / 4) words starting at index 0, so the count word itself is
            ' included. Count 8 compares 2 words, count 5 also compares 2, and count 0 compares
            ' none and leaves registerFlag True.
            mm = CInt(Math.Ceiling(count / 4))
            For ii = 0 To mm - 1
                If figData(ii) <> unitFigure(ii) Then
                    registerFlag = False
                    Exit For
                End If
            Next
        Else
            registerFlag = False
        End If
        If Not registerFlag Then
            ' On any difference, the stored kind and data are put back into the editor before the
            ' user is told through Message2.
            figsetModel.FigureKind = kakejiku
            figsetModel.SetFigureData(unitFigure)
            MessageDialog.Show(GetText("Message2"), GetText("MsgboxTitle"), MessageBoxButtons.OK)
        End If

    End Sub

    Private Sub chkAriaKensa_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAriaKensa.CheckStateChanged
        If Not bInit Then Exit Sub

        ' Toggling boundary inspection only raises the editor's caution, like the level change.
        figsetModel.CautionMessage = GetText("Message1")
        figsetModel.Caution()
    End Sub

    Private Sub chkSeikika_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSeikika.CheckStateChanged
        If Not bInit Then Exit Sub

        imgMain.Refresh()
    End Sub

    Private Sub chkperturbation_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkperturbation.CheckStateChanged
        If Not bInit Then Exit Sub

        imgMain.Refresh()
    End Sub

    Private Sub ComboBoxEx1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSelectMode.SelectedIndexChanged

        ' Only one dependent combo is enabled at a time. Case Else also covers -1, when nothing is
        ' selected.
        Select Case Me.cmbSelectMode.SelectedIndex
            Case 0 ' 通常モード
                Me.cmbSelectDICode.Enabled = False
                Me.cmbSelectChanging.Enabled = False
            Case 1 ' DIモード
                Me.cmbSelectDICode.Enabled = True
                Me.cmbSelectChanging.Enabled = False
            Case 2 ' モード変更
                Me.cmbSelectDICode.Enabled = False
                Me.cmbSelectChanging.Enabled = True
            Case Else
                Me.cmbSelectDICode.Enabled = False
                Me.cmbSelectChanging.Enabled = False
        End Select

    End Sub

    Private Sub ComboBoxEx2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSelectDICode.SelectedIndexChanged
        ' DIコードの選択
        Call set_UnitDataN("DIcode", Me.cmbSelectDICode.SelectedIndex())
    End Sub

    Private Sub ColorSetControl1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColorSetControl1.ValueChanged
        ' Colour setting changes redraw the image once loading has finished.
        If Not bInit Then Exit Sub
        imgMain.Refresh()
    End Sub


End Class
