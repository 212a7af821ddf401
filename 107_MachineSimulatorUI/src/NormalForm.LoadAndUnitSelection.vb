' Sets up a settings dialog whose image view, origin controls and scene and unit combo boxes are
' prepared on load, after which the data is refreshed. The scene list starts with a current-scene
' entry, so its selected index is always the stored sceneNo plus one; changing it rewrites sceneNo
' and rebuilds the unit list. Selecting a unit stores the reference unit and refreshes the data.
' Switching tabs moves the single OK/Cancel pair onto the selected page, along with the image and
' zoom controls on every tab after the first.
Imports ProcItemForm
Imports FZ_FormBase.FZ_FormBase
Imports FZ_PanDAForm.FZ_PanDAForm

Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    ''' <summary>フォームのロード処理</summary>
    Private Sub NormalForm_Load(ByVal sender As System.Object, _
                               ByVal e As System.EventArgs) Handles MyBase.Load
        imgMain.magnification = -1      '拡大倍率を画面の縦幅に合わせる
        imgMain.unitNo = unitNo
        imgMain.subNo = SUBNO_CURSORDISP
        ' InitControl runs before DataLoad so that the combo box styles and the origin controls
        ' are in place before the lists are filled and the data is refreshed.
        Call InitControl()
        Call DataLoad()
        tsbNormal.TabControl = tcNormal
    End Sub

#Region "ボタンクリックイベント"

    ''' <summary>OKボタン押下時の処理</summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, _
                                    ByVal e As System.EventArgs) Handles btnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>Cancelボタン押下時の処理</summary>
    Private Sub btnCancel_Click(sender As System.Object, _
                                    e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub


#End Region


    Private Sub tcNormal_SelectedIndexChanged(sender As System.Object, _
                                              e As System.EventArgs) Handles tcNormal.SelectedIndexChanged
        Dim intCurrentIndex As Integer
        intCurrentIndex = tcNormal.SelectedIndex
        ' A SelectedIndex of -1 skips the moves. Adding a control to another page's Controls takes
        ' it off its previous page, so one set of buttons follows the selected tab.
        If 0 <= intCurrentIndex Then
            tcNormal.TabPages(intCurrentIndex).Controls.Add(btnOK)
            tcNormal.TabPages(intCurrentIndex).Controls.Add(btnCancel)
            ' Tab 0 gets no image view; from index 1 upward the image and zoom controls move too.
            If 1 <= intCurrentIndex Then
                tcNormal.TabPages(intCurrentIndex).Controls.Add(imgMain)
                tcNormal.TabPages(intCurrentIndex).Controls.Add(zoomMain)
            End If
        End If
        ' Only tab 1 uses the cursor display; every other index, including 0 and -1, switches the
        ' image to the output image mode.
        If intCurrentIndex = 1 Then
            imgMain.subNo = SUBNO_CURSORDISP
        Else
            imgMain.subNo = SUBNO_OUTPUTIMAGE
        End If
    End Sub

    Private Sub InitControl()

        ' タブの文字設定
        tabMenu0.Text = GetText("tabUsedMachine")
        tabMenu1.Text = GetText("tabMenu1")
        tabMenu2.Text = GetText("tabMenu2")

        ''Originラベルの設定(Standardで使用しないため、非表示に設定)

        If UnitDataN("originSetting") = 0 Then
            lblOriginX.Visible = False
            lblOriginY.Visible = False
            valOriginX.Visible = False
            valOriginY.Visible = False

            stdPosPixel.Visible = True
            stdPosPixel.ImageWindow = imgMain
        Else
            stdPosPixel.Visible = False
            lblOriginX.Visible = True
            lblOriginY.Visible = True
            valOriginX.Visible = True
            valOriginY.Visible = True

            stdPosPixel.ImageWindow = Nothing
        End If

        ' 「単位名」部分コンボボックスをリストに設定
        cmbSceneNo.DropDownStyle = ComboBoxStyle.DropDownList
        cmbUnitNo.DropDownStyle = ComboBoxStyle.DropDownList

    End Sub

#Region "表示・選択ユニット制御"

    ' 「単位名」部分コンボボックスの初期化
    Private Sub DataLoad()
        ' The scene list comes first because its selection sets sceneNo, which RefreshUnitList
        ' reads. Setting the scene index can already fire the scene change handler and rebuild the
        ' unit list once.
        Call MakeSceneList()
        Call RefreshUnitList()
        Call SelectRefUnitNo()
        ' データの更新を行う
        Call RefreshData()
    End Sub

    ' 「シーン選択」セレクトセットの初期化
    Private Sub MakeSceneList()
        Dim i As Integer
        cmbSceneNo.Items.Clear()
        '「現在のシーン」の表示
        Call cmbSceneNo.Items.Add(GetText("cmbCurrentScene"))
        'シーンの頭にNo.を表示
        For i = 0 To GetSceneCount() - 1
            Call cmbSceneNo.Items.Add(i.ToString & "." & GetSceneTitle(i))
        Next
        'シーンの最大数を超えている場合には、「現在のシーンみを表示する」に設定する。
        If UnitDataN("sceneNo") > GetSceneCount() - 1 Then
            UnitDataN("sceneNo") = -1
        End If
        cmbSceneNo.SelectedIndex = CInt(UnitDataN("sceneNo")) + 1
    End Sub

    ' 「シーン選択」コンボボックスの選択が変更された時の処理
    Private Sub cmbSceneNo_SelectedIndexChanged(ByVal sender As System.Object, _
                                                ByVal e As System.EventArgs) _
                                                Handles cmbSceneNo.SelectedIndexChanged
        ' Index 0, the current-scene entry, maps back to -1.
        UnitDataN("sceneNo") = cmbSceneNo.SelectedIndex - 1
        Call RefreshUnitList()
    End Sub

    ' 「単位選択」コンボボックスの選択が変更された時の処理
    Private Sub cmbUnitNo_SelectedIndexChanged(ByVal sender As System.Object, _
                                               ByVal e As System.EventArgs) _
                                               Handles cmbUnitNo.SelectedIndexChanged
        ' 「単位選択」コンボボックスの情報を変数「単位No」に設定
        Call SetRefUnitNo()
        ' データの更新
        Call RefreshData()
    End Sub

    Private Sub RefreshUnitList()
        Dim i As Integer
        Dim strText As String

        cmbUnitNo.Items.Clear()
        i = 0
        ' Probes unit numbers 0 through UNITNO_MAX and stops at the first empty identifier. With
        ' sceneNo -1 it reads units of the current scene.
        Do
            If UnitDataN("sceneNo") = -1 Then
                strText = GetUnitItemIdent(i)
            Else
                strText = GetUnitItemIdent(CInt(UnitDataN("sceneNo")), i)
            End If

            '単位IDを取得、取得できなければ終了
            If strText = "" Then Exit Do
            ' Only stage and robot units are listed. Other identifiers still use up their number,
            ' so the shown number is the unit index, not the list position. A leading * marks a
            ' non-zero disable flag.
            If strText = STAGEDATA_NAME Then
                '0：使用 / 1：未使用
                If DisableUnit.GetDisableUnit(CInt(UnitDataN("sceneNo")), i) = 0 Then
                    cmbUnitNo.Items.Add(i.ToString & "." & GetText("cmbUnitStage"))
                Else
                    cmbUnitNo.Items.Add("*" & i.ToString & "." & GetText("cmbUnitStage"))
                End If
            ElseIf strText = ROBOTDATA_NAME Then
                '0：使用 / 1：未使用
                If DisableUnit.GetDisableUnit(CInt(UnitDataN("sceneNo")), i) = 0 Then
                    cmbUnitNo.Items.Add(i.ToString & "." & GetText("cmbUnitRobot"))
                Else
                    cmbUnitNo.Items.Add("*" & i.ToString & "." & GetText("cmbUnitRobot"))
                End If
            End If

            i = i + 1
        Loop While i <= UNITNO_MAX


        '取得できなかった場合は、「No Work」を入れて、次の処理へ行かないようにする。
        If cmbUnitNo.Items.Count = 0 Then
            cmbUnitNo.Items.Add(GetText("cmbUnitNone"))
        End If
        ' Changing the index from -1 after Clear fires cmbUnitNo_SelectedIndexChanged, which
        ' stores the reference unit and refreshes the data.
        cmbUnitNo.SelectedIndex = 0
    End Sub

#End Region


End Class
