' Switches the main window between numbered layouts and rebuilds the child forms that each layout
' lists. The ChangeLayout function checks coexistence transitions between local and remote
' operation. It then calls the ChangeLayout Sub, which checks access, stops measurement, records
' the layout number in global data and calls RefreshLayout. RefreshLayout reads the layout
' setting, places and sizes the main window, prepares the macro, hides every MDI child, and then
' re-shows or creates (through AddForm) each form listed in the entries LayoutSetting_0 upward.
' The getLayoutData overloads parse those backslash-separated entries, and getTransparentData
' parses their semicolon-separated extra data. LayoutNo, BeforeLayoutNo and the global keys
' LayoutNoLocal_IoCommand and LayoutNoRemote_IoCommand are the state shared across these calls.
Imports System.IO
Imports System.Reflection
Imports System.Threading
Imports FZ_FormBase.FZ_FormBase


Partial Public Class MainWindow
    Inherits FZ_PanDAForm.FZ_PanDAForm

    'Macro---->Start
    'Macro<----End

    ''' <summary>
    ''' フォームの追加
    ''' </summary>
    ''' <param name="dllFile">dllファイルパス</param>
    ''' <param name="FormName">フォーム名</param>
    ''' <param name="x">X位置</param>
    ''' <param name="y">Y位置</param>
    ''' <param name="width">幅</param>
    ''' <param name="height">高さ</param>
    ''' <param name="settingdata">独自保持データ</param>
    ''' <returns>ユーザフォーム</returns>
    ''' <remarks></remarks>
    Private Function AddForm(ByVal dllFile As String, ByVal FormName As String, ByVal x As Integer, ByVal y As Integer, ByVal width As Integer, ByVal height As Integer, ByVal settingdata As String) As FZ_PanDA_MDIBase
        ' Stays Nothing whenever creation fails in either branch, because exceptions are caught
        ' silently; callers therefore get Nothing instead of an error.
        Dim childform As FZ_PanDA_MDIBase = Nothing

        ' An empty form name is rejected before any assembly is loaded.
        If (FormName = "") Then
            Return Nothing
        End If

        ' The coexistence flag comes from the window's current LayoutNo, not from a layout passed
        ' in; ChangeLayout sets LayoutNo before RefreshLayout calls this method.
        Dim crntLayoutSetting As New LayoutSetting(LayoutNo)
        ' Macro User DLL
        If (dllFile <> "") Then
            Try
                Dim obj As System.Reflection.Assembly
                ' dllFile is resolved relative to the core path returned by GetCoreRAPath;
                ' Path.Combine returns dllFile unchanged if it is already absolute.
                obj = System.Reflection.Assembly.LoadFrom(System.IO.Path.Combine(FZ_FormBase.FZ_FormBase.GetCoreRAPath(), dllFile))
                ' CreateInstance ignores case and returns Nothing when the type is missing; the
                ' GetType call on the next line then throws, and the Catch leaves childform as
                ' Nothing. A type that is not an FZ_PanDA_MDIBase makes CType throw, with the same
                ' result.
                childform = CType(obj.CreateInstance(FormName, True), FZ_PanDA_MDIBase)

                Dim formType As Type = childform.GetType()

                'Coexistence Setting
                If FZ_PanDAForm.FZ_PanDAForm.IsRemoteOperation() = 0 Then
                    ' IsRemoteOperation 0 sets only the local flag and 1 sets only the remote
                    ' flag; any other value leaves both flags as the form's constructor left them.
                    If crntLayoutSetting.GetLayoutDataInt("Layout_Type", 0) = FZ_SharedClass.LayoutType.Coexistence Then
                        childform.Coexistence_local = True
                    Else
                        childform.Coexistence_local = False
                    End If
                ElseIf FZ_PanDAForm.FZ_PanDAForm.IsRemoteOperation() = 1 Then
                    If crntLayoutSetting.GetLayoutDataInt("Layout_Type", 0) = FZ_SharedClass.LayoutType.Coexistence Then
                        childform.Coexistence_remote = True
                    Else
                        childform.Coexistence_remote = False
                    End If
                End If

                ' "GetDefault" is a marker that is replaced by the form's DefaultSetting property.
                ' If that property is missing, the exception is raised after childform was
                ' assigned, so the form is still added with the literal text "GetDefault" as its
                ' setting.
                If settingdata = "GetDefault" Then
                    'デフォルト設定を取得
                    settingdata = formType.GetProperty("DefaultSetting").GetValue(childform, Nothing)
                End If

            Catch ex As Exception
            End Try
        Else
            'Window File
            Try
                ' A name that is not assembly-qualified is only found in the calling assembly or
                ' the core library, so forms from other assemblies need the dllFile branch.
                Dim childType As Type = Type.GetType(FormName)
                childform = CType(Activator.CreateInstance(childType), FZ_PanDA_MDIBase)

                'Coexistence Setting
                If FZ_PanDAForm.FZ_PanDAForm.IsRemoteOperation() = 0 Then
                    If crntLayoutSetting.GetLayoutDataInt("Layout_Type", 0) = FZ_SharedClass.LayoutType.Coexistence Then
                        childform.Coexistence_local = True
                    Else
                        childform.Coexistence_local = False
                    End If
                ElseIf FZ_PanDAForm.FZ_PanDAForm.IsRemoteOperation() = 1 Then
                    If crntLayoutSetting.GetLayoutDataInt("Layout_Type", 0) = FZ_SharedClass.LayoutType.Coexistence Then
                        childform.Coexistence_remote = True
                    Else
                        childform.Coexistence_remote = False
                    End If
                End If

                If settingdata = "GetDefault" Then
                    'デフォルト設定を取得
                    settingdata = childType.GetProperty("DefaultSetting").GetValue(childform, Nothing)
                End If
            Catch ex As Exception
            End Try
        End If
        If childform Is Nothing Then
            Return Nothing
        Else
            ' FormName must contain at least one dot; the second dot-separated segment becomes
            ' Name (for example "App.Form1" gives "Form1"), and RefreshLayout uses the same
            ' segment to look up existing children.
            childform.Name = FormName.Split(".")(1)
            childform.StartPosition = FormStartPosition.Manual
            childform.MdiParent = Me
            ' A Form must be non-top-level before it can be added as a child control of pnlLayout.
            childform.TopLevel = False

            pnlLayout.Controls.Add(childform)
            childform.Text = dllFile + ":" + FormName
            childform.Size = New System.Drawing.Size(width, height)
            childform.Location = New System.Drawing.Point(x, y)
            childform.Tag = dllFile + "," + FormName
            ' SettingData is assigned before LayoutChangeProc so that the child's linkage setup
            ' sees this layout's settings.
            childform.SettingData = settingdata
            '連動ﾀｲﾌﾟの場合は初期起動時にマスタと連動する
            childform.LayoutChangeProc()

            ' A failure in Show is ignored; the form stays in pnlLayout and is still returned.
            Try
                childform.Show()
            Catch ex As Exception

            End Try
            Return childform
        End If
    End Function

    ''' <summary>
    ''' フォームの追加(透過処理追加　2017-02-17)
    ''' </summary>
    ''' <param name="dllFile">dllファイルパス</param>
    ''' <param name="FormName">フォーム名</param>
    ''' <param name="x">X位置</param>
    ''' <param name="y">Y位置</param>
    ''' <param name="width">幅</param>
    ''' <param name="height">高さ</param>
    ''' <param name="settingdata">独自保持データ</param>
    ''' <returns>ユーザフォーム</returns>
    Private Function AddForm(ByVal dllFile As String, ByVal FormName As String, ByVal x As Integer, ByVal y As Integer, ByVal width As Integer, ByVal height As Integer, ByVal settingdata As String, ByVal canTransparentSetting As Boolean, ByVal transparent As Boolean, ByVal transparentColor As Color) As FZ_PanDA_MDIBase
        ' Applies the three transparency values only when the basic overload actually produced a
        ' form.
        Dim childform As FZ_PanDA_MDIBase = Nothing

        childform = AddForm(dllFile, FormName, x, y, width, height, settingdata)

        If (Not childform Is Nothing) Then
            childform.CanTransparentSetting = canTransparentSetting
            childform.Transparent = transparent
            childform.TransparentColor = transparentColor
        End If

        Return childform
    End Function

    ''' <summary>
    ''' レイアウト変更
    ''' </summary>
    ''' <param name="_layoutno">レイアウト</param>
    ''' <remarks></remarks>
    Function ChangeLayout(ByVal _layoutno As Integer, Optional ByVal measureStopFlg As Boolean = True)
        ' 0 means the layout was applied; -1 means no transition took place, because of a
        ' coexistence conflict or a failed access check.
        Dim result As Integer = 0

        Dim objBefaLayoutSetting As LayoutSetting = New LayoutSetting(Me.BeforeLayoutNo)
        Dim objCrntLayoutSetting As LayoutSetting = New LayoutSetting(_layoutno)

        ' Each "A = B = True" evaluates as (A = B) = True, which is just A = B. The three branches
        ' are: leaving a coexistence layout, entering one, or any other transition.
        If objBefaLayoutSetting.GetLayoutDataInt("Layout_Type", 0) = FZ_SharedClass.LayoutType.Coexistence = True And _
            objCrntLayoutSetting.GetLayoutDataInt("Layout_Type", 0) <> FZ_SharedClass.LayoutType.Coexistence = True Then
            ' After a successful change away from coexistence, an option event is raised whose
            ' code depends on whether this side is local (512) or remote (256).
            ChangeLayout(_layoutno, measureStopFlg, True, result)
            If result = 0 Then
                If FZ_PanDAForm.FZ_PanDAForm.IsRemoteOperation() = 0 Then
                    FZ_FormBase.FZ_FormBase.RaiseOptionEvent(512, 0)
                End If
                If FZ_PanDAForm.FZ_PanDAForm.IsRemoteOperation() = 1 Then
                    FZ_FormBase.FZ_FormBase.RaiseOptionEvent(256, 0)
                End If
            End If

        ElseIf objBefaLayoutSetting.GetLayoutDataInt("Layout_Type", 0) <> FZ_SharedClass.LayoutType.Coexistence = True And _
            objCrntLayoutSetting.GetLayoutDataInt("Layout_Type", 0) = FZ_SharedClass.LayoutType.Coexistence = True Then

            'コンフリクトチェック
            Dim rtnlayout_local As String = ""
            ' Entering coexistence is refused when the other side is already in a coexistence
            ' layout, so at most one side holds one.
            Dim rtndefaultlayout As String = ""

            ' The local side checks the remote side's current layout and also the configured
            ' initial remote layout.
            If FZ_PanDAForm.FZ_PanDAForm.IsRemoteOperation() = 0 Then
                FZ_FormBase.FZ_FormBase.GetGlobalData("LayoutNoRemote_IoCommand", rtnlayout_local)
                FZ_FormBase.FZ_FormBase.GetSystemData("PanDA", "initialRemoteLayoutNo", rtndefaultlayout)
                Dim objLayoutSetting_remote As LayoutSetting = Nothing
                Dim objLayoutSetting_default As LayoutSetting = Nothing
                ' Empty keys skip the check for that side. A stored value must be numeric, because
                ' Integer.Parse is not guarded here.
                If String.IsNullOrEmpty(rtnlayout_local) = False Then
                    objLayoutSetting_remote = New LayoutSetting(Integer.Parse(rtnlayout_local))
                End If
                If String.IsNullOrEmpty(rtndefaultlayout) = False Then
                    objLayoutSetting_default = New LayoutSetting(Integer.Parse(rtndefaultlayout))
                End If

                '遷移無し判定
                If Not objLayoutSetting_remote Is Nothing AndAlso objLayoutSetting_remote.GetLayoutDataInt("Layout_Type", 0) = FZ_SharedClass.LayoutType.Coexistence Then
                    FZ_CustomControl.MessageDialog.Show(Me.GetText("RemoteLayoutError1") + vbCrLf + Me.GetText("RemoteLayoutError2"))
                    ' LayoutNo is restored to BeforeLayoutNo and the ChangeLayout Sub is not
                    ' called, so nothing is rebuilt.
                    LayoutNo = BeforeLayoutNo
                    result = -1 'レイアウト遷移なし
                ElseIf Not objLayoutSetting_default Is Nothing AndAlso objLayoutSetting_default.GetLayoutDataInt("Layout_Type", 0) = FZ_SharedClass.LayoutType.Coexistence Then
                    FZ_CustomControl.MessageDialog.Show(Me.GetText("RemoteLayoutError3"))
                    LayoutNo = BeforeLayoutNo
                    result = -1 'レイアウト遷移なし
                Else
                    ChangeLayout(_layoutno, measureStopFlg, True, result)
                End If
            End If
            ' The remote side only checks the local side's current layout; it has no
            ' initial-layout check.
            If FZ_PanDAForm.FZ_PanDAForm.IsRemoteOperation() = 1 Then
                FZ_FormBase.FZ_FormBase.GetGlobalData("LayoutNoLocal_IoCommand", rtnlayout_local)
                Dim objLayoutSetting As LayoutSetting = Nothing
                If String.IsNullOrEmpty(rtnlayout_local) = False Then
                    objLayoutSetting = New LayoutSetting(Integer.Parse(rtnlayout_local))
                End If
                If Not objLayoutSetting Is Nothing AndAlso objLayoutSetting.GetLayoutDataInt("Layout_Type", 0) = FZ_SharedClass.LayoutType.Coexistence Then
                    FZ_CustomControl.MessageDialog.Show(Me.GetText("RemoteLayoutError1") + vbCrLf + Me.GetText("RemoteLayoutError2"))
                    LayoutNo = BeforeLayoutNo
                    result = -1 'レイアウト遷移なし
                Else
                    ChangeLayout(_layoutno, measureStopFlg, True, result)
                End If
            End If

        Else
            ' Coexistence-to-coexistence and non-coexistence transitions pass straight through
            ' without a conflict check.
            ChangeLayout(_layoutno, measureStopFlg, True, result)
        End If
        Return result

    End Function
    ''' <summary>
    ''' The ChangeLayout function always passes isLoad True, so its callers get the single-check
    ''' path that returns -1. isLoad False loops on the access check instead.
    ''' </summary>
    Sub ChangeLayout(ByVal _layoutno As Integer, ByVal measureStopFlg As Boolean, ByVal isLoad As Boolean, Optional ByRef result As Integer = 0)

        ' The access key is "\\Layout" followed by the number, for example "\\Layout3" for layout
        ' 3. On a PC a refusal exits the application; otherwise the check repeats until it returns
        ' True.
        If isLoad = False Then
            'レイアウト変更ボタン押下
            While Security.CheckAccessLayout("\\Layout" + _layoutno.ToString(), measureStopFlg) = False
                If FZ_SharedClass.isPC() Then
                    Application.Exit()
                    Return
                End If
            End While
        Else
            '起動時
            If Security.CheckAccessLayout("\\Layout" + _layoutno.ToString(), measureStopFlg) = False Then
                ' A startup refusal restores LayoutNo and reports -1 without touching measurement
                ' or the window.
                LayoutNo = BeforeLayoutNo
                result = -1
                Return
            End If
        End If

        ' Measurement is stopped around the rebuild and restarted afterwards. When it is not
        ' stopped, visible children get MeasureInitProc instead.
        If (measureStopFlg) Then
            MeasureStop()
        End If
        LayoutNo = _layoutno

        If FZ_PanDAForm.FZ_PanDAForm.IsRemoteOperation() = 0 Then
            ' The local side writes its key only after loading has completed; the remote side
            ' always writes its key. These keys are what the coexistence checks in ChangeLayout
            ' and RefreshLayout read.
            If loadComplete Then
                FZ_FormBase.FZ_FormBase.SetGlobalData("LayoutNoLocal_IoCommand", _layoutno.ToString)
            End If
        Else
            FZ_FormBase.FZ_FormBase.SetGlobalData("LayoutNoRemote_IoCommand", _layoutno.ToString)
        End If

        ' False skips ReloadLayoutProperty, so the cached layout properties from the last reload
        ' are used.
        RefreshLayout(_layoutno, False)

        If (measureStopFlg) Then
            MeasureStart()
        Else
            For Each pmdibase As FZ_PanDA_MDIBase In Me.MdiChildren
                If (Not pmdibase.Visible) Then
                    Continue For
                End If
                pmdibase.MeasureInitProc()
            Next
        End If
    End Sub


    ''' <summary>
    ''' Rebuilds the window for LayoutNo. Unless a conflict forces LayoutMax, that matches
    ''' _layoutno. The w and h defaults are always overwritten from the window setting.
    ''' </summary>
    Sub RefreshLayout(ByVal _layoutno As Integer, Optional ByVal _execReloadLayoutProperty As Boolean = True)
        Dim asm As String = ""
        Dim formName As String = ""
        Dim setting As String = ""
        Dim x As Integer = 0
        Dim y As Integer = 0
        Dim w As Integer = 320
        Dim h As Integer = 240
        Dim exData As String = ""

        ' Window size and position are unfixed during the rebuild and fixed again at the end,
        ' depending on _layoutmode.
        FixedWindowSize(False)
        SetFixedWindow(False)

        ' The panel is collapsed before children are placed, so it can be sized again afterwards.
        Me.pnlLayout.Size = New System.Drawing.Size(0, 0)
        If (_execReloadLayoutProperty) Then
            ReloadLayoutProperty()
        End If

        Dim WindowSetting As String = ""
        Dim WindowAttribute As Boolean = True
        Dim FormDim() As String = New String() {}
        Dim FormDimensions() As String

        'システムレイアウト設定ファイルの読み込み
        Dim crntLayoutSetting As LayoutSetting
        crntLayoutSetting = New LayoutSetting(LayoutNo)

        ' An unreadable setting gets error forms and a layout that is not Enabled gets the
        ' no-startup variant; only an enabled, readable layout goes through the conflict check.
        If crntLayoutSetting.Status <> FZ_PanDA.LayoutSetting.STATUS_TYPE.NORMAL Then
            MakeErrorLayoutFormSetting(LayoutNo)
        ElseIf crntLayoutSetting.GetLayoutDataInt("Layout_State", FZ_SharedClass.LayoutState.Undefined) <> FZ_SharedClass.LayoutState.Enabled Then
            MakeErrorLayoutFormSetting_NoStartup(LayoutNo)
        Else
            Dim rtnlayout_local As String = ""
            Dim rtnlayout_remote As String = ""

            FZ_FormBase.FZ_FormBase.GetGlobalData("LayoutNoLocal_IoCommand", rtnlayout_local)
            FZ_FormBase.FZ_FormBase.GetGlobalData("LayoutNoRemote_IoCommand", rtnlayout_remote)
            ' The conflict check runs only when both sides have recorded a layout number and both
            ' of those layouts are coexistence.
            If String.IsNullOrEmpty(rtnlayout_local) = False AndAlso String.IsNullOrEmpty(rtnlayout_remote) = False Then
                Dim objLayoutSetting_local As LayoutSetting = New LayoutSetting(Integer.Parse(rtnlayout_local))
                Dim objLayoutSetting_remote As LayoutSetting = New LayoutSetting(Integer.Parse(rtnlayout_remote))

                Dim layoutSettingTypeLocal As FZ_SharedClass.LayoutType = CType(objLayoutSetting_local.GetLayoutDataInt("Layout_Type", 0), FZ_SharedClass.LayoutType)
                Dim layoutSettingTypeRemote As FZ_SharedClass.LayoutType = CType(objLayoutSetting_remote.GetLayoutDataInt("Layout_Type", 0), FZ_SharedClass.LayoutType)

                'コンフリクトチェック
                If layoutSettingTypeLocal = FZ_SharedClass.LayoutType.Coexistence AndAlso layoutSettingTypeRemote = FZ_SharedClass.LayoutType.Coexistence Then

                    'この場合は非表示フォーム用のレイアウトに戻す
                    If FZ_PanDAForm.FZ_PanDAForm.IsRemoteOperation() = 1 Then    'Remote
                        ' The remote side falls back to LayoutMax, publishes that number and
                        ' builds the conflict forms for it; the local side only raises option
                        ' event 767 with -1.
                        Me.LayoutNo = LayoutMax
                        _layoutno = LayoutMax
                        FZ_FormBase.FZ_FormBase.SetGlobalData("LayoutNoRemote_IoCommand", _layoutno.ToString())

                        MakeErrorLayoutFormSetting_Conflict(_layoutno)
                    Else
                        FZ_FormBase.FZ_FormBase.RaiseOptionEvent(767, -1)
                    End If
                End If
            End If
        End If

        'macro Start
        Dim objLayoutSetting As LayoutSetting = New LayoutSetting(LayoutNo)
        ' Re-read from LayoutNo, which may now be LayoutMax after the conflict branch, so the
        ' following steps use the layout actually shown.
        Dim layoutSettingFileName As String = objLayoutSetting.LayoutSettingFileName

        ' Any existing macro is disposed when macros are disabled or the layout names no
        ' Layout_Program; otherwise a macro is created from that path.
        If _disableMacro Then
            If Not layoutMacro Is Nothing Then
                layoutMacro.Dispose()
                layoutMacro = Nothing
            End If
        Else
            Dim macroPath As String
            macroPath = objLayoutSetting.GetLayoutDataStr("Layout_Program", "") 'Macro
            If (String.IsNullOrEmpty(macroPath) = False) Then
                Macro_CreateMacro(macroPath)
            ElseIf Not layoutMacro Is Nothing Then
                layoutMacro.Dispose()
                layoutMacro = Nothing
            End If
        End If
        'macro End

        objLayoutSetting.GetLayoutData("Layout_WindowSetting", WindowSetting)

        ' Format is x\y\w\h, optionally followed by a window attribute, and with seven fields also
        ' a full-screen flag and a control-box flag. At least four fields are required, because
        ' indices 0 to 3 are read unconditionally.
        FormDimensions = WindowSetting.Split("\")

        ' WindowSetting is reused for the client setting, x\y\w\h with optional lock and
        ' no-title-bar flags. If it is empty, FormDim stays an empty array.
        WindowSetting = objLayoutSetting.GetLayoutDataStr("Layout_ClientSetting", "")

        If (String.IsNullOrEmpty(WindowSetting) = False) Then
            FormDim = WindowSetting.Split("\")
        End If

        SetControlBox(False)
        Maximize = False

        x = CInt(FormDimensions(0))
        y = CInt(FormDimensions(1))
        w = CInt(FormDimensions(2))
        h = CInt(FormDimensions(3))

        'マルチモニタ対応
        Dim scr As Screen
        Dim view As Boolean = False
        ' The window counts as visible if any screen holds its top edge (up to one caption height
        ' above the screen and 10 pixels above its bottom) and overlaps it horizontally. For
        ' example, with w = 800 on a screen starting at 0, x = -700 passes but x = -900 does not.
        For Each scr In Screen.AllScreens
            If (y < scr.Bounds.Bottom - 10 And y > scr.Bounds.Top - SystemInformation.CaptionHeight And x < scr.Bounds.Right And x >= scr.Bounds.Left - w) Then
                view = True
            End If
        Next
        '１つのスクリーンにも掛かってない場合は左上に表示
        If (view = False) Then
            x = 0
            y = 0
        End If

        Me.Location = New Point(x, y)

        ' The attribute is read from field 4 only for five or seven fields; otherwise it stays
        ' True.
        If (FormDimensions.Length = 5) Then
            WindowAttribute = CBool(FormDimensions(4))
        ElseIf (FormDimensions.Length = 7) Then
            WindowAttribute = CBool(FormDimensions(4))
        End If

        ' Error layouts always hide the menu, whatever the attribute says.
        If (objLayoutSetting.Status = FZ_PanDA.LayoutSetting.STATUS_TYPE.NORMAL) Then
            Me.MenuStripMain.Visible = WindowAttribute
        Else
            Me.MenuStripMain.Visible = False
        End If
        'windows position, attribute, master window size
        ' x, y, width, height, window attribute, master width, master height
        If (FormDim.Length > 3) Then
            ' Four pixels are added to each client dimension, plus the menu height when the menu
            ' is visible. For example, "0\0\640\480" with a 24-pixel menu gives a client size of
            ' 644x508.
            w = CInt(FormDim(2)) + 4 '「childform」の幅と高さはフレームが絶対サイズだった。
            h = CInt(FormDim(3)) + 4 + IIf(Me.MenuStripMain.Visible = True, Me.MenuStripMain.Height, 0)
            Me.ClientSize = New Size(w, h)
            If (FormDim.Length > 4) Then
                Me.lock = CBool(FormDim(4))
            Else
                Me.lock = False
            End If
            If (FormDim.Length > 5) Then
                Me.NoTitleBar = CBool(FormDim(5))
            Else
                Me.NoTitleBar = False
            End If

        Else
            ' Without a usable client setting, the outer size from the window setting is used and
            ' both flags are cleared.
            Me.Size = New Size(w, h)
            Me.lock = False
            Me.NoTitleBar = False
        End If

        'maximum state : full screen, フルスクリーン has a problem when the resolution size change.
        If FormDimensions.Length <> 4 AndAlso FormDimensions.Length <> 5 Then
            If (FormDimensions.Length = 7) Then
                If (CBool(FormDimensions(5))) Then
                    If (NoTitleBar) Then
                        SetFormBorderStyle(System.Windows.Forms.FormBorderStyle.None)
                    Else
                        SetFormBorderStyle(System.Windows.Forms.FormBorderStyle.Sizable)
                    End If
                    Dim rect As Rectangle = Screen.GetBounds(Me)
                    SetBounds(rect.Left, rect.Top, rect.Width, rect.Height)
                    maxim = True
                End If
                SetControlBox(CBool(FormDimensions(6)))
            Else
                SetBounds(0, 0, 1024, 768)
            End If
        End If
        Dim output As Integer
        ' A value of 2, which ReloadLayoutProperty also uses when Layout_output is missing, leaves
        ' the measure output as it is.
        output = FZ_SharedClass.LayoutProperty(LayoutNo).Output
        If (output <> 2) Then
            FZ_PanDAForm.FZ_PanDAForm.SetMeasureOut(output)
        End If
        ' Every child is hidden first. Those listed in this layout are shown again below, and the
        ' rest stay hidden but remain in MdiChildren.
        For Each pmdibase As FZ_PanDA_MDIBase In Me.MdiChildren 'システムレイアウト設定にてあるウィンドウを消す
            pmdibase.Visible = False
        Next
        ' The coexistence flags are updated on all children, hidden ones included.
        Dim lytype As FZ_SharedClass.LayoutType = objLayoutSetting.GetLayoutDataInt("Layout_Type", 0)

        For Each pmdibase As FZ_PanDA_MDIBase In Me.MdiChildren
            'Coexistence Setting
            If FZ_PanDAForm.FZ_PanDAForm.IsRemoteOperation() = 0 Then
                If lytype = FZ_SharedClass.LayoutType.Coexistence Then
                    pmdibase.Coexistence_local = True
                Else
                    pmdibase.Coexistence_local = False
                End If
            ElseIf FZ_PanDAForm.FZ_PanDAForm.IsRemoteOperation() = 1 Then
                If lytype = FZ_SharedClass.LayoutType.Coexistence Then
                    pmdibase.Coexistence_remote = True
                Else
                    pmdibase.Coexistence_remote = False
                End If
            End If
        Next

        '初めてのレイアウトの場合はデフォルトのフォームを設定
        If (isNullLayout(_layoutno)) Then
            ' A layout with no entries first gets default form entries, so the loop below finds
            ' something to place.
            MakeDefaultFormSettings(_layoutno)
        End If
        'ウィンドウの配置
        Me.SuspendLayout()
        ' Layout is suspended while children move, and resumed only after anchors and sizes are
        ' settled.
        Me.pnlLayout.SuspendLayout()
        Dim formno As Integer = 0
        ' Entries are read from index 0 upward and the loop stops at the first entry with no form
        ' name, or after 100 entries. Any entries after a gap are never placed.
        Do
            Dim winname As String = ""
            getLayoutData(_layoutno, formno, asm, formName, x, y, w, h, setting, winname)

            If (formName = "") Then
                Exit Do
            End If

            Dim found As Boolean = False
            Dim transparent As Boolean
            Dim canTransparentSetting As Boolean
            Dim transparentColor As Color
            ' winname receives the text after "\ExData\" in the entry, which is parsed as
            ' transparency data.
            Dim transpareData As Boolean = getTransparentData(winname, canTransparentSetting, transparent, transparentColor)

            ' A child whose name matches the second dot segment of formName is reused rather than
            ' created again.
            Dim winfind As Control = MdiChildren(formName.Split(".")(1))
            If Not winfind Is Nothing Then
                Dim mdiChildform As FZ_PanDA_MDIBase = CType(winfind, FZ_PanDA_MDIBase)
                mdiChildform.Visible = True
                mdiChildform.SetBounds(x, y, w, h) '位置がずれるとまずいため
                mdiChildform.SettingData = setting
                mdiChildform.LayoutChangeProc()	    '連動ｺﾝﾄﾛｰﾙの再設定
                mdiChildform.SendToBack() '後ろにするとわかりやすい　位置がずれるとまずいため
                If transpareData Then
                    mdiChildform.CanTransparentSetting = canTransparentSetting
                    mdiChildform.Transparent = transparent
                    mdiChildform.TransparentColor = transparentColor
                End If
                found = True
            End If

            ' A new form uses the transparency overload only when the extra data parsed
            ' successfully.
            If Not found Then
                If transpareData Then
                    AddForm(asm, formName, x, y, w, h, setting, canTransparentSetting, transparent, transparentColor)
                Else
                    AddForm(asm, formName, x, y, w, h, setting)
                End If
            End If

            formno += 1
        Loop While (formno < 100)

        ' Visible children are anchored top-left before LayoutSizeAdjustment; RefreshAnchor is
        ' applied afterwards to undo the size mismatches.
        For Each childform As FZ_PanDA_MDIBase In Me.MdiChildren
            If (Not childform.Visible) Then
                Continue For
            End If
            childform.Anchor = AnchorStyles.Left Or AnchorStyles.Top

        Next

        Me.LayoutSizeAdjustment()
        '読み込んだフォームから、サイズが不整合なのを戻す
        For Each childform As FZ_PanDA_MDIBase In Me.MdiChildren
            If (Not childform.Visible) Then
                Continue For
            End If
            childform.RefreshAnchor()
            ' Children can be moved only while the window is in layout mode.
            If (Not childform.MoveEnabled = _layoutmode) Then
                childform.MoveEnabled = _layoutmode
            End If
        Next

        Me.pnlLayout.ResumeLayout()
        Me.ResumeLayout()


        Me.pnlDisplay.AutoScrollPosition = New System.Drawing.Point(0, 0)

        ' The window is fixed again when not in layout mode.
        SetFixedWindow(Not _layoutmode)

        ' Records the layout just built, which is what the ChangeLayout function compares against
        ' next time; on the conflict path this is LayoutMax.
        Me.BeforeLayoutNo = _layoutno

        FixedWindowSize(Not _layoutmode)
        Me.Invalidate()
        MenuEnableswitch(Me.LayoutNo)
    End Sub
    ''' <summary>
    ''' Refreshes the cached LayoutProperty entries for layouts 0 through LAYOUT_NO_MAX inclusive. A
    ''' layout is updated only when reading its title returns 0; otherwise its cached properties
    ''' stay as they were.
    ''' </summary>
    Public Sub ReloadLayoutProperty()
        For i As Integer = 0 To LAYOUT_NO_MAX
            Dim crntLayoutSetting As New LayoutSetting(i)
            If 0 = crntLayoutSetting.GetLayoutData("Layout_Title", FZ_SharedClass.LayoutProperty(i).Title) Then
                ' A missing Layout_output gives 2, which RefreshLayout treats as leaving the
                ' measure output unchanged.
                FZ_SharedClass.LayoutProperty(i).Output = crntLayoutSetting.GetLayoutDataInt("Layout_output", 2)
                FZ_SharedClass.LayoutProperty(i).Runout = crntLayoutSetting.GetLayoutDataInt("Layout_runout", 0)
				'Macro---->Start
				FZ_SharedClass.LayoutProperty(i).MacroProgram = crntLayoutSetting.GetLayoutDataStr("Layout_Program", "")
				'Macro<----End
                Dim layoutStateValue As FZ_SharedClass.LayoutState = crntLayoutSetting.GetLayoutDataInt("Layout_State", FZ_SharedClass.LayoutState.Undefined)
                Dim layoutTypeValue As Integer = crntLayoutSetting.GetLayoutDataInt("Layout_Type", 0)

                ' Layouts 0 to 8 with no stored state default to Enabled, with type Maint for
                ' layout 1, Coexistence for layout 8 and Normal for the others. Layout 9 with no
                ' state stays Undefined and keeps its stored type.
                If (layoutStateValue = FZ_SharedClass.LayoutState.Undefined And (i >= 0 And i <= 8)) Then
                    layoutStateValue = FZ_SharedClass.LayoutState.Enabled
                    Select Case i
                        Case 1
                            layoutTypeValue = FZ_SharedClass.LayoutType.Maint
                        Case 8
                            layoutTypeValue = FZ_SharedClass.LayoutType.Coexistence
                        Case Else
                            layoutTypeValue = FZ_SharedClass.LayoutType.Normal
                    End Select
                End If

                ' State and type are written back to the PanDA system data under keys such as
                ' "Layout3_State" and "Layout3_Type".
                FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", "Layout" + i.ToString() + "_State", CInt(layoutStateValue))
                FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", "Layout" + i.ToString() + "_Type", layoutTypeValue)
                FZ_SharedClass.LayoutProperty(i).State = (layoutStateValue)
                FZ_SharedClass.LayoutProperty(i).Type = CType((layoutTypeValue), FZ_SharedClass.LayoutType)
            End If
        Next
    End Sub


    ''' <summary>
    ''' exdata is set only when "\ExData\" occurs after position 0, and is otherwise left unchanged.
    ''' The base fields are then parsed by the nine-argument overload, which reads the entry again.
    ''' </summary>
    Public Shared Sub getLayoutData(ByVal layout As Integer, ByVal formno As Integer, ByRef Asm As String, ByRef name As String, ByRef x As Integer, ByRef y As Integer, ByRef width As Integer, ByRef height As Integer, ByRef setting As String, ByRef exdata As String)
        Dim settingData As String = ""
        Dim crntLayoutSetting As New LayoutSetting(layout)
        crntLayoutSetting.GetLayoutData("LayoutSetting_" & formno, settingData)
        Dim i As Integer = settingData.IndexOf("\ExData\")
        If i > 0 Then
            exdata = settingData.Substring(i + "\ExData\".Length)
        End If
        getLayoutData(layout, formno, Asm, name, x, y, width, height, setting)
        Return
    End Sub

    ''' <summary>
    ''' The entry is asm\name\x\y\w\h\setting, with any "\ExData\" suffix removed. With fewer than
    ''' seven fields, Asm and name become empty and the other outputs keep their incoming values,
    ''' which ends the RefreshLayout loop.
    ''' </summary>
    Public Shared Sub getLayoutData(ByVal layout As Integer, ByVal formno As Integer, ByRef Asm As String, ByRef name As String, ByRef x As Integer, ByRef y As Integer, ByRef width As Integer, ByRef height As Integer, ByRef setting As String)
        Dim SettingData As String = ""
        Asm = ""
        name = ""
        Dim layoutSettingsetting As New LayoutSetting(layout)



        layoutSettingsetting.GetLayoutData("LayoutSetting_" & formno, SettingData)

        Dim i As Integer = SettingData.IndexOf("\ExData\")
        If i > 0 Then
            SettingData = SettingData.Substring(0, i)
        End If

        Dim frmInfo As String() = SettingData.Split("\")

        If (frmInfo.Length < 7) Then
            Return
        End If

        Asm = frmInfo(0)
        name = frmInfo(1)
        x = CInt(frmInfo(2))
        y = CInt(frmInfo(3))
        width = CInt(frmInfo(4))
        height = CInt(frmInfo(5))
        setting = frmInfo(6)

        ' Setting is rebuilt as everything after the sixth backslash, so backslashes inside it
        ' survive. For example, "a.dll\N.F\0\0\100\50\p\q" yields "p\q", not "p".
        Dim count As Integer = 0
        While count < 5 + 1
            i = SettingData.IndexOf("\")
            SettingData = SettingData.Substring(i + 1)
            count += 1
        End While
        setting = SettingData

    End Sub

    ''' <summary>
    ''' Requires exactly seven fields and does not remove "\ExData\", so entries with extra data or
    ''' backslashes in the setting return empty names.
    ''' </summary>
    Public Shared Sub getLayoutData(ByVal layout As Integer, ByVal formno As Integer, ByRef Asm As String, ByRef name As String)
        Dim SettingData As String = ""
        Asm = ""
        name = ""
        Dim layoutSettingsetting As New LayoutSetting(layout)

        layoutSettingsetting.GetLayoutData("LayoutSetting_" & formno, SettingData)

        Dim infos() As String
        infos = SettingData.Split("\")

        If (infos.Length <> 7) Then
            Return
        End If

        Asm = infos(0)
        name = infos(1)
    End Sub
    ''' <summary>
    ''' exdata is "canSet;transparent;color", for example "True;False;#FFFFFF", with the color in
    ''' HTML notation. A parse failure or fewer than three fields returns False, but any outputs
    ''' assigned before the failure keep their new values.
    ''' </summary>
    Public Shared Function getTransparentData(ByVal exdata As String, ByRef pCanTransparentSetting As Boolean, ByRef pTransparent As Boolean, ByRef pTransparentColor As Color)
        If String.IsNullOrEmpty(exdata) Then
            Return False
        End If
        Dim rtn As Object
        Try
            Dim infos() As String = exdata.Split(";")
            pCanTransparentSetting = Boolean.Parse(infos(0))
            pTransparent = Boolean.Parse(infos(1))
            pTransparentColor = ColorTranslator.FromHtml(infos(2))
            rtn = True
        Catch ex As Exception
            rtn = False
        End Try
        Return rtn
    End Function

End Class
