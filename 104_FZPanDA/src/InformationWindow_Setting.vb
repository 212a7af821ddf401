' Provides a settings form for placing the information items (a time panel and five labels) on a
' scaled preview of the owner form, and stores their layout as one delimited string.
' LoadSettingData turns SettingData into font sizes, positions and visibility, and SaveSettingData
' writes them back; both address the items by index through InformationControl. Two list boxes
' show which items are visible, and moving an entry between them shows or hides its control. Mouse
' handlers drag the labels and also resize the time panel. The selected control, held in
' ControlSelect, gets its font size from the slider and is drawn with a blue border.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports FZ_CustomControl
Imports FZ_PanDAForm

Partial Public Class InformationWindow_Setting
    Inherits FZ_PanDA_MDIBase_Setting
    ''' <summary>レイアウト用</summary>
    Public Class LayoutPanel
        Inherits Panel
        ''' <summary>
        ''' Double buffering keeps the full-panel grid redraw from flickering while labels are
        ''' dragged over it.
        ''' </summary>
        Public Sub New()
            Me.DoubleBuffered = True
        End Sub
        ''' <summary>グリッドサイズ</summary>
        <Browsable(False)> _
        Public Property GridSize() As Integer
            Get
                ' Stored in system data under the PanDA/InfoWnd_GridSize keys rather than in a
                ' field, so every instance shares and persists one value; 8 is passed as the last
                ' argument.
                Return GetSystemDataInt("PanDA", "InfoWnd_GridSize", 8)
            End Get
            Set(ByVal value As Integer)
                FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", "InfoWnd_GridSize", CStr(value))
            End Set
        End Property


        ''' <summary>グリッドにスナップ</summary>
        <Browsable(False)> _
        Public Property SnapToGrid() As Boolean
            Get
                ' Read from the shared system data like GridSize, with False passed as the last
                ' argument.
                Return GetSystemDataBool("PanDA", "InfoWnd_SnapToGrid", False)
            End Get
            Set(ByVal value As Boolean)
                FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", "InfoWnd_SnapToGrid", CStr(value))
            End Set
        End Property
        ''' <summary>各コントロールの描画</summary>
        Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
            MyBase.OnPaint(e)
            If Me.DesignMode Then Exit Sub
            ' With snapping off, only the base painting is done. With it on, dotted white lines
            ' are drawn every GridSize pixels; e.g. GridSize 8 on a width of 100 gives vertical
            ' lines at 0, 8, …, 96, which is 13 lines.
            If SnapToGrid Then
                e.Graphics.Clear(Me.BackColor)

                Dim p As Pen = New Pen(Color.White)
                p.DashStyle = Drawing2D.DashStyle.Dot
                Dim x As Integer
                For x = 0 To Me.ClientRectangle.Width Step GridSize
                    e.Graphics.DrawLine(p, x, 0, x, Me.ClientRectangle.Height)
                Next
                Dim y As Integer
                For y = 0 To Me.ClientRectangle.Height Step GridSize
                    e.Graphics.DrawLine(p, 0, y, Me.ClientRectangle.Width, y)
                Next
                p.Dispose()
            End If
        End Sub
        Protected Overrides Sub OnResize(ByVal eventargs As System.EventArgs)
            MyBase.OnResize(eventargs)
            ' The grid covers the whole client area, so a resize repaints the whole panel instead
            ' of only the newly exposed part.
            Invalidate()
        End Sub
        
    End Class

    ''' <summary>
    ''' Edge flags each sit in a separate hexadecimal digit (1, 16, 256, 4096) and are added to
    ''' mmModeMove (65536); e.g. mmModeMoveLeftTop 65793 = 65536 + 256 + 1. GetHandle builds these
    ''' sums, and GetCursor and InformationLabel_MouseMove match them.
    ''' </summary>
    Private Enum MouseMode
        mmModeNone = 0
        mmModeLeft = 1
        mmModeRight = 16
        mmModeTop = 256
        mmModeBottom = 4096
        mmModeMove = 65536
        mmModeMoveLeft = 65537
        mmModeMoveLeftTop = 65793
        mmModeMoveLeftBottom = 69633
        mmModeMoveRight = 65552
        mmModeMoveRightTop = 65808
        mmModeMoveRightBottom = 69648
        mmModeMoveTop = 65792
        mmModeMoveBottom = 69632
    End Enum
    '■ファイルの出力
    Protected Overrides Function SaveSettingData() As Boolean
        ' Builds one entry per item in index order, joined by "#", with fields joined by ",": font
        ' size (or 0 if hidden), left, top, plus width and height for the time panel only. E.g. a
        ' visible time panel at font 12, (10,20), 300x40 gives "12,10,20,300,40", and a hidden
        ' label at (5,5) gives "0,5,5".
        Dim strWork As String = ""
        For i As Integer = 0 To c_MaxLabel - 1
            Dim strData As String
            strData = ""
            If Me.InformationControl(i).Visible = True Then
                strData &= Me.InformationControl(i).Font.Size.ToString
            Else
                strData &= "0"
            End If
            strData &= c_ParameterSeparator
            strData &= Me.InformationControl(i).Left.ToString
            strData &= c_ParameterSeparator
            strData &= Me.InformationControl(i).Top.ToString
            If Me.InformationControl(i).Equals(Me.PanelTimeWindow) Then
                strData &= c_ParameterSeparator
                strData &= Me.InformationControl(i).Width.ToString
                strData &= c_ParameterSeparator
                strData &= Me.InformationControl(i).Height.ToString
            End If
            strWork &= IIf(strWork = "", "", c_LabelSeparator) & strData

        Next
        SettingData = strWork

        Return True
    End Function
    '■ファイルの読み込み
    Protected Overrides Sub LoadSettingData()
        ' Everything is hidden first, so an empty SettingData leaves all items hidden, and items
        ' with no entry stay hidden.
        For i As Integer = 0 To c_MaxLabel - 1
            Me.InformationControl(i).Visible = False
        Next
        If SettingData = "" Then
            Exit Sub
        End If
        Dim alData() As String = SettingData.Split(c_LabelSeparator)

        ' Entry position equals InformationControl index. A parse failure, a short entry, or an
        ' index past 5 (where InformationControl returns Nothing) is swallowed for that entry
        ' only, and fields applied before the failure stay applied.
        For no As Integer = 0 To alData.Length - 1
            Try
                Dim data() As String = alData(no).Split(c_ParameterSeparator)
                ' A size below 1 is the hidden marker written by SaveSettingData. Position is
                ' still applied to hidden items, so they reappear where they were left.
                If Single.Parse(data(0)) < 1 Then
                    Me.InformationControl(no).Visible = False
                Else
                    Dim newFont As New Font(Me.InformationControl(no).Font.FontFamily, Single.Parse(data(0)), Me.InformationControl(no).Font.Style)
                    Me.InformationControl(no).Font = newFont
                    Me.InformationControl(no).Visible = True
                End If
                Me.InformationControl(no).Left = Integer.Parse(data(1))
                Me.InformationControl(no).Top = Integer.Parse(data(2))

                If Me.InformationControl(no).Equals(Me.PanelTimeWindow) Then
                    Me.InformationControl(no).Width = Integer.Parse(data(3))
                    Me.InformationControl(no).Height = Integer.Parse(data(4))
                End If
            Catch ex As Exception
            End Try
        Next
    End Sub

    ''' <summary>メッセージ設定</summary>
    Protected Overrides Sub SetMessageText()
        MyBase.SetMessageText()

        Me.grpVisible.TitleText = Me.GetText("OperationViewLabelVisible")
        Me.grpLayout.TitleText = Me.GetText("OperationViewLabelLayout")
        Me.grpSize.TitleText = Me.GetText("OperationViewLabelSize")

        Me.lblVisible.Text = Me.GetText("OperationViewVisible")
        Me.lblDisVisible.Text = Me.GetText("OperationViewDisVisible")

        ' The arrow captions are fixed rather than localized. btnAdd runs AddLayoutLabel and
        ' btnDelete runs DeleteLayoutLabel.
        Me.btnAdd.Text = ">>"
        Me.btnDelete.Text = "<<"
        Me.btnDefault.Text = Me.GetText("OperationViewDefault")
        Me.btnOK.Text = Me.GetText("MenuOK")
        Me.btnCancel.Text = Me.GetText("MenuCancel")

        Me.lblLayoutNo.Text = Me.GetText("OperationViewSampleLayoutNo")
        Me.PanelTimeWindow.Text = Me.GetText("OperationViewSampleTime")
        Me.labelSceneGroupTitle.Text = Me.GetText("OperationViewSampleGroup")
        Me.labelSceneTitle.Text = Me.GetText("OperationViewSampleScene")
        Me.lblLogError.Text = Me.GetText("OperationViewSampleError")
        Me.lblPLCError.Text = Me.GetText("OperationViewSampleErrorPLC")

        Me.grpAlignment.TitleText = Me.GetText("LayoutPosition")
        Me.chkSnapToGrid.Text = Me.GetText("LayoutSnapToGrid")
        Me.lblGridSize.Text = Me.GetText("LayoutGridSize")

    End Sub

    ''' <summary>ロード処理</summary>
    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        ' InitializeControl adds the paint and mouse handlers, so it must run only once per form
        ' instance or each event would be handled more than once.
        MyBase.OnLoad(e)

        'コントロールの初期化
        Me.InitializeControl()
        Me.LoadSettingData()
    End Sub

    ''' <summary>コントロール初期化</summary>
    Private Sub InitializeControl()
        'Widthなどを設定する
        'オペレーター画面の大きさが取れるので、その大きさから設定できるサイズを求める
        Dim dsSub As System.Drawing.Size
        ' Resizes the preview so it can hold the owner form's full size, limited by what fits on
        ' the screen. Fills the two lists from each control's current Visible state and Text, and
        ' wires the item event handlers.
        dsSub = (Me.OwnerForm.Size - Me.pnlInformation.Size)

        'オペレーター画面と、レイアウト窓、配置グループの幅の差を求める
        Dim w As Integer = Me.grpAlignment.Left + Me.grpAlignment.Width - (Me.grpLayout.Left + Me.grpLayout.Width)

        '大きな背景を設定する
        ' ディスプレイの領域を取得します。 
        Dim screenBounds As Rectangle = System.Windows.Forms.Screen.GetBounds(OwnerForm)

        ' ウィンドウ (フレームを含む) とクライアント領域のサイズを取得します。 
        Dim FormBorderWidth As Integer
        Dim TitlebarHeight As Integer
        FormBorderWidth = System.Windows.Forms.SystemInformation.FrameBorderSize.Width
        TitlebarHeight = System.Windows.Forms.SystemInformation.CaptionHeight + FormBorderWidth

        Dim WidthExpanded As Boolean = False
        Dim HeightExpanded As Boolean = False

        Dim ClientScreenSize As Size
        Dim MaxLayoutSize As Size
        Dim OperatorScreenSize As Size
        '最大に設定できるレイアウト窓の幅
        MaxLayoutSize.Width = screenBounds.Width - (grpLayout.Left * 2 + Me.pnlInformation.Left * 2 + FormBorderWidth * 2)
        'オペレータ画面の大きさ
        OperatorScreenSize = Me.ClientSize
        '最大に設定できるレイアウト窓の高さ
        MaxLayoutSize.Height = screenBounds.Height - (Me.grpLayout.Top + Me.pnlInformation.Top + 13 + (OperatorScreenSize.Height - grpLayout.Bottom) + (TitlebarHeight + FormBorderWidth))

        'クライアント領域の大きさを設定
        '最大
        ClientScreenSize.Width = Math.Min(Me.OwnerForm.Width, MaxLayoutSize.Width)
        ClientScreenSize.Height = Math.Min(Me.OwnerForm.Height, MaxLayoutSize.Height)
        '広げる / 縮める

        If Me.OwnerForm.Width > MaxLayoutSize.Width Then
            WidthExpanded = True
        End If
        ' When the owner is larger than fits, the Expanded flag makes the panel fill the enlarged
        ' group box instead of taking the owner's size.
        If Me.OwnerForm.Height > MaxLayoutSize.Height Then
            HeightExpanded = True
        End If

        ' Continuing the example, dsSub is 400x300. The layout group grows by that amount, the
        ' groups below it move down 300, and the form grows 300 in height and by 400 − w in width
        ' if that is positive, where w is how far grpAlignment already extends past grpLayout.
        dsSub = ClientScreenSize - Me.pnlInformation.Size()   'オペレーター画面とレイアウト窓の差
        grpLayout.Size += dsSub
        pnlInformation.Width = IIf(WidthExpanded = True, grpLayout.Width - pnlInformation.Left * 2, Me.OwnerForm.Width)
        pnlInformation.Height = IIf(HeightExpanded = True, grpLayout.Height - (pnlInformation.Top + 13), Me.OwnerForm.Height)
        grpSize.Location += New Point(0, dsSub.Height)
        grpAlignment.Location += New Point(0, dsSub.Height)
        Me.Size += New Drawing.Size(IIf(((dsSub.Width - w) > 0), dsSub.Width - w, 0), dsSub.Height)

        'コントロールの追加処理
        Me.lstVisible.Items.Clear()
        Me.lstVisible.DisplayMember = "Value"
        Me.lstVisible.ValueMember = "Key"

        Me.lstDisVisible.Items.Clear()
        Me.lstDisVisible.DisplayMember = "Value"
        Me.lstDisVisible.ValueMember = "Key"
        Dim i As Integer
        Dim dic As DictionaryEntry


        ' The list key is the InformationControl index as a string, and the value is the control's
        ' text. Later code parses Key back to find the control.
        For i = 0 To c_MaxLabel - 1
            dic = New DictionaryEntry(i.ToString, Me.InformationControl(i).Text)
            If Me.InformationControl(i).Visible = True Then
                Me.lstVisible.Items.Add(dic)
            Else
                Me.lstDisVisible.Items.Add(dic)
            End If
        Next
        For i = 0 To c_MaxLabel - 1
            AddHandler Me.InformationControl(i).Paint, AddressOf Me.InformationLabel_Paint
            AddHandler Me.InformationControl(i).MouseDown, AddressOf Me.InformationLabel_MouseDown
            AddHandler Me.InformationControl(i).MouseUp, AddressOf Me.InformationLabel_MouseUp
            AddHandler Me.InformationControl(i).MouseMove, AddressOf Me.InformationLabel_MouseMove
        Next

        ' The time panel's window handle, position 0,0 and whole-number font size go to
        ' SetTimeWindow. InformationLabel_Paint repeats this on each paint so font changes are
        ' picked up.
        FZ_PanDAForm.FZ_PanDAForm.SetTimeWindow(Me.PanelTimeWindow.Handle, 0, 0, CInt(Me.PanelTimeWindow.Font.Size))

        Me.lblSelName.Text = ""

        'スライダー（フォントサイズ）
        Me.sliderSize.Enabled = False
        Me.sliderSize.Minimum = 1
        Me.sliderSize.Maximum = 64
        Me.sliderSize.Value = 1
        lblSlider.Text = sliderSize.Value
        Me.chkSnapToGrid.Checked = Me.pnlInformation.SnapToGrid
        Me.numGridSize.Value = Me.pnlInformation.GridSize
        Me.numGridSize.Enabled = Me.pnlInformation.SnapToGrid
    End Sub
#Region "位置合わせイベント"
    ''' <summary>
    ''' The checkbox writes straight to the shared SnapToGrid value and repaints the panel, so the
    ''' grid shows or hides at once.
    ''' </summary>
    Private Sub chkSnapToGrid_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSnapToGrid.CheckedChanged
        Me.pnlInformation.SnapToGrid = Me.chkSnapToGrid.Checked
        Me.numGridSize.Enabled = Me.pnlInformation.SnapToGrid
        Me.pnlInformation.Invalidate()
    End Sub

    Private Sub numGridSize_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numGridSize.ValueChanged
        ' The grid size is written to system data on each change and the panel repaints at the new
        ' spacing.
        Me.pnlInformation.GridSize = Me.numGridSize.Value
        Me.pnlInformation.Invalidate()
    End Sub
#End Region


    ''' <summary>
    ''' c_MaxLabel equals the number of cases in InformationControl. The two separators define the
    ''' entry and field format used by SaveSettingData, LoadSettingData and AddLayoutLabel.
    ''' </summary>
    Private Const c_MaxLabel As Integer = 6
    Private Const c_LabelSeparator As String = "#"
    Private Const c_ParameterSeparator As String = ","
    ''' <summary>
    ''' The control being edited. The slider resizes its font, and InformationLabel_Paint draws it
    ''' in blue. Nothing means no selection.
    ''' </summary>
    Private ControlSelect As Control = Nothing


#Region "ラベル操作"
    ''' <summary>
    ''' Maps the fixed indices 0–5 to the preview controls. The setting string, the list keys and
    ''' DefaultSetting all rely on this order. Any other index returns Nothing.
    ''' </summary>
    Private ReadOnly Property InformationControl(ByVal Index As Integer) As Control
        Get
            Dim ctrl As Control = Nothing
            Select Case Index

                Case 0
                    ctrl = Me.PanelTimeWindow
                Case 1
                    ctrl = Me.lblLayoutNo
                Case 2
                    ctrl = Me.labelSceneGroupTitle
                Case 3
                    ctrl = Me.labelSceneTitle
                Case 4
                    ctrl = Me.lblLogError
                Case 5
                    ctrl = Me.lblPLCError
            End Select
            Return ctrl
        End Get
    End Property
#End Region

#Region "イベント"


    ''' <summary>
    ''' Selecting an entry, including the selection set in code by AddLayoutLabel, makes its control
    ''' the slider target and repaints borders. Errors are shown in a dialog.
    ''' </summary>
    Private Sub lstVisible_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstVisible.SelectedIndexChanged
        Try
            If IsNothing(Me.lstVisible.SelectedItem) Then Exit Sub
            Dim obj As DictionaryEntry = Me.lstVisible.SelectedItem
            ChangeSelectLabel(Me.InformationControl(Integer.Parse(obj.Key)))
            Me.pnlInformation.Refresh()


        Catch ex As Exception
            FZ_CustomControl.MessageDialog.Show(ex.Message)
        End Try
    End Sub

    Private Sub lstDisVisible_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstDisVisible.DoubleClick
        AddLayoutLabel()
    End Sub

    Private Sub lstVisible_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstVisible.DoubleClick
        DeleteLayoutLabel()
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        AddLayoutLabel()
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        DeleteLayoutLabel()
    End Sub

    ''' <summary>
    ''' Only a Yes answer resets the layout. The default string is loaded through the same
    ''' LoadSettingData path, then both lists are rebuilt from the resulting visibility.
    ''' </summary>
    Private Sub btnDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDefault.Click
        '■Defaultの取得
        If FZ_CustomControl.MessageDialog.Show(Me.GetText("LayoutSetDefaultMsg"), Me.Text, MessageBoxButtons.YesNo) <> Windows.Forms.DialogResult.Yes Then
            Exit Sub
        End If
        Me.SettingData = InformationWindow.DefaultSetting

        Me.LoadSettingData()

        '■コントロールの追加処理
        Me.lstVisible.Items.Clear()
        Me.lstDisVisible.Items.Clear()

        Dim i As Integer
        Dim dic As DictionaryEntry


        For i = 0 To c_MaxLabel - 1
            dic = New DictionaryEntry(i.ToString, Me.InformationControl(i).Text)
            If Me.InformationControl(i).Visible = True Then
                Me.lstVisible.Items.Add(dic)
            Else
                Me.lstDisVisible.Items.Add(dic)
            End If

        Next
        ' The lists were rebuilt with no selection, so the slider target is cleared to match.
        ChangeSelectLabel(Nothing)

        Me.Refresh()

    End Sub


    Private Sub sliderSize_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles sliderSize.Scroll
        If Not ControlSelect Is Nothing Then
            ' The slider's whole-number value becomes the font size. Style and family are kept.
            Dim newFont As Font = New Font(ControlSelect.Font.FontFamily, Single.Parse(Me.sliderSize.Value), ControlSelect.Font.Style)
            ControlSelect.Font = newFont
            ControlSelect.Refresh()
            lblSlider.Text = Me.sliderSize.Value
        End If
    End Sub
#End Region


#Region "Control操作"
    ''' <summary>
    ''' Shows the item chosen in the hidden list. Its font size is reset to the size in that item's
    ''' DefaultSetting entry, not the size it had before it was hidden.
    ''' </summary>
    Private Sub AddLayoutLabel()
        Try
            If IsNothing(Me.lstDisVisible.SelectedItem) Then
                Exit Sub
            End If
            Dim selectIndex As Integer = Me.lstDisVisible.SelectedIndex
            Dim obj As DictionaryEntry = Me.lstDisVisible.SelectedItem

            Dim strSetting As String
            Dim WorkSetting As String()
            Dim wResource As String()

            strSetting = InformationWindow.DefaultSetting

            WorkSetting = strSetting.Split(c_LabelSeparator)
            ' obj.Key is the item's index, so it picks the matching entry of the default string.
            ' Field 0 is the font size.
            wResource = WorkSetting(Integer.Parse(obj.Key)).Split(c_ParameterSeparator)

            Me.InformationControl(Integer.Parse(obj.Key)).Font = New Font(Me.InformationControl(Integer.Parse(obj.Key)).Font.FontFamily, Single.Parse(wResource(0)), Me.InformationControl(Integer.Parse(obj.Key)).Font.Style)
            Me.InformationControl(Integer.Parse(obj.Key)).Visible = True
            ' The item is added and selected in the visible list before it is removed from the
            ' hidden one, because the removal reads the hidden list's still-current SelectedItem.
            ' Setting SelectedItem raises lstVisible_SelectedIndexChanged, which selects the
            ' control.
            Me.lstVisible.Items.Add(Me.lstDisVisible.SelectedItem)
            Me.lstVisible.SelectedItem = Me.lstDisVisible.SelectedItem
            Me.lstDisVisible.Items.Remove(Me.lstDisVisible.SelectedItem)
            If Me.lstDisVisible.Items.Count > 0 Then
                ' Keeps selection at the same position. E.g. removing the last of three entries at
                ' index 2 selects the new last entry at index 1.
                Me.lstDisVisible.SelectedIndex = Math.Min(selectIndex, Me.lstDisVisible.Items.Count - 1)
            End If
        Catch ex As Exception
            FZ_CustomControl.MessageDialog.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Moves the selected visible entry to the hidden list and hides its control. The key is
    ''' captured before removal changes SelectedItem.
    ''' </summary>
    Private Sub DeleteLayoutLabel()
        Try
            If IsNothing(Me.lstVisible.SelectedItem) Then
                Exit Sub
            End If

            Dim selectIndex As Integer = Me.lstVisible.SelectedIndex
            Dim obj As DictionaryEntry = Me.lstVisible.SelectedItem

            Me.lstDisVisible.Items.Add(Me.lstVisible.SelectedItem)
            Me.lstDisVisible.SelectedItem = Me.lstVisible.SelectedItem

            Me.lstVisible.Items.Remove(Me.lstVisible.SelectedItem)
            Me.InformationControl(Integer.Parse(obj.Key)).Visible = False

            If Me.lstVisible.Items.Count > 0 Then
                Me.lstVisible.SelectedIndex = Math.Min(selectIndex, Me.lstVisible.Items.Count - 1)
            Else
                ' With no visible entries left, nothing can raise SelectedIndexChanged, so the
                ' selection is cleared here.
                ChangeSelectLabel(Nothing)
            End If
        Catch ex As Exception
            FZ_CustomControl.MessageDialog.Show(ex.Message)
        End Try

    End Sub

    '■選択されたラベルをへんこう

    Private Sub ChangeSelectLabel(ByVal ctrlTarget As Control)

        ' Keeps the slider, its number label and the name label in step with ControlSelect. A
        ' non-Nothing target's font size is converted to the slider's integer Value.
        Me.ControlSelect = ctrlTarget
        If Not Me.ControlSelect Is Nothing Then
            Me.lblSelName.Text = ControlSelect.Text
            Me.sliderSize.Enabled = True
            Me.sliderSize.Value = ControlSelect.Font.Size
            lblSlider.Text = sliderSize.Value
        Else
            Me.lblSelName.Text = ""
            Me.sliderSize.Enabled = False
            Me.sliderSize.Value = 1
            lblSlider.Text = sliderSize.Value
        End If
    End Sub

    ''' <summary>
    ''' Draws a 3-pixel border on each item, blue for ControlSelect and red otherwise. The rectangle
    ''' is one pixel short so its right and bottom edges stay inside the control.
    ''' </summary>
    Private Sub InformationLabel_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim ctrl As Control = sender
        Dim lineColor As Color = IIf(ctrl.Equals(Me.ControlSelect), Drawing.Color.Blue, Drawing.Color.Red)

        ' The time panel re-sends its handle and current font size and calls RefreshTimeWindowEx
        ' on every paint, so a slider change shows up on the next repaint.
        If ctrl.Equals(Me.PanelTimeWindow) Then
            '時間
            FZ_PanDAForm.FZ_PanDAForm.SetTimeWindow(Me.PanelTimeWindow.Handle, 0, 0, Me.PanelTimeWindow.Font.Size)
            InformationWindow.RefreshTimeWindowEx()
        End If

        Using p As New Pen(lineColor, 3)
            e.Graphics.DrawRectangles(p, New Rectangle() {New Rectangle(0, 0, ctrl.Width - 1, ctrl.Height - 1)})
        End Using

    End Sub

    ''' <summary>
    ''' Holds the MouseMode sum chosen at the press. It is 0 (mmModeNone) when no drag is in
    ''' progress.
    ''' </summary>
    Private moveFlag As Integer = 0
    ''' <summary>
    ''' The press point, in coordinates of the control under the cursor. Moves are measured from it.
    ''' </summary>
    Private oldPoint As Point
    ''' <summary>
    ''' A press selects the label for the size slider and starts moving it (or sizing the time
    ''' window at its edges); the release ends it.
    ''' </summary>
    Private Sub InformationLabel_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim ctl As Control = sender
        ChangeSelectLabel(ctl)
        moveFlag = GetHandle(ctl, e.X, e.Y)
        oldPoint = e.Location
        Me.pnlInformation.Refresh()
    End Sub

    Private Sub InformationLabel_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' Ending the drag here makes later MouseMove events only update the cursor.
        moveFlag = MouseMode.mmModeNone
    End Sub

    ''' <summary>
    ''' Applies the cursor movement since the press to the control's bounds according to moveFlag.
    ''' Mouse coordinates are relative to the control, which may itself move.
    ''' </summary>
    Private Sub InformationLabel_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Dim ctl As Control = sender

        Cursor.Current = GetCursor(ctl, e.X, e.Y)

        If moveFlag = MouseMode.mmModeNone Then Exit Sub
        Dim n_x As Integer = e.X - oldPoint.X
        Dim n_y As Integer = e.Y - oldPoint.Y
        ' With snapping on, the delta is passed with moveFlag, the grid size and the current
        ' bounds to GetNearlyGrid, and is replaced only when that returns True.
        If Me.pnlInformation.SnapToGrid Then
            Dim p As Point = New Point(n_x, n_y)
            If GetNearlyGrid(moveFlag, Me.pnlInformation.GridSize, ctl.Bounds, p) Then
                n_x = p.X
                n_y = p.Y
            End If
        End If
        Dim l As Integer = ctl.Left
        Dim t As Integer = ctl.Top
        Dim w As Integer = ctl.Width
        Dim h As Integer = ctl.Height

        ' When the left or top edge moves, the control moves under the cursor, so its relative
        ' coordinates already absorb the change and oldPoint stays. When only the right or bottom
        ' edge moves, the origin is fixed, so oldPoint is advanced on that axis to avoid applying
        ' the same delta twice.
        Select Case moveFlag
            Case MouseMode.mmModeMove           '移動
                l += n_x
                t += n_y
            Case MouseMode.mmModeMoveLeftTop    '左上
                t += n_y
                l += n_x
                w -= n_x
                h -= n_y
            Case MouseMode.mmModeMoveTop        '上
                t += n_y
                h -= n_y
            Case MouseMode.mmModeMoveRightTop   '右上
                w += n_x
                t += n_y
                h -= n_y
                If n_x <> 0 Then oldPoint.X = e.X
            Case MouseMode.mmModeMoveLeft       '左
                l += n_x
                w -= n_x
            Case MouseMode.mmModeMoveLeftBottom     '左下
                l += n_x
                w -= n_x
                h += n_y
                If n_y <> 0 Then oldPoint.Y = e.Y
            Case MouseMode.mmModeMoveRight      '右
                w += n_x
                If n_x <> 0 Then oldPoint.X = e.X
                If n_y <> 0 Then oldPoint.Y = e.Y
            Case MouseMode.mmModeMoveBottom     '下
                h += n_y
                If n_x <> 0 Then oldPoint.X = e.X
                If n_y <> 0 Then oldPoint.Y = e.Y
            Case MouseMode.mmModeMoveRightBottom    '右下
                w += n_x
                h += n_y
                If n_x <> 0 Then oldPoint.X = e.X
                If n_y <> 0 Then oldPoint.Y = e.Y
        End Select

        ' Left and top are kept between 0 and the panel size minus 16, so part of the control
        ' stays inside the panel. Width and height are kept at 16 or more.
        l = Math.Min(l, Me.pnlInformation.Width - 16)
        t = Math.Min(t, Me.pnlInformation.Height - 16)

        l = Math.Max(l, 0)
        t = Math.Max(t, 0)
        w = Math.Max(w, 16)
        h = Math.Max(h, 16)

        ctl.Bounds = New Rectangle(l, t, w, h)


        ctl.Refresh()
    End Sub

    ''' <summary>
    ''' Every control starts as mmModeMove. Only the time panel adds edge flags within 10 pixels of
    ''' a side. E.g. a press at (195,50) on a 200x100 panel gives 65536 + 16 = mmModeMoveRight, and
    ''' (5,5) gives mmModeMoveLeftTop.
    ''' </summary>
    Private Function GetHandle(ByVal ctrl As Control, ByVal x As Integer, ByVal y As Integer) As Integer
        Dim ret As Integer

        ret = MouseMode.mmModeMove
        If ctrl.Equals(Me.PanelTimeWindow) Then
            If x < 10 Then
                ret += MouseMode.mmModeLeft
            End If
            If x > ctrl.Width - 10 Then
                ret += MouseMode.mmModeRight
            End If
            If y < 10 Then
                ret += MouseMode.mmModeTop
            End If
            If y > ctrl.Height - 10 Then
                ret += MouseMode.mmModeBottom
            End If
        End If
        Return ret
    End Function

    ''' <summary>
    ''' Uses the same GetHandle result as MouseDown, so the cursor shown before a press matches the
    ''' drag it would start. Sums with no case get the default cursor.
    ''' </summary>
    Private Function GetCursor(ByVal ctrl As Control, ByVal x As Integer, ByVal y As Integer) As Cursor
        Dim ret As Integer = GetHandle(ctrl, x, y)
        Select Case ret
            Case MouseMode.mmModeMove
                Return Cursors.Hand
            Case MouseMode.mmModeMoveLeftTop
                Return Cursors.SizeNWSE
            Case MouseMode.mmModeMoveTop
                Return Cursors.SizeNS
            Case MouseMode.mmModeMoveRightTop
                Return Cursors.SizeNESW
            Case MouseMode.mmModeMoveLeft
                Return Cursors.SizeWE
            Case MouseMode.mmModeMoveRight
                Return Cursors.SizeWE
            Case MouseMode.mmModeMoveLeftBottom
                Return Cursors.SizeNESW
            Case MouseMode.mmModeMoveBottom
                Return Cursors.SizeNS
            Case MouseMode.mmModeMoveRightBottom
                Return Cursors.SizeNWSE
        End Select
        Return Cursors.Default
    End Function



#End Region


    Private Sub InformationWindow_Setting_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Closes the text data that the constructor opened with OpenTextData.
        Me.CloseTextData()
    End Sub

    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Me.OpenTextData("FZ-PanDA")

    End Sub
End Class
