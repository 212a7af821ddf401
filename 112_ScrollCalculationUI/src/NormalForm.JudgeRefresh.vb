' Sets up and fills the judge (スルー値) panel for the current unit. Both methods find the unit's
' ident from UnitDataN "sceneNo" and "unitNo", then branch on whether it equals STAGEDATA_NAME,
' ROBOTDATA_NAME or neither, and then on "machineType" and "thetaType". RefCtrlJudge shows and
' lays out one of the XY, XYT, XYL, UVW or UVWR groups. It decides which inputs are editable from
' "referenceSetting" and "moveAxis", then passes the unit name and type codes to changeDataIdent
' and ExpressionRefresh. judgeConditionRefresh writes the unit's move values as four-decimal text
' into the labels of the matching group. Both read only UnitDataN and the form's controls.
Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    'データ名定数

    '高さデータ

    '処理座標データ

    ''' <summary>
    ''' 旧参照設定用のコントロールの表示・非表示を上書き
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub RefCtrlJudge()
        ' Shows at most one group for the unit and sets its inputs' Enabled state. If machineType
        ' or thetaType falls outside the handled cases, every group stays hidden and
        ' chkReferenceSetting keeps its last position. Labels and boxes hidden or moved by an
        ' earlier call are first shown again at their designer places and heights.
        Dim u As Integer '機種識別
        ' Only the ROBOTDATA_NAME branch assigns this, so it stays 0 for stage and other units. It
        ' is still passed to ExpressionRefresh.
        Dim r As Integer '動作機構
        ' Applied to every input the axis rules below do not force on: True when referenceSetting
        ' is 0, False for any other value.
        Dim enabledState As Boolean
        ' Only 0 and 1 are tested. In the special machine cases 0 hides the Y row and 1 hides the
        ' X row; any other value hides neither.
        Dim axis As Integer '動作軸
        ' A scene number of -1 selects the lookup by unit number alone; any other value looks the
        ' unit up within that scene.
        Dim sNo As Integer = Me.UnitDataN("sceneNo")
        Dim unitName As String
        Dim unitNo As Integer = Me.UnitDataN("unitNo")

        'ユニットの名前（シーン番号を取得し、シーン番号が-1だったらステージ、-1以外ならシーン内のデータ
        If sNo = -1 Then
            unitName = FZ_FormBase.FZ_FormBase.GetUnitItemIdent(unitNo)
        Else
            unitName = FZ_FormBase.FZ_FormBase.GetUnitItemIdent(sNo, unitNo)
        End If

        'enabledStateへの代入文
        If Me.UnitDataN("referenceSetting") = 0 Then
            '常に入力値が有効
            enabledState = True
        Else
            '初期状態では塗りつぶし色
            enabledState = False
        End If

        '一旦全てのコントロールを非表示にする
        Me.grpJudgeXY.Visible = False
        Me.grpJudgeXYT.Visible = False
        Me.grpJudgeXYL.Visible = False
        Me.grpJudgeUVW.Visible = False
        Me.grpJudgeUVWR.Visible = False

        '前回隠した・移動したコントロールを元の配置に戻す
        For Each ctrl As Control In New Control() {Me.LabelEx51, Me.lblMovingX2, Me.lmtXYMoveX, Me.LabelEx50, Me.lblMovingY2, Me.lmtXYMoveY,
                                                   Me.LabelEx32, Me.lblMovingX3, Me.lmtXYTMoveX, Me.LabelEx26, Me.lblMovingY3, Me.lmtXYTMoveY,
                                                   Me.LabelEx15, Me.lblMovingX1, Me.lmtXYLMoveX, Me.LabelEx14, Me.lblMovingY1, Me.lmtXYLMoveY}
            ' Showing these rows again first means a row hidden for one axis or machine type does
            ' not stay hidden after the data changes.
            ctrl.Visible = True
        Next
        ' These are the designer positions of the XY group's Y row and its full height. The axis
        ' branches below move them, so they are reset on every call.
        Me.LabelEx50.Location = New Point(13, 66)
        Me.lblMovingY2.Location = New Point(155, 66)
        Me.lmtXYMoveY.Location = New Point(106, 81)
        Me.grpJudgeXY.Height = 120
        ' Resets the XYT group: Y row to LOCATION_Y/LOCATION_LMTY, theta row to y 115/132, height
        ' 168.
        Me.LabelEx26.Location = New Point(13, LOCATION_Y)
        Me.lblMovingY3.Location = New Point(155, LOCATION_Y)
        Me.lmtXYTMoveY.Location = New Point(106, LOCATION_LMTY)
        Me.LabelEx25.Location = New Point(13, 115)
        Me.lblMoveTheta.Location = New Point(155, 115)
        Me.lmtXYTMoveT.Location = New Point(106, 132)
        Me.grpJudgeXYT.Height = 168
        ' The XYL reset mirrors the XYT one, with the linear row in the theta row's place.
        Me.LabelEx14.Location = New Point(13, LOCATION_Y)
        Me.lblMovingY1.Location = New Point(155, LOCATION_Y)
        Me.lmtXYLMoveY.Location = New Point(106, LOCATION_LMTY)
        Me.LabelEx13.Location = New Point(13, 115)
        Me.lblMoveLinearTheta.Location = New Point(155, 115)
        Me.lmtXYLMoveL.Location = New Point(106, 132)
        Me.grpJudgeXYL.Height = 168

        '動作軸取得
        axis = CInt(Me.UnitDataN("moveAxis"))

        ' The ident string alone decides between the stage, robot and fallback layouts.
        If unitName = STAGEDATA_NAME Then
            '機種を取得
            u = CInt(Me.UnitDataN("machineType"))

            'プロパティパネル操作
            Select Case u
                ' Machine types 0 and 7 share the XY group; only 7 applies the axis-based hiding.
                Case 0, 7

                    'ＸＹのコントロールを表示
                    Me.grpJudgeXY.Visible = True
                    ' The check box sits 6 pixels below the group's height at this moment. Later
                    ' height changes in this branch do not move it again.
                    Me.chkReferenceSetting.Location = New Point(132, Me.grpJudgeXY.Top + Me.grpJudgeXY.Height + 6)

                    'スルー値判定（機種：スタッキングUX動作：Y軸）
                    If u = 7 And axis = 0 Then
                        ' Example: machineType 7 with moveAxis 0 hides the whole Y row (caption,
                        ' value label, input) and shrinks the group to HEIGHT_XORY. The hidden
                        ' input is set Enabled regardless of referenceSetting, and the X row keeps
                        ' its designer place.
                        Me.lmtXYMoveY.Enabled = True
                        Me.LabelEx50.Visible = False
                        Me.lblMovingY2.Visible = False
                        Me.lmtXYMoveY.Visible = False

                        'グループパネルの高さを変える
                        Me.grpJudgeXY.Height = HEIGHT_XORY
                    Else
                        Me.lmtXYMoveY.Enabled = enabledState
                    End If

                    'スルー値判定（機種：スタッキングUX動作：X軸）
                    If u = 7 And axis = 1 Then
                        ' Example: machineType 7 with moveAxis 1 hides the X row and lifts the Y
                        ' row from y 66/81 to 30/44. The only visible row then sits at the top of
                        ' the shortened group.
                        Me.lmtXYMoveX.Enabled = True
                        Me.LabelEx51.Visible = False
                        Me.lblMovingX2.Visible = False
                        Me.lmtXYMoveX.Visible = False

                        Me.LabelEx50.Location = New Point(13, 30)
                        Me.lblMovingY2.Location = New Point(155, 30)
                        Me.lmtXYMoveY.Location = New Point(106, 44)

                        'グループパネルの高さを変える
                        Me.grpJudgeXY.Height = HEIGHT_XORY
                    Else
                        Me.lmtXYMoveX.Enabled = enabledState
                    End If

                ' Types 1 and 2 never hide a row, because the axis tests below only match 5 and 6.
                ' thetaType 0 shows XYT, 1 shows XYL, and any other value leaves every group
                ' hidden.
                Case 1, 2, 5, 6
                    'ＸＹＴの表示・非表示
                    Dim t As Integer = Me.UnitDataN("thetaType")
                    If t = 0 Then
                        'ＸＹＴのコントロールを表示
                        Me.grpJudgeXYT.Visible = True
                        Me.chkReferenceSetting.Location = New Point(132, Me.grpJudgeXYT.Top + Me.grpJudgeXYT.Height + 6)

                        'スルー値判定（機種：アームライブラリ動作：Y軸or組み込み中ステージ動作：Y軸）
                        If (u = 6 Or u = 5) And axis = 0 Then
                            ' With axis 0 the Y row is hidden and the theta row moves up from y
                            ' 115/132 to 70/87, directly under the X row.
                            Me.lmtXYTMoveY.Enabled = True
                            Me.LabelEx26.Visible = False
                            Me.lblMovingY3.Visible = False
                            Me.lmtXYTMoveY.Visible = False

                            Me.LabelEx25.Location = New Point(13, 70)
                            Me.lblMoveTheta.Location = New Point(155, 70)
                            Me.lmtXYTMoveT.Location = New Point(106, 87)

                            'グループパネルの高さを変える
                            Me.grpJudgeXYT.Height = HEIGHT_XYT
                        Else
                            Me.lmtXYTMoveY.Enabled = enabledState
                        End If

                        'スルー値判定（機種：アームライブラリ動作：X軸or組み込み中ステージ動作：X軸）
                        If (u = 6 Or u = 5) And axis = 1 Then
                            ' With axis 1 the X row is hidden, the Y row moves to 30/44 and the
                            ' theta row to 70/87. The group gets the same HEIGHT_XYT as in the
                            ' axis 0 case.
                            Me.lmtXYTMoveX.Enabled = True
                            Me.LabelEx32.Visible = False
                            Me.lblMovingX3.Visible = False
                            Me.lmtXYTMoveX.Visible = False

                            Me.LabelEx26.Location = New Point(13, 30)
                            Me.lblMovingY3.Location = New Point(155, 30)
                            Me.lmtXYTMoveY.Location = New Point(106, 44)

                            Me.LabelEx25.Location = New Point(13, 70)
                            Me.lblMoveTheta.Location = New Point(155, 70)
                            Me.lmtXYTMoveT.Location = New Point(106, 87)

                            'グループパネルの高さを変える
                            Me.grpJudgeXYT.Height = HEIGHT_XYT

                        Else
                            Me.lmtXYTMoveX.Enabled = enabledState
                        End If

                        'スルー値判定（動作：θ）
                        Me.lmtXYTMoveT.Enabled = enabledState

                    ElseIf t = 1 Then
                        'ＸＹＬのコントロールを表示
                        Me.grpJudgeXYL.Visible = True
                        ' Check box placement uses the 168 height restored above, before any
                        ' HEIGHT_XYT change in this branch.
                        Me.chkReferenceSetting.Location = New Point(132, Me.grpJudgeXYL.Top + Me.grpJudgeXYL.Height + 6)

                        'スルー値判定（機種：アームライブラリ動作：Y軸or組み込み中ステージ動作：Y軸）
                        If (u = 6 Or u = 5) And axis = 0 Then
                            ' The XYL rows follow the same rules as XYT, with the linear row
                            ' taking theta's 70/87 position when a row is removed.
                            Me.lmtXYLMoveY.Enabled = True
                            Me.LabelEx14.Visible = False
                            Me.lblMovingY1.Visible = False
                            Me.lmtXYLMoveY.Visible = False

                            Me.LabelEx13.Location = New Point(13, 70)
                            Me.lblMoveLinearTheta.Location = New Point(155, 70)
                            Me.lmtXYLMoveL.Location = New Point(106, 87)

                            'グループパネルの高さを変える
                            Me.grpJudgeXYL.Height = HEIGHT_XYT
                        Else
                            Me.lmtXYLMoveY.Enabled = enabledState
                        End If

                        'スルー値判定（機種：アームライブラリ動作：X軸or組み込み中ステージ動作：X軸）
                        If (u = 6 Or u = 5) And axis = 1 Then
                            Me.lmtXYLMoveX.Enabled = True
                            Me.LabelEx15.Visible = False
                            Me.lblMovingX1.Visible = False
                            Me.lmtXYLMoveX.Visible = False

                            Me.LabelEx14.Location = New Point(13, 30)
                            Me.lblMovingY1.Location = New Point(155, 30)
                            Me.lmtXYLMoveY.Location = New Point(106, 44)

                            ' With axis 1 the XYL group also uses HEIGHT_XYT, so both three-row
                            ' groups shrink to the same height.
                            Me.LabelEx13.Location = New Point(13, 70)
                            Me.lblMoveLinearTheta.Location = New Point(155, 70)
                            Me.lmtXYLMoveL.Location = New Point(106, 87)

                            'スルー値判定（機種：アームライブラリ動作：X軸or組み込み中ステージ動作：X軸）にてグループパネルの高さを変える
                            Me.grpJudgeXYL.Height = HEIGHT_XYT
                        Else
                            Me.lmtXYLMoveX.Enabled = enabledState
                        End If

                        'スルー値判定（動作：θ）
                        Me.lmtXYLMoveL.Enabled = enabledState

                    End If
                ' The UVW and UVWR groups have no axis rules. Nothing is moved or hidden, and
                ' every input follows enabledState.
                Case 3
                    'ＵＶＷのコントロールを表示
                    Me.grpJudgeUVW.Visible = True
                    Me.chkReferenceSetting.Location = New Point(132, Me.grpJudgeUVW.Top + Me.grpJudgeUVW.Height + 6)

                    Me.lmtUVWMoveU.Enabled = enabledState
                    Me.lmtUVWMoveV.Enabled = enabledState
                    Me.lmtUVWMoveW.Enabled = enabledState
                Case 4
                    'ＵＶＷＲのコントロールを表示
                    Me.grpJudgeUVWR.Visible = True
                    Me.chkReferenceSetting.Location = New Point(132, Me.grpJudgeUVWR.Top + Me.grpJudgeUVWR.Height + 6)

                    Me.lmtUVWRMoveU.Enabled = enabledState
                    Me.lmtUVWRMoveV.Enabled = enabledState
                    Me.lmtUVWRMoveW.Enabled = enabledState
                    Me.lmtUVWRMoveR.Enabled = enabledState
            End Select
        ElseIf unitName = ROBOTDATA_NAME Then
            ' Robot units store machineType in r, not u. Only 0 (XY) and 1 (XYT) show a group, and
            ' other values leave all groups hidden.
            r = CInt(Me.UnitDataN("machineType"))

            Select Case r

                Case 0 'アームライブラリ機
                    'ＸＹのコントロールを表示
                    Me.grpJudgeXY.Visible = True
                    Me.chkReferenceSetting.Location = New Point(132, Me.grpJudgeXY.Top + Me.grpJudgeXY.Height + 6)

                    Me.lmtXYMoveX.Enabled = enabledState
                    Me.lmtXYMoveY.Enabled = enabledState
                Case 1 '組み込み中ステージ機
                    'ＸＹＴのコントロールを表示
                    Me.grpJudgeXYT.Visible = True
                    Me.chkReferenceSetting.Location = New Point(132, Me.grpJudgeXYT.Top + Me.grpJudgeXYT.Height + 6)

                    Me.lmtXYTMoveX.Enabled = enabledState
                    Me.lmtXYTMoveY.Enabled = enabledState
                    Me.lmtXYTMoveT.Enabled = enabledState
            End Select
        Else
            'ＸＹＴのコントロールを表示
            Me.grpJudgeXYT.Visible = True
            ' Any unit that is neither stage nor robot gets the XYT group, with all three inputs
            ' following enabledState and no axis handling.
            Me.chkReferenceSetting.Location = New Point(132, Me.grpJudgeXYT.Top + Me.grpJudgeXYT.Height + 6)

            Me.lmtXYTMoveX.Enabled = enabledState
            Me.lmtXYTMoveY.Enabled = enabledState
            Me.lmtXYTMoveT.Enabled = enabledState
        End If

        ' This runs after every branch, including those that leave all groups hidden.
        changeDataIdent()
        ' For a stage unit r is still 0 here, and for a robot or fallback unit u is still 0. Each
        ' is assigned only inside its own branch.
        ExpressionRefresh(unitName, u, r)

    End Sub

    ''' <summary>
    ''' スルー値判定Textを表示
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub judgeConditionRefresh()

        ' In this method r holds thetaType for stage units, while robot units read machineType
        ' into u. Neither value leaves the method.
        Dim u As Integer  '機種識別
        Dim r As Integer  '動作機構識別

        Dim sNo As Integer = Me.UnitDataN("sceneNo")
        Dim unitName As String
        Dim unitNo As Integer = Me.UnitDataN("unitNo")

        ' The ident lookup is the same as in RefCtrlJudge, so the labels written here belong to
        ' the group that method shows for the same data.
        If sNo = -1 Then
            unitName = FZ_FormBase.FZ_FormBase.GetUnitItemIdent(unitNo)
        Else
            unitName = FZ_FormBase.FZ_FormBase.GetUnitItemIdent(sNo, unitNo)
        End If

        If unitName = STAGEDATA_NAME Then
            u = CInt(Me.UnitDataN("machineType"))

            Select Case u

                ' Each value is written with four decimals, so 2.5 becomes "2.5000".
                Case 0, 7  'アームライブラリ機orスタッキング機
                    'ＸＹのコントロールを表示
                    Me.lblMovingX2.Text = Me.UnitDataN("moveX").ToString("0.0000")
                    Me.lblMovingY2.Text = Me.UnitDataN("moveY").ToString("0.0000")

                ' Stage types 1, 2 and 5, 6 write identical labels. thetaType 0 fills the XYθ
                ' labels, 1 the XYL labels, and any other value writes none.
                Case 1, 2 '組み込み中ステージ機or外観検査機
                    r = CInt(Me.UnitDataN("thetaType"))

                    Select Case r

                        Case 0 '静電チャック回転
                            'ＸＹθのコントロールを表示
                            Me.lblMovingX3.Text = Me.UnitDataN("moveX").ToString("0.0000")
                            Me.lblMovingY3.Text = Me.UnitDataN("moveY").ToString("0.0000")
                            Me.lblMoveTheta.Text = Me.UnitDataN("moveTheta").ToString("0.0000")

                        Case 1 'リニアチャック回転
                            'ＸＹＬのコントロールを表示
                            Me.lblMovingX1.Text = Me.UnitDataN("moveX").ToString("0.0000")
                            Me.lblMovingY1.Text = Me.UnitDataN("moveY").ToString("0.0000")
                            Me.lblMoveLinearTheta.Text = Me.UnitDataN("moveLinearTheta").ToString("0.0000")
                    End Select

                ' Only the matching group's labels are written; labels of the other groups keep
                ' whatever text they already had.
                Case 3 '特定機 商談資料用機構
                    'ＵＶＷのコントロールを表示
                    Me.lblMovingU2.Text = Me.UnitDataN("moveU").ToString("0.0000")
                    Me.lblMovingV2.Text = Me.UnitDataN("moveV").ToString("0.0000")
                    Me.lblMovingW2.Text = Me.UnitDataN("moveW").ToString("0.0000")

                Case 4 '水平回転搬送
                    'ＵＶＷＲのコントロールを表示
                    Me.lblMovingU1.Text = Me.UnitDataN("moveU").ToString("0.0000")
                    Me.lblMovingV1.Text = Me.UnitDataN("moveV").ToString("0.0000")
                    Me.lblMovingW1.Text = Me.UnitDataN("moveW").ToString("0.0000")
                    Me.lblMovingR.Text = Me.UnitDataN("moveR").ToString("0.0000")

                Case 5, 6 '組み込み中ステージ機 or 組み込み中ラインセンサ機
                    r = CInt(Me.UnitDataN("thetaType"))

                    Select Case r
                        Case 0 '静電チャック回転
                            'ＸＹθのコントロールを表示
                            Me.lblMovingX3.Text = Me.UnitDataN("moveX").ToString("0.0000")
                            Me.lblMovingY3.Text = Me.UnitDataN("moveY").ToString("0.0000")
                            Me.lblMoveTheta.Text = Me.UnitDataN("moveTheta").ToString("0.0000")

                        Case 1 'リニアチャック回転
                            'ＸＹＬのコントロールを表示
                            Me.lblMovingX1.Text = Me.UnitDataN("moveX").ToString("0.0000")
                            Me.lblMovingY1.Text = Me.UnitDataN("moveY").ToString("0.0000")
                            Me.lblMoveLinearTheta.Text = Me.UnitDataN("moveLinearTheta").ToString("0.0000")
                    End Select
            End Select
        ElseIf unitName = ROBOTDATA_NAME Then

            ' Robot machineType 0 fills the XY labels and 1 the XYθ labels; other values leave
            ' every label unchanged.
            u = CInt(Me.UnitDataN("machineType"))

            Select Case u

                Case 0  'アームライブラリ機
                    'ＸＹのコントロールを表示
                    Me.lblMovingX2.Text = Me.UnitDataN("moveX").ToString("0.0000")
                    Me.lblMovingY2.Text = Me.UnitDataN("moveY").ToString("0.0000")

                Case 1 '組み込み中ステージ機or外観検査機
                    'ＸＹθのコントロールを表示
                    Me.lblMovingX3.Text = Me.UnitDataN("moveX").ToString("0.0000")
                    Me.lblMovingY3.Text = Me.UnitDataN("moveY").ToString("0.0000")
                    Me.lblMoveTheta.Text = Me.UnitDataN("moveTheta").ToString("0.0000")

            End Select

        Else
            'ＸＹθのコントロールを表示
            Me.lblMovingX3.Text = Me.UnitDataN("moveX").ToString("0.0000")
            ' Fallback units are neither stage nor robot. They get the X, Y and θ labels of the
            ' XYT group that RefCtrlJudge shows for them.
            Me.lblMovingY3.Text = Me.UnitDataN("moveY").ToString("0.0000")
            Me.lblMoveTheta.Text = Me.UnitDataN("moveTheta").ToString("0.0000")
        End If

    End Sub

End Class
