' Part of NormalForm holding its shared fields and the handlers for model setup, fixed-point
' shooting region setup and point sampling. The model and region buttons both move the shared
' figure editor figSetArea onto TabPage5, hide the calibration panels, write -1 to
' operateSamplingNo and open the editor for their own figure constant. The sampling button writes
' the current sample count to operateSamplingNo and opens the Sampling dialog. On OK it stores the
' real position and appends a row to lstPointSet. CheckSamplingFase then recomputes which list
' buttons are enabled.
Option Explicit On


Partial Public Class NormalForm

    Inherits ProcItemForm.ProcItemForm

    '外部アクセス用変数
    Public gpointX As Double = 0   '座標設定フォームの値（ｘ値）
    ''' <summary>
    ''' Public so that the PointSetting dialog's OK handler can write the edited point and actual
    ''' coordinates back into this form.
    ''' </summary>
    Public gpointY As Double = 0   '座標設定フォームの値（ｙ値）
    Public gActualX As Double = 0  '実座標設定フォームの値（ｘ値）
    Public gActualY As Double = 0  '実座標設定フォームの値（ｙ値）

    Private bInit As Boolean = False        '初期化処理中フラグ

    '画像補正用画像処理ユニット数
    Private iCameraSizeX As Integer = 0        'Xサイズ
    Private iCameraSizeY As Integer = 0        'Yサイズ
    Private iCameraNo As Integer = 0           'カメラ入力ユニットNo.
    Friend WithEvents tmrCalibCursor As New System.Windows.Forms.Timer '目盛りカーソル点滅用タイマー
    Friend WithEvents tmrUpdateZoom As New System.Windows.Forms.Timer 'ズームアップ表示更新用

    ''' <summary>
    ''' These three arrays each have eight slots, indices 0 to 7, and are meant to be indexed in
    ''' parallel.
    ''' </summary>
    Private bSetMagnification(7) As Boolean      '拡大倍率変更中フラグ
    Private magnification(7) As Double           '拡大倍率
    Private pointOrigin(7) As Point              '表示原点座標

    ''' <summary>
    ''' A fixed culture is used to format the coordinate text shown in lstPointSet, so the text does
    ''' not follow the machine's regional settings.
    ''' </summary>
    Private ci As New System.Globalization.CultureInfo("ja-JP")

#Region " Designer で生成されたコード "

    Public Sub New()
        MyBase.New()

        InitializeComponent()

        'デジタルカメラ設定モード
        ctrlCameraSettingDigital = New CameraImageSupport.CameraSettingControlDigitalFH
        ' This must run after InitializeComponent, because tcNormal2 and grpSelectSet are only
        ' created there. The control is placed 5 pixels below grpSelectSet on the camera tab.
        tcNormal2.TabPages(FNO_CAMERA).Controls.Add(ctrlCameraSettingDigital)
        ctrlCameraSettingDigital.Location = New Point(grpSelectSet.Left, grpSelectSet.Bottom + 5)

    End Sub

#End Region

    Private Sub btnModel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnModel.Click
        '---------------------------------------------------------------------------
        '   機能　：モデル設定
        '   備考　：
        '---------------------------------------------------------------------------

        'ルーペタブに配置されている設定エリアをルーペタブ選択のエリアから移動
        TabPage5.Controls.Add(figSetArea)
        ' Controls.Add moves figSetArea out of its previous parent, so the same editor instance is
        ' shared by the model and region buttons.
        figSetArea.Visible = True

        '上で加えたグループパネルを非表示にしてラベルとテキスト選択領域に設定し直す
        GroupPanel6.Visible = False

        grpCalib.Visible = False
        grpPointSet.Visible = False


        '-サンプリングキャンセル通知
        UnitDataN("operateSamplingNo") = -1

        'CAD図形　図形描画データ数を１に設定
        figSetArea.DataIdentNum_Figure = FIGURE_MODEL

        ' The editor opens with deletion disabled. It is then switched into edit mode for the
        ' figure that was just selected.
        figSetArea.DeleteDisable = True
        figSetArea.SwitchEditMode()
    End Sub


    Private Sub btnSampling_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSampling.Click
        '---------------------------------------------------------------------------
        '   機能　：サンプリング設定
        '   備考　：
        '---------------------------------------------------------------------------

        Dim fasePosition As Double         '設定中SamplingNo.
        Dim ExecuteNo As Double            '設定中SamplingNo.

        'サンプル数初期設定：以下の式での数値に設定
        fasePosition = UnitDataN("samplingPointNum")

        'レンズに処理中設定を行う###########

        Dim frmProgress As New Progress
        frmProgress.Text = GetText("ProgressTitle") '"処理中"
        frmProgress.Label1.Text = GetText("ExecuteSampling") '"サンプリング処理中"
        frmProgress.Owner = Me
        frmProgress.Show()
        ' Refresh paints the progress window right away, so it is visible while the UnitDataN read
        ' below runs on the UI thread.
        frmProgress.Refresh()

        'サンプリング設定中指示
        ExecuteNo = UnitDataN("ExecuteSampling")

        ' This replaces the -1 that the model and region handlers write, using the sample count
        ' read at the start of this handler.
        UnitDataN("operateSamplingNo") = fasePosition

        frmProgress.Dispose()

        '処理中フォームを終了


        Dim samplingform As New Sampling
        samplingform.Owner = Me
        If samplingform.ShowDialog() = Windows.Forms.DialogResult.OK Then
            UnitDataN("realPositionX") = samplingform.positionX
            UnitDataN("realPositionY") = samplingform.positionY
            Dim lstIt As New ListViewItem
            ' A new ListViewItem already holds one sub-item for its Text, so these become the
            ' second and third columns, for example "(120,45)" and "(3.5,1.2)".
            lstIt.SubItems.Add("(" + UnitDataN("samplingPositionX").ToString(ci) + "," + UnitDataN("samplingPositionY").ToString(ci) + ")")
            lstIt.SubItems.Add("(" + UnitDataN("realPositionX").ToString(ci) + "," + UnitDataN("realPositionY").ToString(ci) + ")")
            lstPointSet.Items.Add(lstIt)

            ' The row label is set to its zero-based index after the add. When the list reaches
            ' three rows, the new row shows "2".
            lstPointSet.Items.Item(lstPointSet.Items.Count - 1).Text = lstPointSet.Items.Count - 1
            '最終行を選択状態にする。
            lstPointSet.Items.Item(lstPointSet.Items.Count - 1).Selected = True
            'フォーカスを当てる。
            lstPointSet.Items.Item(lstPointSet.Items.Count - 1).Focused = True
        Else
            ' On cancel, the DeleteSampling key is read instead of adding a row.
            ExecuteNo = UnitDataN("DeleteSampling")

            'リストビューにフォーカスを当てる。
            lstPointSet.Focus()
        End If
        samplingform.Dispose()


        ' This runs after both OK and cancel, so the button states always match the new row count.
        CheckSamplingFase()


        Cursor.Current = Cursors.Default
    End Sub

    Private Sub btnRegion_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRegion.Click
        '---------------------------------------------------------------------------
        '   機能　：定点撮影範囲設定
        '   備考　：
        '---------------------------------------------------------------------------

        'ルーペタブに配置されている設定エリアをルーペタブ選択のエリアから移動
        TabPage5.Controls.Add(figSetArea)
        figSetArea.Visible = True

        'グループパネルを非表示にしてラベルとテキスト選択領域に設定し直す
        GroupPanel6.Visible = False

        grpCalib.Visible = False
        grpPointSet.Visible = False

        '-サンプリングキャンセル通知
        UnitDataN("operateSamplingNo") = -1

        'CAD図形　図形描画データ数を２に設定
        figSetArea.DataIdentNum_Figure = FIGURE_REGION
        figSetArea.DeleteDisable = True
        figSetArea.SwitchEditMode()

    End Sub

    ''' <summary>
    ''' Sampling stays enabled only while figure data element 0 is above 65536 and there are fewer
    ''' than nine rows. Make-calibration needs at least two rows, and edit and delete need at least
    ''' one. With one row and a set model, sampling, edit and delete are enabled and
    ''' make-calibration is not.
    ''' </summary>
    Private Sub CheckSamplingFase()

        ' The array has seven elements, indices 0 to 6. Only element 0 is checked here.
        Dim lngFigData(6) As Integer
        Dim iArea As Integer
        Call GetUnitFigure(FIGURE_MODEL, iArea, lngFigData)

        If lngFigData(0) > 65536 Then
            If lstPointSet.Items.Count >= 9 Then
                btnSampling.Enabled = False '上限値以上の場合、ボタンを無効にする
            Else
                btnSampling.Enabled = True
            End If
        Else
            btnSampling.Enabled = False '画像が設定されていないときはサンプリングボタンを押せなくする。
        End If

        If lstPointSet.Items.Count > 1 Then
            btnMakeCalib.Enabled = True
        Else
            btnMakeCalib.Enabled = False
        End If

        If lstPointSet.Items.Count > 0 Then
            btnEdit.Enabled = True
            btnDelete.Enabled = True
        Else
            btnEdit.Enabled = False
            btnDelete.Enabled = False
        End If

    End Sub

End Class
