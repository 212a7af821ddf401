''' <summary>
''' A status window that shows a time-window panel, the layout title, the scene group and scene
''' titles, three timed error labels and a login/logout account icon. SettingDataChange reads a
''' settings string and sets the font size and position of seven controls, which it reaches by index
''' through InformationControl. ErrorProc looks up a display mode for each error kind in system data
''' and shows the matching label, and a one-shot timer hides it again. The account icon is refreshed
''' on load, after a click, and whenever the hosting form is activated or gets focus. Text resources
''' are opened in the constructor and closed on FormClosed.
''' </summary>
Public Class InformationWindow
    ''' <summary>
    ''' Prefix for the layout label when a layout has no title. It is filled from the text resources
    ''' in SetMessageText, and stays Nothing until then, so LayoutChangeProc would show the bare
    ''' number.
    ''' </summary>
    Private strLayout As String

#Region " FZ50000SystemData データセクション定義 "
    ''' <summary>
    ''' FZ50000SystemData データセクション定義
    ''' </summary>
    ''' <remarks></remarks>
    Private Const Category As String = "ErrorProc"

    ''' <summary>
    ''' Display-mode codes, compared with the second comma-separated field of an ErrorProc
    ''' system-data entry. ErrorProc acts only on ERROR_DISPLAY and ignores every other value.
    ''' </summary>
    Private Const ERROR_HIDE As String = "0"
    Private Const ERROR_DISPLAY As String = "1"
    Private Const ERROR_DIALOG As String = "2"
    Private Const ERROR_DIALOG_WITH_ERRCLR As String = "3"
#End Region
#Region " 定数定義 "
    ''' <summary>
    ''' 定数定義
    ''' </summary>
    ''' <remarks></remarks>
    Private Const c_MaxLabel As Integer = 7
    ''' <summary>
    ''' Separates one control's entry from the next in SettingData. Entries are taken in
    ''' InformationControl index order.
    ''' </summary>
    Private Const c_LabelSeparator As String = "#"
    ''' <summary>
    ''' Separates the numeric fields within one entry. ErrorProc also uses it to split its
    ''' system-data value.
    ''' </summary>
    Private Const c_ParameterSeparator As String = ","

#End Region

#Region " 初期化処理 "
    ' エラーラベルの表示可否
    Private VisibleLogError As Boolean = True
    ''' <summary>
    ''' Both flags are recomputed in SettingDataChange: each is True only if label 4 or label 5
    ''' received a font size of at least 1. ErrorProc shows a label only while its flag is True.
    ''' </summary>
    Private VisiblePLCError As Boolean = True

    Private Sub InfomatinForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Registers the panel's window handle with the time-window drawing, using the panel's
        ' current font size. The same call is repeated whenever the panel becomes visible or its
        ' size changes.
        FZ_PanDAForm.FZ_PanDAForm.SetTimeWindow(PanelTimeWindow.Handle, 0, 0, CInt(PanelTimeWindow.Font.Size))

        ' 固定位置をアンカー指定
        DefaultAnchor = AnchorStyles.Left Or AnchorStyles.Right
        Me.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right

        ' リモート操作以外の場合はCoreRA番号毎に背景色を設定
        Dim ColorNo As Integer
        If FZ_FormBase.FZ_FormBase.GetOperatingMode() <> FZ_FormBase.FZ_FormBase.OperatingMode.RemoteOperation Then
            ' CoreRA numbers cycle through four colours; for example, 5 Mod 4 = 1 gives Blue. A
            ' remainder of 0, or a negative remainder from a negative number, keeps the default
            ' background.
            ColorNo = FZ_PanDAForm.FZ_PanDAForm.GetCoreRANo() Mod 4
            If ColorNo = 1 Then
                Me.BackColor = Color.Blue
            End If
            If ColorNo = 2 Then
                Me.BackColor = Color.Green
            End If
            If ColorNo = 3 Then
                Me.BackColor = Color.Orange
            End If
        End If

        Dim strAccount As String = ""
        Dim ret As Integer
        ret = FZ_FormBase.FZ_FormBase.GetUserLoginInfo(strAccount)
        ' GetUserLoginInfo returns -1 when no user is logged in, and any other value is treated as
        ' logged in. The same icon choice is repeated after a click and on parent activation.
        If ret <> -1 Then
            'ログインでアイコン変更
            pnlAccountInfo.BackgroundImage = My.Resources.Login
        Else
            'ログアウトでアイコン変更
            pnlAccountInfo.BackgroundImage = My.Resources.Logout
        End If

        ' Only in remote operation are the scene titles filled here. Otherwise they come from
        ' SetMessageText and MeasureInitProc.
        If FZ_PanDAForm.FZ_PanDAForm.IsRemoteOperation() = 1 Then
            RefreshSceneText()
        End If
    End Sub

    Public Overrides Sub MeasureInitProc()
        ' シーン情報の再設定
        RefreshSceneText()
        ' Resets the error labels for a new measurement. Stopping the timers keeps a stale Tick
        ' from acting on the reset state.
        lblLogError.Visible = False
        lblPLCError.Visible = False
        lblUwfOverlayExhausted.Visible = False
        timLogging.Enabled = False
        timUwfOverlay.Enabled = False

        ' オフライン時は時間枠に転送量、計測時間を表示する
        RefreshTimeWindowEx()
    End Sub

    Private Sub PanelTimeWindow_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles PanelTimeWindow.Paint
        ' 時間枠を再表示する
        RefreshTimeWindowEx()
    End Sub

    ''' <summary>
    ''' The base handler runs first. The time window is then re-registered and the layout title and
    ''' panel are refreshed each time the window becomes visible.
    ''' </summary>
    Protected Overrides Sub OnVisibleChanged(ByVal e As System.EventArgs)
        MyBase.OnVisibleChanged(e)
        If Me.Visible Then
            FZ_PanDAForm.FZ_PanDAForm.SetTimeWindow(PanelTimeWindow.Handle, 0, 0, CInt(PanelTimeWindow.Font.Size))
            LayoutChangeProc()
        End If
    End Sub

    Public Overrides Sub LayoutChangeProc()
        Dim strTitle As String = ""

        ' Layoutタイトル表示							
        strTitle = FZ_SharedClass.LayoutProperty(ParentForm.GetLayoutNo).Title
        ' An empty title falls back to the prefix plus the layout number; for example, a prefix of
        ' "Layout" and layout 2 give "Layout2". A non-empty title is treated as a language key and
        ' translated.
        If strTitle = "" Then
            lblLayoutNo.Text = strLayout & ParentForm.GetLayoutNo
        Else
            lblLayoutNo.Text = FZ_FormBase.FZ_FormBase.GetLanguageString(strTitle)
        End If

        ' サイズ変更
        If MoveEnabled Then
            RefreshPanel()
        End If
    End Sub

    Protected Overrides Sub SetMessageText()
        ' The error-label texts are set here rather than in the designer, so they follow the
        ' loaded text resources. The scene titles are redrawn after the strings are ready.
        MyBase.SetMessageText()

        '  Layoutタイトル用文字列取得
        strLayout = Me.GetText("Layout")

        ' エラーラベルの文字列
        lblLogError.Text = Me.GetText("OperationViewSampleError")              ' "データログエラー"
        lblPLCError.Text = Me.GetText("OperationViewSampleErrorPLC")           ' "PLCリンクエラー"
        lblUwfOverlayExhausted.Text = Me.GetText("OperationViewSampleErrorUWF")   ' "UWFオーバーレイ枯渇"

        ' シーン情報の再設定
        RefreshSceneText()

    End Sub
#End Region
#Region " シーン情報表示 "
    ''' <summary>
    ''' シーン情報の再設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub RefreshSceneText()
        Dim SceneGroupNo As Integer
        Dim SceneNo As Integer

        ' シーンタイトル表示							
        SceneGroupNo = FZ_PanDAForm.FZ_PanDAForm.GetSceneGroupNo()
        ' Each title is prefixed with its number and a dot; for example, scene 3 with title "A"
        ' shows "3.A".
        SceneNo = FZ_PanDAForm.FZ_PanDAForm.GetSceneNo()
        labelSceneGroupTitle.Text = SceneGroupNo.ToString & "." & FZ_PanDAForm.FZ_PanDAForm.GetSceneGroupTitle(SceneGroupNo)
        labelSceneTitle.Text = SceneNo.ToString & "." & FZ_PanDAForm.FZ_PanDAForm.GetSceneTitle(SceneNo)

    End Sub

#End Region

#Region " エラーメッセージ処理 "
    ''' <summary>
    ''' The logging timer works as a one-shot: the first Tick hides the label and stops the timer.
    ''' ErrorProc restarts it on every new error.
    ''' </summary>
    Private Sub timLogging_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timLogging.Tick
        lblLogError.Visible = False
        timLogging.Enabled = False
    End Sub

    Private Sub timPLCLinkError_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timPLCLinkError.Tick
        lblPLCError.Visible = False
        timPLCLinkError.Enabled = False
    End Sub

    Private Sub timUwfOverlay_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timUwfOverlay.Tick
        lblUwfOverlayExhausted.Visible = False
        timUwfOverlay.Enabled = False
    End Sub
#End Region

#Region " エラー通知の処理 "
    ''' <summary>
    ''' エラーメッセージの処理
    ''' </summary>
    ''' <param name="errorKind"></param>
    ''' <remarks></remarks>
    Public Overrides Sub ErrorProc(ByVal errorKind As FZ_PanDAForm.ErrorProc.ErrorKind)
        Dim strKey As String
        Dim strValue As String
        Dim strDisplayMode As String

        ' Builds the system-data key from the enum value padded to five digits; for example, kind
        ' 12 gives "ErrorKind00012". A nonzero return from GetSystemData means no entry, and
        ' nothing is shown.
        strKey = "ErrorKind" & CType(errorKind, Integer).ToString.PadLeft(5, "0"c)
        strValue = ""
        strDisplayMode = ""

        ' エラーメッセージを表示するか確認
        If FZ_FormBase.FZ_FormBase.GetSystemData(Category, strKey, strValue) = 0 Then
            ' エラーメッセージを表示する場合
            Try
                ' The display mode is the second comma-separated field. A value with no comma
                ' throws IndexOutOfRangeException, which is caught, and the error is ignored.
                strDisplayMode = strValue.Split(CChar(c_ParameterSeparator))(1)
            Catch ex As Exception
                Return
            End Try

            If strDisplayMode = ERROR_DISPLAY Then
                ' エラーメッセージの表示
                Select Case errorKind
                    Case FZ_PanDAForm.ErrorProc.ErrorKind.DataLoggingError
                        If VisibleLogError Then
                            If lblLogError.Visible = False Then
                                lblLogError.Visible = True
                            End If
                            ' Turning the timer off and on again restarts its countdown, so the
                            ' label stays visible until one full interval after the latest error
                            ' of this kind.
                            timLogging.Enabled = False  ' 追加でタイマーをリスタートしたいため、一瞬タイマーをクリア
                            timLogging.Enabled = True
                        End If
                    Case FZ_PanDAForm.ErrorProc.ErrorKind.PLCLinkError
                        If VisiblePLCError Then
                            If lblPLCError.Visible = False Then
                                lblPLCError.Visible = True
                            End If
                            timPLCLinkError.Enabled = False  ' 追加でタイマーをリスタートしたいため、一瞬タイマーをクリア
                            timPLCLinkError.Enabled = True
                        End If
                    Case FZ_PanDAForm.ErrorProc.ErrorKind.UwfOverlayError
                        If VisibleLogError Then
                            If lblUwfOverlayExhausted.Visible = False Then
                                lblUwfOverlayExhausted.Visible = True
                            End If
                            timUwfOverlay.Enabled = False  ' 追加でタイマーをリスタートしたいため、一瞬タイマーをクリア
                            timUwfOverlay.Enabled = True
                        End If
                End Select

            Else
                'エラーメッセージは表示されないのでリターン
                Return
            End If
        End If
    End Sub

#End Region

#Region " SystemOverview表示変更 "
    ''' <summary>
    ''' Maps settings indexes 0 to 6 to controls, in the same order as the entries in SettingData.
    ''' Any other index returns Nothing, so callers that use the result throw
    ''' NullReferenceException, which their Try blocks swallow.
    ''' </summary>
    Private ReadOnly Property InformationControl(ByVal Index As Integer) As Control
        Get
            Dim ret As Control = Nothing
            Select Case Index
                Case 0
                    ret = PanelTimeWindow
                Case 1
                    ret = lblLayoutNo
                Case 2
                    ret = labelSceneGroupTitle
                Case 3
                    ret = labelSceneTitle
                Case 4
                    ret = lblLogError
                Case 5
                    ret = lblPLCError
                Case 6
                    ret = lblUwfOverlayExhausted
            End Select
            Return ret
        End Get
    End Property

    Protected Overrides Sub SettingDataChange()
        ' Remembers whether each error label (indexes 4 to 6) was showing, so a settings change
        ' does not reveal a hidden error label. Every other control is marked to be shown, and all
        ' seven are hidden before the new settings are applied.
        Dim OriginalVisible(0 To c_MaxLabel - 1) As Boolean
        For Index As Integer = 0 To c_MaxLabel - 1
            Try
                If (Me.InformationControl(Index).Equals(lblLogError) = True) Or (Me.InformationControl(Index).Equals(lblPLCError) = True) Or (Me.InformationControl(Index).Equals(lblUwfOverlayExhausted) = True) Then
                    OriginalVisible(Index) = Me.InformationControl(Index).Visible
                Else
                    OriginalVisible(Index) = True
                End If
                Me.InformationControl(Index).Visible = False
            Catch
            End Try
        Next

        ' An empty setting falls back to the built-in layout, so the loop below always has entries
        ' to parse.
        If SettingData = "" Then
            SettingData = DefaultSetting
        End If

        'SettingDataからFont変更
        Dim ShowLabel(0 To c_MaxLabel - 1) As Boolean
        ' For example, the default entry "30,3,45,115,33" at index 0 gives the time window font
        ' size 30, Left 3, Top 45, Width 115 and Height 33. The entry "13,190,54" at index 1 puts
        ' the layout label at (190,54) with font size 13.
        Dim PropertyList() As String = SettingData.Split(CType(c_LabelSeparator, Char))
        Dim FontParam() As String
        Dim NewFont As Font
        ' Each entry has its own Try block, so a malformed entry stops only that control's update.
        ' If its font size cannot be parsed, the control stays hidden from the first pass. Entries
        ' beyond index 6 get Nothing and are skipped.
        For Index As Integer = 0 To PropertyList.Length - 1
            Try
                FontParam = PropertyList(Index).Split(CType(c_ParameterSeparator, Char))

                'FontParam(0) = FontSize (1以上 float小数点以下切り捨て)
                If CType(FontParam(0), Single) < 1 Then
                    'フォントサイズが1未満は表示なし
                    Me.InformationControl(Index).Visible = False
                    ' A size below 1 hides the control. For indexes 4 and 5, it also clears the
                    ' flag that lets ErrorProc show that error.
                    ShowLabel(Index) = False
                Else
                    'フォントサイズを変更
                    '    フォント変更しないとVisibleを設定してもControlにフォントサイズが反映されないため
                    'Visible復帰もNewFont設定後におこなうのは、Visibleを設定してもControlにフォントサイズが反映されないため
                    NewFont = New Font(Me.InformationControl(Index).Font.FontFamily, CType(FontParam(0), Single), Me.InformationControl(Index).Font.Style)
                    Me.InformationControl(Index).Font = NewFont
                    ' Visibility is restored only after the new font is set, and it returns to the
                    ' state saved in the first pass.
                    Me.InformationControl(Index).Visible = OriginalVisible(Index)
                    ShowLabel(Index) = True
                End If

                'FontParam(1) = Left (INT)
                Me.InformationControl(Index).Left = CType(FontParam(1), Integer)
                'Font(2) = Top (INT)
                Me.InformationControl(Index).Top = CType(FontParam(2), Integer)

                ' Only the time-window panel reads a width and a height, so its entry needs at
                ' least five fields. After resizing, it is re-registered with the new handle and
                ' font size.
                If Me.InformationControl(Index).Equals(PanelTimeWindow) Then
                    'フォントパラメータは5項目以上
                    'FontParam(3) = Width (INT)
                    Me.InformationControl(Index).Width = CType(FontParam(3), Integer)

                    'FontParam(4) = Height (INT)
                    Me.InformationControl(Index).Height = CType(FontParam(4), Integer)

                    Call FZ_PanDAForm.FZ_PanDAForm.SetTimeWindow(Me.InformationControl(Index).Handle, 0, 0, CInt(Me.InformationControl(Index).Font.Size))
                End If
            Catch
            End Try
        Next

        'フォントパラメータは5項目以上
        'FontParam(0) = FontSize (1以上 float小数点以下切り捨て)
        Try
            FontParam = PropertyList(4).Split(CType(c_ParameterSeparator, Char))

            If CType(FontParam(0), Single) < 1 Then
                'フォントサイズが1未満は表示なし
                Me.InformationControl(6).Visible = False
                ShowLabel(6) = False
            Else
                'フォントサイズを変更
                '    フォント変更しないとVisibleを設定してもControlにフォントサイズが反映されないため
                'Visible復帰もNewFont設定後におこなうのは、Visibleを設定してもControlにフォントサイズが反映されないため
                NewFont = New Font(Me.InformationControl(6).Font.FontFamily, CType(FontParam(0), Single), Me.InformationControl(6).Font.Style)
                Me.InformationControl(6).Font = NewFont
                Me.InformationControl(6).Visible = OriginalVisible(6)
                ShowLabel(6) = OriginalVisible(6)
            End If

            'FontParam(1) = Left (INT)
            Me.InformationControl(6).Left = CType(FontParam(1), Integer)
            'Font(2) = Top (INT)
            Me.InformationControl(6).Top = CType(FontParam(2), Integer)
        Catch
        End Try

        'エラー表示フラグ設定
        VisibleLogError = ShowLabel(4)
        ' These flags gate ErrorProc. They take effect only after this method has run; before
        ' that, both default to True.
        VisiblePLCError = ShowLabel(5)

        ' The panel is rebuilt only while moving is enabled, so it picks up the new positions and
        ' sizes.
        If MoveEnabled Then
            '    移動が許可されている場合はパネルを張る
            RefreshPanel()
        End If

    End Sub

    ''' <summary>
    ''' Shared, so it can be read without an instance. The format is documented in the comment
    ''' below; each entry gives a font size, Left and Top, and the time window also gives Width and
    ''' Height.
    ''' </summary>
    Public Shared ReadOnly Property DefaultSetting() As String
        Get
            'Font.Size,Left,Top,Width,Height#Font.Size,Left,Top#...
            '    デバイス名
            '        ラベルインデックス 0 ＝ TimeWindow
            '        ラベルインデックス 1 ＝ 0.LayoutTitle
            '        ラベルインデックス 2 ＝ SceneGroupName
            '        ラベルインデックス 3 ＝ 0.SceneTitle
            '        ラベルインデックス 4 ＝ LogError
            '        ラベルインデックス 5 ＝ PLCLinkError
            '        ラベルインデックス 6 ＝ UwfOverlayExhausted
            '    区切り記号
            '        ラベル  ＝ #
            '        フォント　＝　,
            Return "30,3,45,115,33#13,190,54#9,2,3#9,3,26#10,141,3#10,140,27"
        End Get
    End Property

    Protected Overrides Sub MakeSettingData()
    End Sub
#End Region

#Region " アカウントアイコンクリック時の処理 "
    ''' <summary>
    ''' The icon turns RoyalBlue while the click is being handled and goes back to Teal at the end
    ''' of the method.
    ''' </summary>
    Private Sub pnlAccountInfo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnlAccountInfo.Click
        'ロゴメニュー表示中は背景色をRoyalBlueに
        pnlAccountInfo.BackColor = Color.RoyalBlue

        'ログアウト中ならログイン実施
        Dim blnDoLogout As Boolean = False
        Dim strAccount As String = ""
        Dim ret As Integer
        ret = FZ_FormBase.FZ_FormBase.GetUserLoginInfo(strAccount)
        If ret = -1 Then
            ' blnDoLogout = True marks the logged-out path. On this path only a login is
            ' attempted, and the account dialog below is skipped.
            blnDoLogout = True

            'ログイン処理停止判定を実施
            If 0 <> FZ_PanDAForm.FZ_PanDAForm.LockMeasureStop(0) Then
                'リモート編集中はメッセージ表示
                FZ_CustomControl.MessageDialog.Show(Me.GetText("RemoteEdit"))
            Else
                Dim LoginResult As DialogResult
                ' LockMeasureStop(0) returned 0 before this point, so UnlockMeasureStop runs only
                ' on this branch. That pairs the unlock with the successful lock.
                LoginResult = FZ_CustomControl.LoginDialog.Show()   ' LoginDialog内でログイン可能か判定済
                FZ_PanDAForm.FZ_PanDAForm.UnlockMeasureStop()

                ' Cancel returns early, so the icon refresh below does not run.
                If LoginResult = DialogResult.Cancel Then
                    Return
                End If
            End If
        Else
            'ログイン中はアカウント情報を表示
            blnDoLogout = False
        End If

        If blnDoLogout = False Then

            Dim LogoutMsg As Boolean = False
            'アカウント情報表示
            Using dlg As New AccountInformationForm
                dlg.Owner = Me
                MainWindow.FJ_ShowDialog(dlg)
                If dlg.Result = AccountInformationForm.AccountInformationResult.Logout Then
                    'ログアウト
                    FZ_FormBase.FZ_FormBase.UserLogout()
                    LogoutMsg = True
                End If
            End Using
            If LogoutMsg = True Then
                Dim sMessage As String = Me.GetText("LogoutMessage")
                Dim sCaption As String = Me.GetText("LogoutTitle")
                FZ_CustomControl.MessageDialog.Show(Me, sMessage, sCaption, False)
            End If

        End If

        strAccount = ""
        ' The login state is read again here because the dialogs may have logged the user in or
        ' out. The icon reflects the state after the click, not the state before it.
        ret = FZ_FormBase.FZ_FormBase.GetUserLoginInfo(strAccount)
        If ret <> -1 Then
            'ログインでアイコン変更
            pnlAccountInfo.BackgroundImage = My.Resources.Login
        Else
            'ログアウトでアイコン変更
            pnlAccountInfo.BackgroundImage = My.Resources.Logout
        End If
        pnlAccountInfo.BackColor = Color.Teal
    End Sub

    Private HookedParentForm As Form

    Private Sub InformationWindow_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ParentChanged
        ' The handlers are removed from the previously hooked form first, so moving to a new
        ' parent leaves neither duplicate subscriptions nor a reference to the old form.
        If HookedParentForm IsNot Nothing Then
            RemoveHandler HookedParentForm.Activated, AddressOf InformationWindow_ParentActivated
            RemoveHandler HookedParentForm.GotFocus, AddressOf InformationWindow_ParentActivated
            HookedParentForm = Nothing
        End If
        If Me.Parent Is Nothing Then Exit Sub
        Dim Par As Form = Me.ParentForm
        ' This runs on every change to a non-null parent and moves both handlers to the current
        ' parent form, so the icon follows logins made from other screens.
        AddHandler Par.Activated, AddressOf InformationWindow_ParentActivated
        AddHandler Me.ParentForm.GotFocus, AddressOf InformationWindow_ParentActivated
        HookedParentForm = Par
    End Sub

    ''' <summary>
    ''' Shares its icon logic with Load and the click handler. It runs on both Activated and
    ''' GotFocus of the hosting form.
    ''' </summary>
    Private Sub InformationWindow_ParentActivated(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim strAccount As String = ""
        Dim ret As Integer
        ret = FZ_FormBase.FZ_FormBase.GetUserLoginInfo(strAccount)
        If ret <> -1 Then
            'ログインでアイコン変更
            pnlAccountInfo.BackgroundImage = My.Resources.Login
        Else
            'ログアウトでアイコン変更
            pnlAccountInfo.BackgroundImage = My.Resources.Logout
        End If
    End Sub

#End Region

    Private Sub InformationWindow_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Releases the text data that the constructor opened with OpenTextData.
        Me.CloseTextData()
    End Sub
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Me.OpenTextData("FZ-PanDA")

    End Sub
    ''' <summary>
    ''' 時間枠を再表示する
    ''' </summary>
    ''' <remarks></remarks>
    Friend Shared Sub RefreshTimeWindowEx()
        ' When IsRemoteOperation returns 1, the judge window is redrawn. In every other case the
        ' time window is redrawn. Load, Paint, MeasureInitProc and OptionEventProc all go through
        ' this method.
        If FZ_PanDAForm.FZ_PanDAForm.IsRemoteOperation() = 1 Then
            ' OPの場合
            FZ_PanDAForm.FZ_PanDAForm.RefreshJudgeWindow()
        Else
            ' EX500の場合		
            FZ_PanDAForm.FZ_PanDAForm.RefreshTimeWindow()
        End If
    End Sub
#Region " NEWEX3用処理 "
    Public Overrides Sub OptionEventProc(ByVal eventNo As Integer, ByVal parameter As Integer)
        MyBase.OptionEventProc(eventNo, parameter)

        ' Event 513 re-registers and redraws the time window, but only when the parameter is 0.
        ' Every other parameter returns without doing anything.
        Select Case eventNo
            Case 513
                ' 実行形態が変更された場合
                Select Case parameter
                    Case 0
                    Case 1
                        Return
                    Case Else
                        Return
                End Select
                FZ_PanDAForm.FZ_PanDAForm.SetTimeWindow(PanelTimeWindow.Handle, 0, 0, CInt(PanelTimeWindow.Font.Size))
                RefreshTimeWindowEx()

        End Select
    End Sub

#End Region
End Class
