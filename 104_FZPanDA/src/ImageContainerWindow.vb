''' <summary>
''' Hosts up to 32 slots of ImageWindow panes on one MDI child and lets the user place, size, align,
''' add, delete and configure them in a layout mode. Each slot index selects both an ImageWindow and
''' four header controls (setting label, title label, delete label, icon) kept in parallel arrays.
''' SettingData persists the visible slot range as "min,max", and SettingDataChange reads it back,
''' creates panes on demand and registers their handles with FZ_PanDAForm. Layout mode holds the
''' FZ_PanDAForm measure-stop lock from entry until exit or disposal. The SetTitle overloads keep
''' the header controls placed on a row 20 pixels tall directly above each visible pane.
''' </summary>
Public Class ImageContainerWindow
    Inherits FZ_PanDA_MDIBase
    ''' <summary>
    ''' Pane per slot, indexed 0 to 31; an entry stays Nothing until SettingDataChange creates it
    ''' for a slot inside both ranges.
    ''' </summary>
    Private imgWindow() As ImageWindow
    ''' <summary>
    ''' Header controls per slot, created in the constructor; each control's Tag holds its slot
    ''' index, which the click handlers read back.
    ''' </summary>
    Private lblTitle() As Label
    Private lblDelete() As Label
    Private lblSetting() As Label
    Private picIcon() As PictureBox
    ''' <summary>
    ''' True while layout mode is on: header titles get a "：n" slot suffix, the grid is drawn and
    ''' the measure-stop lock is held.
    ''' </summary>
    Private _layoutmode As Boolean
    ''' <summary>
    ''' Visible slot range saved in SettingData; the setters only accept values inside the
    ''' _windowNo_minPanDA.._windowNo_maxPanDA range.
    ''' </summary>
    Private _windowNo_min As Integer = 0
    Private _windowNo_max As Integer = 23
    ''' <summary>
    ''' Slot range this instance may use: 0..23 or 24..31, chosen in SettingDataChange from the
    ''' Coexistence flags and IsRemoteOperation.
    ''' </summary>
    Public _windowNo_minPanDA As Integer = 0
    Public _windowNo_maxPanDA As Integer = 31
    Private deleteImageMessage As String
    Private deleteImageTitle As String
    Private FollowFlowMessage As String
    ''' <summary>
    ''' Cleared only while pnlSetImageWindow_Click calls ChangeLayoutMode, so that entering layout
    ''' mode from the panel leaves wheel zoom as it is.
    ''' </summary>
    Private _isChangeWheelZoomEnable As Boolean = True
    ''' <summary>
    ''' Slot whose AutoScrollProcess the timer drives; -1 when no auto-scroll is active.
    ''' </summary>
    Private _autoScrollTargetWindowNo As Integer = -1

    Public Property WheelZoomEnabled() As Boolean
        Get

            ' The flag is kept in the panel's Tag, so reading it before the first set converts
            ' Nothing, which gives False.
            Return pnlWheelZoomEnable.Tag
        End Get
        Set(ByVal value As Boolean)

            ' Skips redundant work only once a value has been stored; the constructor's first
            ' assignment always runs in full and sets the panel image.
            If pnlWheelZoomEnable.Tag IsNot Nothing And WheelZoomEnabled = value Then Exit Property
            If value Then
                pnlWheelZoomEnable.BackgroundImage = My.Resources.WheelZoomEnabled
            Else
                pnlWheelZoomEnable.BackgroundImage = My.Resources.WheelZoomDisabled
            End If
            pnlWheelZoomEnable.Tag = value
            Dim i As Integer
            ' Pushes the new setting to every created pane in the allowed range, not only to the
            ' visible range.
            For i = _windowNo_minPanDA To _windowNo_maxPanDA
                If imgWindow(i) Is Nothing Then
                    Continue For
                End If
                imgWindow(i).WheelZoomEnabled = value
            Next
        End Set

    End Property
    Public Property WindowNo_Min() As Integer
        Get
            Return _windowNo_min
        End Get
        Set(ByVal Value As Integer)
            ' Out-of-range values are ignored without error, and nothing checks that the minimum
            ' stays at or below the maximum.
            If Value < _windowNo_minPanDA Or Value > _windowNo_maxPanDA Then
                Exit Property
            End If

            _windowNo_min = Value
        End Set
    End Property
    Public Property WindowNo_Max() As Integer
        Get
            Return _windowNo_max
        End Get
        Set(ByVal Value As Integer)
            If Value < _windowNo_minPanDA Or Value > _windowNo_maxPanDA Then
                Exit Property
            End If
            _windowNo_max = Value
        End Set

    End Property
    Private Sub ImageContainerWindow_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' Layout mode took the LockMeasureStop lock; disposing while still in it must release the
        ' lock or measurement would stay blocked.
        If _layoutmode Then
            FZ_PanDAForm.FZ_PanDAForm.UnlockMeasureStop()

        End If
    End Sub

    Private Sub ImageContainerWindow_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        CloseTextData()
    End Sub
    Private Sub ImageForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closing only hides the form, so its panes, handles and settings survive for the next
        ' show.
        e.Cancel = True
        Me.Hide()
    End Sub



    Private Sub ImageForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ButtonBringToFront()
        'フォームリサイズ処理
        'フォーム上に配置されている、全コントロールのコントロールの初期サイズをデフォルトアンカーにする。
        DefaultAnchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        Me.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right

        ' Builds the settings drop-down; menu order is Alignment, Set default, Image setting, Add
        ' image, each wired to its handler here.
        Dim _ctmenu As New ContextMenu

        btnSettingList.DropDownMenu = _ctmenu

        Dim menu As New MenuItem
        menu.Text = Me.GetText("ImageAlignment")
        AddHandler menu.Click, AddressOf btnImageAlignment_Click
        _ctmenu.MenuItems.Add(menu)


        Dim menuDefault As New MenuItem
        menuDefault.Text = Me.GetText("LayoutSetDefault")
        AddHandler menuDefault.Click, AddressOf btnDefault_Click
        _ctmenu.MenuItems.Add(menuDefault)

        Dim menuImageSetting As New MenuItem
        menuImageSetting.Text = Me.GetText("ImageSetting")
        AddHandler menuImageSetting.Click, AddressOf btnLayoutSetting_Click
        _ctmenu.MenuItems.Add(menuImageSetting)

        Dim menuAddImage As New MenuItem
        menuAddImage.Text = Me.GetText("AddImage")
        AddHandler menuAddImage.Click, AddressOf btnAddImage_Click
        _ctmenu.MenuItems.Add(menuAddImage)
    End Sub
    Protected Overrides Sub MakeSettingData()
        MyBase.MakeSettingData()
        ' Overwrites whatever the base class put in SettingData with the visible range, e.g.
        ' "0,23"; SettingDataChange parses this exact form.
        SettingData = _windowNo_min & "," & _windowNo_max

    End Sub

    Protected Overrides Sub SettingDataChange()
        ' A missing second value or non-numeric text makes the Try fail, and the Catch then resets
        ' both the visible and allowed ranges.
        Dim windowdata() As String = SettingData.Split(",")
        Try
            _windowNo_min = Integer.Parse(windowdata(0))
            _windowNo_max = Integer.Parse(windowdata(1))
            ' Coexistence_local takes slots 24..31 when IsRemoteOperation returns 0, while
            ' Coexistence_remote takes them when it returns 1; all other cases use 0..23.
            If Coexistence_local Then
                If FZ_PanDAForm.FZ_PanDAForm.IsRemoteOperation() = 0 Then
                    _windowNo_minPanDA = 24
                    _windowNo_maxPanDA = 31
                Else
                    _windowNo_minPanDA = 0
                    _windowNo_maxPanDA = 23
                End If
            ElseIf Coexistence_remote Then
                If FZ_PanDAForm.FZ_PanDAForm.IsRemoteOperation() = 1 Then
                    _windowNo_minPanDA = 24
                    _windowNo_maxPanDA = 31
                Else
                    _windowNo_minPanDA = 0
                    _windowNo_maxPanDA = 23
                End If
            Else
                _windowNo_minPanDA = 0
                _windowNo_maxPanDA = 23
            End If
        Catch ex As Exception
            ' Fallback mirrors the branch above but also forces the visible range to match the
            ' allowed range, e.g. 24..31 for both.
            If Coexistence_local Then
                If FZ_PanDAForm.FZ_PanDAForm.IsRemoteOperation() = 0 Then
                    _windowNo_min = 24
                    _windowNo_max = 31
                    _windowNo_minPanDA = 24
                    _windowNo_maxPanDA = 31
                Else
                    _windowNo_min = 0
                    _windowNo_max = 23
                    _windowNo_minPanDA = 0
                    _windowNo_maxPanDA = 23
                End If
            ElseIf Coexistence_remote Then
                If FZ_PanDAForm.FZ_PanDAForm.IsRemoteOperation() = 1 Then
                    _windowNo_min = 24
                    _windowNo_max = 31
                    _windowNo_minPanDA = 24
                    _windowNo_maxPanDA = 31
                Else
                    _windowNo_min = 0
                    _windowNo_max = 23
                    _windowNo_minPanDA = 0
                    _windowNo_maxPanDA = 23
                End If
            Else
                _windowNo_min = 0
                _windowNo_max = 23
                _windowNo_minPanDA = 0
                _windowNo_maxPanDA = 23
            End If
        End Try

        Dim isInvisible As Boolean = True
        Dim i As Integer
        ' Only slots inside both ranges get a pane; with allowed 0..23 and visible 0..7, slots
        ' 8..23 stay Nothing.
        For i = _windowNo_minPanDA To _windowNo_maxPanDA
            If i >= _windowNo_min And i <= _windowNo_max Then
                If imgWindow(i) Is Nothing Then
                    ' Created lazily, once per slot; the handlers keep the header row following
                    ' the pane and restore z-order when the pane asks for it.
                    imgWindow(i) = New ImageWindow(i)
                    Me.Controls.Add(imgWindow(i))
                    AddHandler imgWindow(i).ChangeOrder, AddressOf Imagewindow_ChangeOder
                    AddHandler imgWindow(i).Move, AddressOf ImageWindow_Move
                    AddHandler imgWindow(i).Resize, AddressOf ImageWindow_Resize
                End If
                ' Registers the native handle each time, so FZ_PanDAForm always draws into the
                ' current control.
                FZ_PanDAForm.FZ_PanDAForm.SetImageWindow(i, imgWindow(i).Handle)

                imgWindow(i).RefreshInformation()
                If imgWindow(i).visibleFlag = 1 Then
                    isInvisible = False
                    ' The title font switches to Arial 9 only when the parent layout panel uses
                    ' Arial; otherwise the constructor's font stays.
                    If ParentForm.pnlLayout.Font.Name = "Arial" Then
                        lblTitle(i).Font = New Font("Arial", 9, FontStyle.Regular)
                    End If
                End If
            End If
        Next
        ' With no visible pane after loading, one fixed (non-movable) pane is shown and the grid
        ' alignment is applied to it.
        If isInvisible Then
            AddImageWindow(False)
            AlignmentImageWindow()
        End If

        If FZ_PanDAForm.FZ_PanDAForm.IsRemoteOperation() <> 0 Then
            SetTitle(True)
        End If

    End Sub
    ''' <summary>
    ''' Counts panes in the visible range whose visibleFlag is 1; AlignmentImageWindow uses this to
    ''' size its grid.
    ''' </summary>
    Private Function ImageWindowCount() As Integer
        Dim cnt As Integer = 0
        Dim i As Integer
        For i = _windowNo_min To _windowNo_max
            If imgWindow(i) Is Nothing Then Continue For
            If imgWindow(i).visibleFlag = 1 Then
                cnt += 1
            End If
        Next

        Return cnt
    End Function
    ''' <summary>
    ''' Shows the first hidden pane of the visible range and stops; if none is hidden it only
    ''' restores button z-order. moveenable sets whether the new pane can be dragged.
    ''' </summary>
    Private Sub AddImageWindow(ByVal moveenable As Boolean)
        Dim i As Integer
        For i = _windowNo_min To _windowNo_max
            If imgWindow(i).Visible = False Then
                imgWindow(i).GetImageWindow()
                imgWindow(i).originY = 0
                imgWindow(i).UnitNo = -1
                Dim ah As Integer = HorizontalAspectRatio
                Dim av As Integer = VerticalAspectRatio
                ' Sizes the pane to 4/5 of the container in its limiting dimension keeping the
                ' aspect ratio; e.g. 500x400 at 4:3 gives 400 wide, 300 tall, placed at (50, 50).
                If Math.Ceiling(Me.Width / 5) * 4 / ah * av > Math.Ceiling(Me.Height / 5) * 4 Then
                    imgWindow(i).Height = Math.Ceiling(Me.Height / 5) * 4
                    ' Lower bounds of 60 wide or 48 tall keep a pane usable in a very small
                    ' container.
                    imgWindow(i).Width = Math.Max(imgWindow(i).Height / av * ah, 60)
                Else
                    imgWindow(i).Width = Math.Ceiling(Me.Width / 5) * 4
                    imgWindow(i).Height = Math.Max(imgWindow(i).Width / ah * av, 48)
                End If
                imgWindow(i).Top = (Me.Height - imgWindow(i).Height) / 2
                imgWindow(i).Left = (Me.Width - imgWindow(i).Width) / 2
                imgWindow(i).MoveEnabled = moveenable
                imgWindow(i).Visible = True
                imgWindow(i).visibleFlag = 1
                ' Sends the new geometry and state to FZ_PanDAForm after all local fields are set.
                imgWindow(i).SetImageWindow()
                imgWindow(i).BringToFront()
                SetTitle(i, True)
                ImageWindowBringFront(i)
                If ParentForm.pnlLayout.Font.Name = "Arial" Then
                    lblTitle(i).Font = New Font("Arial", 9, FontStyle.Regular)
                End If
                ButtonBringToFront()
                Exit Sub
            End If
        Next
        ButtonBringToFront()

    End Sub
    Private Sub Imagewindow_ChangeOder(ByVal sender As Object, ByVal e As System.EventArgs)
        ImageWindowBringFront(CType(sender, ImageWindow).WindwoNo)
        ButtonBringToFront()
    End Sub
    ''' <summary>
    ''' Keeps the three control panels above all panes; called after anything that changes pane
    ''' z-order.
    ''' </summary>
    Public Sub ButtonBringToFront()
        btnSettingList.BringToFront()
        pnlSetImageWindow.BringToFront()
        pnlWheelZoomEnable.BringToFront()

    End Sub
    Private Sub btnAddImage_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        AddImageWindow(True)
    End Sub


    Public Overrides Sub SceneChangeProc(ByVal initial As Boolean)
        ' Acts only when FZ_PanDAForm reports no visible pane in the range; the first slot is then
        ' shown with origin and unit reset.
        If IsInvisibleImageWindow() Then
            If imgWindow(_windowNo_min) Is Nothing Then
                Return
            End If
            imgWindow(_windowNo_min).GetImageWindow()
            imgWindow(_windowNo_min).UnitNo = -1
            imgWindow(_windowNo_min).Visible = True
            imgWindow(_windowNo_min).visibleFlag = 1
            imgWindow(_windowNo_min).originX = 0
            imgWindow(_windowNo_min).originY = 0
            Dim ah As Integer = HorizontalAspectRatio
            Dim av As Integer = VerticalAspectRatio
            ' Fills the container less 10 pixels of width and 30 of height; e.g. 810x430 at 4:3
            ' gives 533x400, and the +10 on Top leaves room for the header row.
            If (Me.Width - 10) / ah * av > Me.Height - 30 Then
                imgWindow(_windowNo_min).Height = Me.Height - 30
                imgWindow(_windowNo_min).Width = imgWindow(_windowNo_min).Height / av * ah
            Else
                imgWindow(_windowNo_min).Width = Me.Width - 10
                imgWindow(_windowNo_min).Height = imgWindow(_windowNo_min).Width / ah * av
            End If
            imgWindow(_windowNo_min).Left = Me.Width / 2 - imgWindow(_windowNo_min).Width / 2
            imgWindow(_windowNo_min).Top = (Me.Height) / 2 - imgWindow(_windowNo_min).Height / 2 + 10
            imgWindow(_windowNo_min).SetImageWindow()

        End If
    End Sub

    Public Overrides Sub MeasureInitProc()
        Dim i As Integer
        ' Walks all 32 slots: panes inside the visible range are refreshed, those outside are
        ' hidden and flagged invisible.
        For i = 0 To 31
            If i >= _windowNo_min And i <= _windowNo_max Then
                If imgWindow(i) IsNot Nothing Then
                    imgWindow(i).RefreshInformation()
                    imgWindow(i).Refresh()
                End If
            Else

                If imgWindow(i) IsNot Nothing Then
                    imgWindow(i).Visible = False
                    imgWindow(i).visibleFlag = 0
                End If
            End If
        Next
        ' After visibility is settled, each pane adjusts itself and every header is rebuilt with
        ' fresh title text.
        AdjustImageWindow()
        SetTitle(True)
    End Sub
    Public Overrides Sub LayoutChangeProc()
        MyBase.LayoutChangeProc()
        Dim i As Integer
        ' Same slot sweep as MeasureInitProc, without the adjust and title refresh.
        For i = 0 To 31
            If i >= _windowNo_min And i <= _windowNo_max Then
                If imgWindow(i) IsNot Nothing Then
                    imgWindow(i).RefreshInformation()
                    imgWindow(i).Refresh()
                End If
            Else

                If imgWindow(i) IsNot Nothing Then
                    imgWindow(i).Visible = False
                    imgWindow(i).visibleFlag = 0
                End If
            End If
        Next
    End Sub
    Public Sub ChangeLayoutMode(ByVal mode As Boolean)
        Dim i As Integer
        If mode Then
            ' Entry needs the measure-stop lock; a nonzero result shows the remote-edit message
            ' and leaves the mode unchanged.
            If FZ_PanDAForm.FZ_PanDAForm.LockMeasureStop(0) <> 0 Then
                FZ_CustomControl.MessageDialog.Show(Me.GetText("RemoteEdit"))
                Exit Sub
            End If
            ' Orange marks layout mode on the toggle panel; teal marks normal mode.
            pnlSetImageWindow.BackColor = System.Drawing.Color.Orange
            If _isChangeWheelZoomEnable Then
                WheelZoomEnabled = False 'ジョイスティックスクロール中の場合、ズーム拡大を抑制するため
            End If
            btnSettingList.Visible = mode
            For i = _windowNo_min To _windowNo_max
                If imgWindow(i) IsNot Nothing Then
                    imgWindow(i).MoveEnabled = mode
                End If
            Next
            ButtonBringToFront()
        Else
            pnlSetImageWindow.BackColor = System.Drawing.Color.Teal
            ' Leaving layout mode releases the lock taken at entry.
            FZ_PanDAForm.FZ_PanDAForm.UnlockMeasureStop()
        End If
        _layoutmode = mode
        btnSettingList.Visible = mode
        For i = _windowNo_min To _windowNo_max
            If imgWindow(i) IsNot Nothing Then
                imgWindow(i).MoveEnabled = mode
            End If
        Next
        ' Puts every slot's pane and header back in slot order, then the buttons on top, then
        ' rewrites titles with or without the slot suffix.
        ImageWindowBringFront()
        ButtonBringToFront()
        SetTitle()
        UpdTitleImageNo(mode)
        Me.Invalidate()
    End Sub
    Private Sub btnEndSetting_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Leaves layout mode, then calls settingButtonBringToFront.
        ChangeLayoutMode(False)
        settingButtonBringToFront()

    End Sub
    Protected Overrides Sub MoveEnabledChanged()
        Dim i As Integer
        For i = _windowNo_min To _windowNo_max
            If imgWindow(i) Is Nothing Then
            Else
                ' Pane backgrounds are painted only while the form is movable.
                imgWindow(i).PaintBackGround = MoveEnabled
            End If
        Next
        If MoveEnabled = False Then
            ' Turning movement off also leaves layout mode, releasing the lock; turning it on
            ' forces wheel zoom off.
            ChangeLayoutMode(False)
        Else
            WheelZoomEnabled = False 'ジョイスティックスクロール中の場合、ズーム拡大を抑制するため
            RefreshPanel()
        End If
    End Sub

    Private Sub btnImageAlignment_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        AlignmentImageWindow()
        ButtonBringToFront()


    End Sub
    Private Sub AlignmentImageWindow()
        Dim i As Integer
        Dim cnt As Integer = ImageWindowCount()
        If cnt = 0 Then
            Exit Sub
        End If
        Dim hcnt, vcnt As Integer
        ' Grid of ceil(sqrt n) columns and enough rows; 5 panes give 3 columns by 2 rows.
        hcnt = Math.Ceiling(Math.Sqrt(cnt))
        vcnt = Math.Ceiling(cnt / hcnt)
        Dim tidx As Integer
        tidx = 0
        Dim hl, vl As Integer
        hl = Me.Width / hcnt
        vl = Me.Height / vcnt

        Dim w, h, x, y As Integer

        For i = _windowNo_min To _windowNo_max
            If imgWindow(i) Is Nothing Then Continue For
            If imgWindow(i).visibleFlag = 1 Then
                imgWindow(i).GetImageWindow()
                x = imgWindow(i).Left
                y = imgWindow(i).Top
                w = imgWindow(i).Width
                h = imgWindow(i).Height
                Dim ah As Integer = HorizontalAspectRatio
                Dim av As Integer = VerticalAspectRatio
                ' Fits each pane in its cell less 10 horizontal and 30 vertical pixels; e.g.
                ' 900x600 gives 300x300 cells, at 4:3 a 290x218 pane, the first at (5, 51).
                If (hl - 10) * av / ah >= vl - 30 Then
                    h = vl - 30
                    w = h / av * ah
                    x = hl * (tidx Mod hcnt) + hl / 2 - w / 2
                    y = vl * Math.Floor(tidx / hcnt) + vl / 2 - h / 2 + 10
                Else
                    w = hl - 10
                    h = w / ah * av
                    x = hl * (tidx Mod hcnt) + hl / 2 - w / 2
                    y = vl * Math.Floor(tidx / hcnt) + vl / 2 - h / 2 + 10
                End If
                ' Lower bound of 64 by 48 applies after the fit, so tiny cells can overlap.
                w = Math.Max(w, 64)
                h = Math.Max(h, 48)
                imgWindow(i).Bounds = New Rectangle(x, y, w, h)
                imgWindow(i).SetImageWindow()
                ' tidx counts only visible panes, so hidden slots leave no gaps in the grid.
                tidx += 1
            End If
        Next
    End Sub
    Protected Overrides Sub SetMessageText()
        MyBase.SetMessageText()
        ' Caches localized texts for the delete confirmation and for titles of panes that follow
        ' the flow.
        deleteImageMessage = Me.GetText("DeleteImageWindow")
        deleteImageTitle = Me.GetText("ImageWindow")
        FollowFlowMessage = Me.GetText("FollowFlow")

    End Sub
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        Me.OpenTextData("FZ-PanDA")
        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        ReDim imgWindow(31)
        ReDim lblSetting(31)
        ReDim picIcon(31)
        ReDim lblTitle(31)
        ReDim lblDelete(31)
        Dim i As Integer
        For i = 0 To 31
            lblSetting(i) = New Label
            lblTitle(i) = New Label
            lblDelete(i) = New Label
            picIcon(i) = New PictureBox
            lblSetting(i).Size = New Size(20, 20)
            lblTitle(i).Size = New Size(20, 20)
            lblDelete(i).Size = New Size(20, 20)
            picIcon(i).Size = New Size(20, 20)
            lblSetting(i).BackColor = Color.Teal
            lblTitle(i).BackColor = Color.LightBlue
            lblDelete(i).BackColor = Color.OrangeRed
            lblDelete(i).TextAlign = ContentAlignment.MiddleCenter
            lblDelete(i).Image = ImageListImageMode.Images("delete.png")
            AddHandler lblDelete(i).Click, AddressOf lblDeleteImage_Click
            AddHandler lblSetting(i).Click, AddressOf lblSettingImage_Click
            AddHandler lblTitle(i).MouseDown, AddressOf TitleLabel_MouseDown
            AddHandler lblTitle(i).MouseMove, AddressOf TitleLabel_MouseMove
            AddHandler lblTitle(i).MouseUp, AddressOf TitleLabel_MouseUp
            lblTitle(i).TextAlign = ContentAlignment.MiddleLeft
            lblTitle(i).Font = New Font("ＭＳ ゴシック", 10)
            lblTitle(i).UseMnemonic = False
            lblDelete(i).Tag = i
            lblSetting(i).Tag = i
            lblTitle(i).Tag = i
            picIcon(i).Tag = i
            lblDelete(i).Visible = False
            lblTitle(i).Visible = False
            lblSetting(i).Visible = False
            picIcon(i).Visible = False
            Me.Controls.Add(lblTitle(i))
            Me.Controls.Add(lblSetting(i))
            Me.Controls.Add(lblDelete(i))
            Me.Controls.Add(picIcon(i))
        Next
        ' Sets the disabled image on the wheel zoom panel; no panes exist yet, so nothing else
        ' changes.
        WheelZoomEnabled = False
        ' Auto-scroll steps every 100 ms while a pane keeps the timer running.
        autoScrollTimer.Interval = 100
    End Sub

    Private Sub pnlSetImageWindow_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnlSetImageWindow.Click
        ' Only entry to layout mode is checked against the access rights; leaving it is always
        ' allowed.
        If Not btnSettingList.Visible Then
            If Security.CheckAccessFunction("\\SetImageWindow") = False Then Exit Sub
        End If
        _isChangeWheelZoomEnable = False
        ChangeLayoutMode(Not btnSettingList.Visible)
        _isChangeWheelZoomEnable = True
        SetTitle(False)

    End Sub

    Private Sub lblSettingImage_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim imgno As Integer = CType(sender, Label).Tag

        ' The settings dialog also needs the measure-stop lock; without it a message is shown from
        ' a freshly opened and closed text table.
        If FZ_PanDAForm.FZ_PanDAForm.LockMeasureStop(0) <> 0 Then
            Dim _textdata As IntPtr = FZ_FormBase.FZ_FormBase.OpenTextData("FZ-PanDA", 0)
            FZ_CustomControl.MessageDialog.Show(FZ_FormBase.FZ_FormBase.GetText(_textdata, "RemoteEdit"))
            FZ_FormBase.FZ_FormBase.CloseTextData(_textdata)

            Exit Sub

        End If
        Using _imagewindowsetting As New ImageWindowSetting
            imgWindow(imgno).GetImageWindow()
            sender.BackColor = Color.LightSalmon
            _imagewindowsetting.unitNo = imgWindow(imgno).UnitNo
            _imagewindowsetting.subNo = imgWindow(imgno).SubNo
            _imagewindowsetting.Magnification = imgWindow(imgno).Magnification
            _imagewindowsetting.updateImage = imgWindow(imgno).updateImage
            _imagewindowsetting.StartPosition = FormStartPosition.Manual
            ' Places the dialog 25 right and 30 below the setting label, then clamps it inside the
            ' screen that holds the label.
            _imagewindowsetting.Location = Me.PointToScreen(sender.Location)
            _imagewindowsetting.Left += 25
            _imagewindowsetting.Top += 30
            _imagewindowsetting.Left = Math.Max(Screen.GetBounds(sender).Left, _imagewindowsetting.Left)
            _imagewindowsetting.Left = Math.Min(Screen.GetBounds(sender).Right - _imagewindowsetting.Width, _imagewindowsetting.Left)
            _imagewindowsetting.Top = Math.Max(Screen.GetBounds(sender).Top, _imagewindowsetting.Top)
            _imagewindowsetting.Top = Math.Min(Screen.GetBounds(sender).Bottom - _imagewindowsetting.Height, _imagewindowsetting.Top)
            If MainWindow.FJ_ShowDialog(_imagewindowsetting) = Windows.Forms.DialogResult.OK Then
                ' Same magnification keeps the origin; a negative value resets it to 0,0; any
                ' other value recomputes the origin to keep the view centre fixed.
                If _imagewindowsetting.Magnification = imgWindow(imgno).Magnification Then
                ElseIf _imagewindowsetting.Magnification < 0 Then
                    imgWindow(imgno).originX = 0
                    imgWindow(imgno).originY = 0
                Else
                    Dim rect As Rectangle = GetDisplayRectAngle(imgWindow(imgno))
                    Dim cx = rect.X + rect.Width / 2
                    Dim cy = rect.Y + rect.Height / 2
                    ' Keeps the shown image point centred: at mag 2, 400x300 pane and origin
                    ' (-100,-50), the centre is (150,100); at mag 4 the new origin becomes
                    ' (-400,-250).
                    cx = -cx * _imagewindowsetting.Magnification + imgWindow(imgno).Width / 2
                    cy = -cy * _imagewindowsetting.Magnification + imgWindow(imgno).Height / 2
                    imgWindow(imgno).originX = cx
                    imgWindow(imgno).originY = cy
                End If
                imgWindow(imgno).Magnification = _imagewindowsetting.Magnification
                imgWindow(imgno).UnitNo = _imagewindowsetting.unitNo
                imgWindow(imgno).SubNo = _imagewindowsetting.subNo
                ' Changing the update mode is applied with measurement stopped and restarted
                ' around SetImageWindow.
                If imgWindow(imgno).updateImage <> _imagewindowsetting.updateImage Then
                    imgWindow(imgno).updateImage = _imagewindowsetting.updateImage
                    FZ_PanDAForm.FZ_PanDAForm.MeasureStop()
                    imgWindow(imgno).SetImageWindow()
                    FZ_PanDAForm.FZ_PanDAForm.MeasureStart()
                Else
                    imgWindow(imgno).SetImageWindow()
                End If

            End If

            sender.BackColor = Color.Teal
        End Using
        ' The lock is released whether the dialog returned OK or not.
        FZ_PanDAForm.FZ_PanDAForm.UnlockMeasureStop()
        SetTitle(imgno, True)
    End Sub
    ''' <summary>
    ''' Returns the image area currently visible in a pane, in image coordinates: pane size divided
    ''' by magnification, offset by the negated origin.
    ''' </summary>
    Private Function GetDisplayRectAngle(ByRef _imgwnd As ImageWindow) As Rectangle

        Dim pt As Drawing.Point
        Dim width, height As Integer

        pt = New Point(0, 0)
        width = 0
        height = 0
        Dim mag As Double
        If Not _imgwnd Is Nothing Then
            FZ_PanDAForm.FZ_PanDAForm.GetImageWindowMagnification(_imgwnd.WindwoNo, mag)
            ' Magnifications under 0.01, including negative ones, and a Nothing pane give an empty
            ' rectangle at 0,0.
            If mag >= 0.01 Then
                width = _imgwnd.Width / mag
                height = _imgwnd.Height / mag
                pt.X = (0 - _imgwnd.originX) / mag
                pt.Y = (0 - _imgwnd.originY) / mag
            End If

        End If
        Return New Rectangle(pt.X, pt.Y, width, height)

    End Function

    Private Sub lblDeleteImage_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim imgno As Integer = CType(sender, Label).Tag
        If FZ_CustomControl.MessageDialog.Show(deleteImageMessage, deleteImageTitle, MessageBoxButtons.OKCancel) = Windows.Forms.DialogResult.OK Then
            ' After deletion, SetTitle re-evaluates the header from the pane's visibleFlag and
            ' repaints the old area.
            imgWindow(imgno).DeleteWindow()
            SetTitle(imgno)
        End If
    End Sub
    ''' <summary>
    ''' Drag state for title dragging: moveFlag is nonzero while dragging and is passed to
    ''' GetNearlyGrid as the move kind, oldPoint is the press point in label coordinates.
    ''' </summary>
    Dim moveFlag As Integer = 0
    Dim moveImgNo As Integer = -1
    Dim oldPoint As Point
    Private Sub TitleLabel_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

        If moveFlag Then
            ' The header follows the pane through ImageWindow_Move, so the cursor offset from the
            ' pressed point is the distance still to move and oldPoint never needs updating.
            Dim dx As Integer = e.X - oldPoint.X
            Dim dy As Integer = e.Y - oldPoint.Y

            If SnapToGrid Then
                Dim pt As Point = New Point(dx, dy)
                Dim titleOffset As Integer = 20
                Dim bnds As Rectangle = imgWindow(moveImgNo).Bounds
                ' Bounds are extended 20 pixels upward so the snap uses the header row's top edge,
                ' not the pane's.
                bnds.Location += New Point(0, -titleOffset)
                bnds.Size += New Size(0, titleOffset)
                Dim gridflag As Boolean = FZ_SharedClass.GetNearlyGrid(moveFlag, GridSize, bnds, pt)
                If gridflag Then
                    dx = pt.X
                    dy = pt.Y
                End If

            End If
            Dim x, y As Integer
            x = imgWindow(moveImgNo).Left
            y = imgWindow(moveImgNo).Top
            ' Clamps so at least 36 pixels stay inside horizontally and the header row stays below
            ' the top; when the client is too small the lower bound wins.
            x = Math.Min(x + dx, Me.ClientSize.Width - 36)
            y = Math.Min(y + dy, Me.ClientSize.Height - 16)
            x = Math.Max(x, 0)
            y = Math.Max(y, 20)
            imgWindow(moveImgNo).Location = New Point(x, y)
            imgWindow(moveImgNo).Refresh()
            imgWindow(moveImgNo).SetImageWindow()
        End If
    End Sub

    ''' <summary>
    ''' A press on a pane's title starts moving the whole pane.
    ''' </summary>
    Private Sub TitleLabel_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' Finds the slot by reference in the title array; a label from no slot or an empty pane
        ' stops the drag from starting.
        moveImgNo = Array.IndexOf(lblTitle, sender)
        If moveImgNo < 0 OrElse imgWindow(moveImgNo) Is Nothing Then Exit Sub
        moveFlag = FZ_FormBase.FZ_FormBase.FormMove.All
        oldPoint = e.Location
        ImageWindowBringFront(moveImgNo)
    End Sub

    Private Sub TitleLabel_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

        If moveFlag Then
            ' Repaints the whole container once the drag ends, then puts the buttons back on top.
            Me.Refresh()
            moveFlag = 0
            ButtonBringToFront()

        End If
    End Sub
    ''' <summary>
    ''' Lets every created pane adjust itself, whether in range or not.
    ''' </summary>
    Private Sub AdjustImageWindow()
        Dim i As Integer
        For i = 0 To 31
            If imgWindow(i) Is Nothing Then Continue For
            imgWindow(i).AdjustImageWindow()
        Next
    End Sub
    Private Sub ImageWindowBringFront()
        Dim i As Integer
        For i = 0 To 31
            ImageWindowBringFront(i)
        Next
    End Sub
    Private Sub ImageWindowBringFront(ByVal imgno As Integer)
        ' A slot with no pane throws on the first call, and the error is swallowed, so that slot's
        ' header controls keep their order.
        Try
            imgWindow(imgno).BringToFront()
            lblTitle(imgno).BringToFront()
            lblSetting(imgno).BringToFront()
            picIcon(imgno).BringToFront()
            lblDelete(imgno).BringToFront()

        Catch

        End Try

    End Sub
    Private Sub ImageWindow_Move(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim imgno As Integer = CType(sender, ImageWindow).WindwoNo
        SetTitle(imgno)
    End Sub
    Private Sub ImageWindow_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim imgno As Integer = CType(sender, ImageWindow).WindwoNo
        SetTitle(imgno)
    End Sub
    Private Function GetUnitTitleString(ByVal _unitno As Integer) As String
        If Not Me.Visible Then
            Return ""
        End If
        If _unitno < 0 Then
            Return FollowFlowMessage
        End If
        Return _unitno & "." & GetUnitTitle(_unitno)
    End Function
    ''' <summary>
    ''' Repositions headers without changing their text.
    ''' </summary>
    Private Sub SetTitle()
        SetTitle(False)
    End Sub
    Private Sub SetTitle(ByVal updateTitle As Boolean)
        Dim i As Integer
        For i = 0 To 31
            SetTitle(i, updateTitle)
        Next
    End Sub
    Private Sub SetTitle(ByVal imgno As Integer)
        ' Flushes pending paints before moving the header, then invalidates the pane area with its
        ' children.
        Me.Update()
        SetTitle(imgno, False)
        Me.Invalidate(imgWindow(imgno).Bounds, True)
    End Sub
    Private Sub SetTitle(ByVal imgno As Integer, ByVal updateTitle As Boolean)
        ' Hidden or missing panes hide all four header controls for the slot.
        If imgWindow(imgno) Is Nothing OrElse imgWindow(imgno).visibleFlag <> 1 Then
            lblSetting(imgno).Visible = False
            lblTitle(imgno).Visible = False
            lblDelete(imgno).Visible = False
            picIcon(imgno).Visible = False
        Else
            lblSetting(imgno).Visible = True
            lblTitle(imgno).Visible = True
            ' Delete label in layout mode, update-mode icon otherwise; both share the top-right
            ' cell.
            lblDelete(imgno).Visible = btnSettingList.Visible
            picIcon(imgno).Visible = Not btnSettingList.Visible


            ' Header row sits just above the pane: at Left 100, Top 60, Width 320 the setting
            ' label is at (100,40), the title at (120,40) 300 wide, delete at (400,40).
            lblTitle(imgno).Location = New Point(imgWindow(imgno).Left + lblSetting(imgno).Width, imgWindow(imgno).Top - lblTitle(imgno).Height)
            lblTitle(imgno).Width = imgWindow(imgno).Width - lblSetting(imgno).Width

            lblSetting(imgno).Location = New Point(imgWindow(imgno).Left, imgWindow(imgno).Top - lblSetting(imgno).Height)

            lblDelete(imgno).Location = New Point(imgWindow(imgno).Left + imgWindow(imgno).Width - lblDelete(imgno).Width, imgWindow(imgno).Top - lblDelete(imgno).Height)

            picIcon(imgno).Location = lblDelete(imgno).Location

            ' Mode 0 hides the icon, 1 and 3 pick images 1 and 0; any other value leaves the icon
            ' as it was.
            Select Case imgWindow(imgno).updateImage
                Case 0
                    picIcon(imgno).Visible = False
                Case 1
                    picIcon(imgno).Image = ImageListImageMode.Images(1)
                    picIcon(imgno).BringToFront()

                Case 3
                    picIcon(imgno).Image = ImageListImageMode.Images(0)
                    picIcon(imgno).BringToFront()

            End Select
            If updateTitle Then
                ' Unit number 5 gives "5." plus its unit title; a negative unit number gives the
                ' follow-flow text; a hidden container gives an empty title.
                lblTitle(imgno).Text = GetUnitTitleString(imgWindow(imgno).UnitNo)
                If _layoutmode Then
                    lblTitle(imgno).Text &= "：" & imgno
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Grid and size settings are read from and written to system data on every access; defaults
    ''' are grid 8, no snap, fixed size, 4 by 3.
    ''' </summary>
    Public Property GridSize() As Integer
        Get
            Return FZ_SharedClass.GetSystemDataInt("PanDA", "ImgContWnd_GridSize", 8)

        End Get
        Set(ByVal value As Integer)
            SetSystemData("PanDA", "ImgContWnd_GridSize", value)
        End Set
    End Property
    Public Property SnapToGrid() As Boolean
        Get
            Return FZ_SharedClass.GetSystemDataBool("PanDA", "ImgContWnd_SnapToGrid", False)

        End Get
        Set(ByVal value As Boolean)
            SetSystemData("PanDA", "ImgContWnd_SnapToGrid", value)
        End Set
    End Property

    Public Property FixedSize() As Boolean
        Get
            Return FZ_SharedClass.GetSystemDataBool("PanDA", "ImgContWnd_FixedSize", True)

        End Get
        Set(ByVal value As Boolean)
            SetSystemData("PanDA", "ImgContWnd_FixedSize", value)
        End Set
    End Property
    Public Property HorizontalSize() As Integer
        Get
            Return FZ_SharedClass.GetSystemDataInt("PanDA", "ImgContWnd_FixedSizeH", 4)

        End Get
        Set(ByVal value As Integer)
            SetSystemData("PanDA", "ImgContWnd_FixedSizeH", value)
        End Set
    End Property
    Public ReadOnly Property HorizontalAspectRatio() As Integer
        Get
            ' Reduces the fixed sizes by FZ_SharedClass.GCD of both; with FixedSize off the ratio
            ' is always 4:3.
            If FixedSize Then

                Dim h As Integer = HorizontalSize
                Return h / FZ_SharedClass.GCD(h, VerticalSize)
            Else
                Return 4

            End If
        End Get
    End Property
    Public Property VerticalSize() As Integer
        Get
            Return FZ_SharedClass.GetSystemDataInt("PanDA", "ImgContWnd_FixedSizeV", 3)

        End Get
        Set(ByVal value As Integer)
            SetSystemData("PanDA", "ImgContWnd_FixedSizeV", value)
        End Set
    End Property
    Public ReadOnly Property VerticalAspectRatio() As Integer
        Get
            If FixedSize Then
                Dim v As Integer = VerticalSize

                Return v / FZ_SharedClass.GCD(HorizontalSize, v)
            Else
                Return 3

            End If
        End Get
    End Property
    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        MyBase.OnPaint(e)
        ' Grid lines are drawn only in layout mode with snapping on, one dotted line every
        ' GridSize pixels each way.
        If SnapToGrid Then
            If _layoutmode Then
                e.Graphics.Clear(Me.BackColor)

                Dim myPen As Pen
                myPen = New Pen(Color.DarkGray)
                myPen.DashStyle = Drawing2D.DashStyle.Dot

                Dim i As Integer
                For i = 0 To Me.ClientRectangle.Width Step GridSize
                    e.Graphics.DrawLine(myPen, i, 0, i, Me.ClientRectangle.Height)
                Next
                For i = 0 To Me.ClientRectangle.Height Step GridSize
                    e.Graphics.DrawLine(myPen, 0, i, Me.ClientRectangle.Width, i)
                Next
                myPen.Dispose()
            End If
        End If

    End Sub
    Protected Overrides Sub OnResize(ByVal eventargs As EventArgs)
        MyBase.OnResize(eventargs)
        ' Repaints the whole client so the grid matches the new size.
        Me.Invalidate()
    End Sub
    Private Sub btnLayoutSetting_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Using _imagewindowlayoutsetting As New ImageWindowLayoutSetting

            ' The dialog gets this container as owner so it can change its settings; the container
            ' repaints only on OK.
            _imagewindowlayoutsetting._owner = Me
            If MainWindow.FJ_ShowDialog(_imagewindowlayoutsetting) = Windows.Forms.DialogResult.OK Then
                Me.Invalidate()
            End If

        End Using

    End Sub
    Private Sub btnDefault_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If FZ_CustomControl.MessageDialog.Show(Me.GetText("LayoutSetDefaultMsg"), Me.GetText("ImageWindow"), MessageBoxButtons.YesNo) <> Windows.Forms.DialogResult.Yes Then
            Exit Sub
        End If
        ' Restores the default grid and 4:3 aspect, deletes every pane in the allowed range, then
        ' shows one movable pane aligned in the grid.
        SnapToGrid = False
        GridSize = 8

        FixedSize = True
        HorizontalSize = 4
        VerticalSize = 3

        Dim i As Integer
        For i = _windowNo_minPanDA To _windowNo_maxPanDA
            If imgWindow(i) Is Nothing Then
                Continue For
            End If
            imgWindow(i).DeleteWindow()
            SetTitle(i)
        Next
        AddImageWindow(True)
        AlignmentImageWindow()
        Me.Invalidate()
    End Sub
    Public Function IsInvisibleImageWindow() As Boolean
        Dim mag As Integer = 0
        Dim visibleFlag As Integer = 0
        Dim i As Integer
        Dim isInvisible As Boolean = True
        For i = _windowNo_min To _windowNo_max
            ' Reads state straight from FZ_PanDAForm; mag receives every unneeded value and only
            ' the last argument, visibleFlag, is checked.
            FZ_PanDAForm.FZ_PanDAForm.GetImageWindow(i, mag, mag, mag, mag, mag, mag, mag, mag, mag, mag, visibleFlag)
            If visibleFlag = 1 Then
                isInvisible = False
                Exit For
            End If
        Next
        Return isInvisible
    End Function
    Private Sub autoScrollTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles autoScrollTimer.Tick
        ' Stops itself when the target slot has no pane.
        If imgWindow(_autoScrollTargetWindowNo) Is Nothing Then
            autoScrollTimer.Stop()
            Exit Sub
        End If
        imgWindow(_autoScrollTargetWindowNo).AutoScrollProcess()
    End Sub
    Private Sub pnlWheelZoomEnable_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnlWheelZoomEnable.Click
        ' Wheel zoom cannot be toggled while the form is movable.
        If MoveEnabled Then Exit Sub
        WheelZoomEnabled = Not WheelZoomEnabled

    End Sub
    ''' <summary>
    ''' Retargets without restarting, so an already running timer keeps its phase.
    ''' </summary>
    Public Sub StartAutoScrollTimer(ByVal windowNo As Integer)
        _autoScrollTargetWindowNo = windowNo
        If autoScrollTimer.Enabled = False Then autoScrollTimer.Start()
    End Sub
    Public Sub StopAutoScrollTimer()
        autoScrollTimer.Stop()
        _autoScrollTargetWindowNo = -1
    End Sub

    Private Sub UpdTitleImageNo(ByVal bAddImageNo As Boolean)

        Dim i As Integer
        ' Rewrites titles of visible panes in the allowed range, adding the slot suffix when
        ' asked.
        For i = _windowNo_minPanDA To _windowNo_maxPanDA
            If imgWindow(i) Is Nothing OrElse imgWindow(i).visibleFlag <> 1 Then
                Continue For
            End If
            lblTitle(i).Text = GetUnitTitleString(imgWindow(i).UnitNo)
            If bAddImageNo Then
                lblTitle(i).Text &= "：" & i
            End If
        Next

    End Sub

    Public Overrides Sub OptionEventProc(ByVal eventNo As Integer, ByVal parameter As Integer)
        MyBase.OptionEventProc(eventNo, parameter)
        ' Acts only for event 513 with parameter 0: re-registers the handles of created panes in
        ' both ranges and refreshes them.
        If eventNo = 513 Then
            Select Case parameter
                Case 0
                Case Else
                    Return
            End Select

            Dim i As Integer
            For i = _windowNo_minPanDA To _windowNo_maxPanDA

                If i >= _windowNo_min AndAlso i <= _windowNo_max Then
                    If imgWindow(i) IsNot Nothing Then
                        FZ_PanDAForm.FZ_PanDAForm.SetImageWindow(i, imgWindow(i).Handle)
                        imgWindow(i).RefreshInformation()

                    End If
                End If

            Next
        End If

    End Sub


End Class
