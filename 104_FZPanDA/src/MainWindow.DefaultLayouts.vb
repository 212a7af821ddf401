' Writes default and fallback screen layouts into the "PanDA" system data, keyed by layout number.
' Each builder follows the same order. It resets the layout's window and client entries and sets
' the form's menu and title state. It then calls LoadWindowSetting, so pnlDisplay's client size
' and the border thickness can be measured on the form as it now stands. Finally it stores one
' "LayoutSetting{n}_{i}" entry per child window as a backslash-separated string: class name, x, y,
' width, height and a per-window setting tail. MakeDefaultFormSettings chooses among the three
' default builders. The error builders clear any existing entries and store a label and a tool
' window in their place.
Imports Ionic.Zip
Imports System.Runtime.InteropServices
Imports System.Windows.Forms
Imports FZ_CustomControlXP
Imports AppFrameLibXP

Partial Public Class MainWindow
    Inherits FZ_PanDAForm.FZ_PanDAForm

    ''' <summary>
    ''' Adjustment layout: menu bar shown, a 1024x768 window, and seven child windows in a left
    ''' column and a right column. The right column starts at x=746.
    ''' </summary>
    Public Sub MakeDefaultFormSetting_Adjust(ByVal layout As Integer)
        ' Window entry fields are x\y\width\height followed by a flag. This builder and the
        ' Coexistence builder store true; the Operation builder stores False.
        FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", "Layout" & layout & "_WindowSetting", "0\0\1024\768\true")
        FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", "Layout" & layout & "_ClientSetting", "")

        ' The form state is set before LoadWindowSetting, so the pnlDisplay size stored below
        ' reflects a visible menu bar and a title bar.
        Me.SetControlBox(False)
        Me.MainMenuStrip.Visible = True

        ' lock is serialized a few lines below, so it must be reset here first.
        lock = False
        Me.NoTitleBar = False

        ' Must run before the next line, which reads pnlDisplay.ClientSize after the bounds for
        ' this layout have been applied.
        Me.LoadWindowSetting(layout, LWS_Bounds)
        ' Client entry: origin 0\0, the pnlDisplay client width and height, then lock and
        ' _noTitleBar as text. Both were just cleared, so the stored text is normally
        ' "...\False\False".
        FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", "Layout" & layout & "_ClientSetting", "0\0\" & Me.pnlDisplay.ClientSize.Width & "\" & Me.pnlDisplay.ClientSize.Height & "\" & lock.ToString & "\" & _noTitleBar.ToString)

        Dim BorderWidth As Integer = 0
        Dim BorderHeight As Integer = 0
        ' The border sizes are the outer size minus the client area and are measured only for a
        ' top-level form; as an MDI child both stay 0. Example: Width 1040 with a client width of
        ' 1024 gives BorderWidth 16.
        If Me.IsChild = False Then
            BorderWidth = Me.Width - Me.ClientRectangle.Width
            BorderHeight = Me.Height - Me.ClientRectangle.Height
        End If

        ' These three numeric codes are the same in the Coexistence builder; the Operation builder
        ' writes 1, 1, 0 instead.
        FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", "Layout" & layout & "_runout", 0)
        FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", "Layout" & layout & "_output", 2)
        FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", "Layout" & layout & "_power", 0)
        FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", "Layout" & layout & "_Title", "")
        FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", "Layout" & layout & "_Program", "")

        '*********************************************************************************************************
        'コントロールのデフォルト設定を格納(Layout_Setting)
        FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", "LayoutSetting" & layout & "_0", "\FZ_PanDA.ToolWindow\440\0\306\80\" & ToolWindow.DefaultSetting)
        ' Together with ToolWindow at x=440 (width 306) and InformationWindow at x=132 (width
        ' 308), this fills the top 80-pixel band from 0 to 746.
        FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", "LayoutSetting" & layout & "_1", "\FZ_PanDA.JudgeWindow\0\0\132\80\" & FZ_PanDA_MDIBase.DefaultSetting)
        ' The height subtracts the chrome so that the bottom edge lands inside a 768-pixel window.
        ' Example: BorderHeight 39 and a 24-pixel menu give 688-39-24-4 = 621, starting at y=80.
        FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", "LayoutSetting" & layout & "_2", "\FZ_PanDA.ImageContainerWindow\0\80\746\" & (688 - BorderHeight - MenuStripMain.Height - 4) & "\" & FZ_PanDA_MDIBase.DefaultSetting)
        FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", "LayoutSetting" & layout & "_3", "\FZ_PanDA.InformationWindow\132\0\308\80\" & InformationWindow.DefaultSetting)
        ' The width fills the right column from x=746 to the client edge. Example: BorderWidth 16
        ' gives 1024-16-746-4 = 258. Entries 5 and 6 use the same width.
        FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", "LayoutSetting" & layout & "_4", "\FZ_PanDA.MeasureWindow\746\0\" & (1024 - BorderWidth - 746 - 4) & "\187\" & FZ_PanDA_MDIBase.DefaultSetting)
        FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", "LayoutSetting" & layout & "_5", "\FZ_PanDA.FlowWindow\746\187\" & (1024 - BorderWidth - 746 - 4) & "\327\" & FlowWindow.DefaultSetting)

        ' y=514 is 187+327, directly under FlowWindow. The height takes the rest of 768 after the
        ' chrome.
        FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", "LayoutSetting" & layout & "_6", "\FZ_PanDA.TextWindow\746\514\" & (1024 - BorderWidth - 746 - 4) & "\" & (254 - BorderHeight - MenuStripMain.Height - 4) & "\" & TextWindow.DefaultSetting)
    End Sub

    ''' <summary>
    ''' Error fallback: menus hidden, old child entries erased, and only a message label and a tool
    ''' window written.
    ''' </summary>
    Public Sub MakeErrorLayoutFormSetting(ByVal layout As Integer)
        'DefaultFormレイアウト失敗時に作成
        FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", "Layout" & layout & "_WindowSetting", "0\0\1024\768\true")
        ' The first ClientSetting write is an empty string. The real value is written after
        ' LoadWindowSetting, with lock and title state as literal False\False rather than read
        ' from fields.
        FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", "Layout" & layout & "_ClientSetting", "")
        FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", "Layout" & layout & "_Title", "")

        Me.SetControlBox(False)
        ' Both the main menu strip and MenuStripMain are hidden, so the menu bar takes no space in
        ' the pnlDisplay size measured below.
        Me.MainMenuStrip.Visible = False

        lock = False
        Me.NoTitleBar = False
        MenuStripMain.Visible = False

        Me.LoadWindowSetting(layout, LWS_Bounds)
        FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", "Layout" & layout & "_ClientSetting", "0\0\" & Me.pnlDisplay.ClientSize.Width & "\" & Me.pnlDisplay.ClientSize.Height & "\" & "False\False")

        Dim BorderWidth As Integer = 0
        Dim BorderHeight As Integer = 0
        If Me.IsChild = False Then
            BorderWidth = Me.Width - Me.ClientRectangle.Width
            BorderHeight = Me.Height - Me.ClientRectangle.Height
        End If

        '*********************************************************************************************************
        'コントロールクリア
        Dim buf As String = ""
        ' Blanks existing entries from index 0 upward and stops at the first empty one. Entries
        ' after a gap, or beyond index 99, are left as they are.
        For n As Integer = 0 To 99
            FZ_FormBase.FZ_FormBase.GetSystemData("PanDA", "LayoutSetting" & layout & "_" & n, buf)
            If String.IsNullOrEmpty(buf) Then Exit For
            FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", "LayoutSetting" & layout & "_" & n, "")
        Next

        'ラベルウィンドウを作成し設定(Layout_Setting)、メッセージ
        Dim txt As String = Me.GetText("LayoutAbnormalError")
        ' "&" binds more loosely than "/" and "-", so Me.Width / 2 - 300 is computed first. With
        ' Width 1024 this gives x=212, which centres the 600-wide label. The tool window written
        ' next uses the same x at y=420, just under the label, and holds two menu item names
        ' separated by tabs.
        FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", "LayoutSetting" & layout & "_0", "\FZ_PanDA.LabelWindow\" & Me.Width / 2 - 300 & "\" & "300" & "\" & (600) & "\" & "100" & "\" & "0018,000000000,192192192," & txt & "\ExData\True;True;#C0C0C0")
        'メニューウィンドウを設定(Layout_Setting)
        FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", "LayoutSetting" & layout & "_1", "\FZ_PanDA.ToolWindow\" & Me.Width / 2 - 300 & "\" & "420" & "\" & "600" & "\" & (71) & "\300$71$2" & vbTab & "LayoutChangeToolStripMenuItem" & vbTab & "BeginLayoutManagerToolStripMenuItem" & "\ExData\False;False;#FF00FF")
        ' ラベル記述は別処理ExData/ExDataなら文字列は取れない
    End Sub

    ''' <summary>
    ''' Same steps as MakeErrorLayoutFormSetting, with a different message key. The window flag is
    ''' false, and the label and tool window are placed at fixed coordinates rather than from
    ''' Me.Width.
    ''' </summary>
    Public Sub MakeErrorLayoutFormSetting_NoStartup(ByVal layout As Integer)
        'DefaultFormレイアウト失敗時に作成(Startupがない時)
        FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", "Layout" & layout & "_WindowSetting", "0\0\1024\768\false")
        FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", "Layout" & layout & "_ClientSetting", "")
        FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", "Layout" & layout & "_Title", "")

        Me.SetControlBox(False)
        Me.MainMenuStrip.Visible = False

        Me.lock = False
        Me.NoTitleBar = False

        Me.MenuStripMain.Visible = False

        Me.LoadWindowSetting(layout, LWS_Bounds)
        FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", "Layout" & layout & "_ClientSetting", "0\0\" & Me.pnlDisplay.ClientSize.Width & "\" & Me.pnlDisplay.ClientSize.Height & "\" & "False\False")

        Dim BorderWidth As Integer = 0
        Dim BorderHeight As Integer = 0
        If Me.IsChild = False Then
            BorderWidth = Me.Width - Me.ClientRectangle.Width
            BorderHeight = Me.Height - Me.ClientRectangle.Height
        End If

        '*********************************************************************************************************
        'コントロールクリア
        Dim buf As String = ""
        For n As Integer = 0 To 99
            FZ_FormBase.FZ_FormBase.GetSystemData("PanDA", "LayoutSetting" & layout & "_" & n, buf)
            If String.IsNullOrEmpty(buf) Then Exit For
            FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", "LayoutSetting" & layout & "_" & n, "")
        Next

        'ラベルウィンドウを作成し設定(Layout_Setting)、メッセージ
        Dim txt As String = Me.GetText("LayoutNoStartupError")
        ' Label at 245,259 sized 734x325. The tool window below at 530,618 is 447x56, so it starts
        ' under the label's lower edge (259+325 = 584).
        FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", "LayoutSetting" & layout & "_0", "\FZ_PanDA.LabelWindow\" & 245 & "\" & "259" & "\" & (734) & "\" & "325" & "\" & "0022,000000000,212208200," & txt & "\ExData\True;True;#D4D0C8")
        'メニューウィンドウを設定(Layout_Setting)
        FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", "LayoutSetting" & layout & "_1", "\FZ_PanDA.ToolWindow\" & 530 & "\" & "618" & "\" & "447" & "\" & (56) & "\223$56$2" & vbTab & "LayoutChangeToolStripMenuItem" & vbTab & "BeginLayoutManagerToolStripMenuItem" & "\ExData\False;False;#FF00FF")

    End Sub

    ''' <summary>
    ''' Conflict variant. Unlike the other two error builders, it writes the tool window as entry 0
    ''' and the label as entry 1. It also resets the layout type at the end.
    ''' </summary>
    Public Sub MakeErrorLayoutFormSetting_Conflict(ByVal layout As Integer)
        'DefaultFormレイアウト失敗時に作成(Conflictが発生した時)
        FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", "Layout" & layout & "_WindowSetting", "0\0\1024\768\false")
        FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", "Layout" & layout & "_ClientSetting", "")
        FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", "Layout" & layout & "_Title", "")

        Me.SetControlBox(False)
        Me.MainMenuStrip.Visible = False

        Me.lock = False
        Me.NoTitleBar = False

        MenuStripMain.Visible = False

        Me.LoadWindowSetting(layout, LWS_Bounds)
        FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", "Layout" & layout & "_ClientSetting", "0\0\" & Me.pnlDisplay.ClientSize.Width & "\" & Me.pnlDisplay.ClientSize.Height & "\" & "False\False")

        Dim BorderWidth As Integer = 0
        Dim BorderHeight As Integer = 0
        If Me.IsChild = False Then
            BorderWidth = Me.Width - Me.ClientRectangle.Width
            BorderHeight = Me.Height - Me.ClientRectangle.Height
        End If

        '*********************************************************************************************************
        'コントロールクリア
        Dim buf As String = ""
        For n As Integer = 0 To 99
            FZ_FormBase.FZ_FormBase.GetSystemData("PanDA", "LayoutSetting" & layout & "_" & n, buf)
            If String.IsNullOrEmpty(buf) Then Exit For
            FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", "LayoutSetting" & layout & "_" & n, "")
        Next

        'ラベルウィンドウを作成し設定(Layout_Setting)、メッセージ
        Dim txt As String = Me.GetText("LayoutConflictError")
        'メニューウィンドウを設定(Layout_Setting)
        FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", "LayoutSetting" & layout & "_0", "\FZ_PanDA.ToolWindow\" & 530 & "\" & "618" & "\" & "447" & "\" & (56) & "\223$56$2" & vbTab & "LayoutChangeToolStripMenuItem" & vbTab & "BeginLayoutManagerToolStripMenuItem" & "\ExData\False;False;#FF00FF")
        ' ラベル記述は別処理ExData
        FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", "LayoutSetting" & layout & "_1", "\FZ_PanDA.LabelWindow\" & 20 & "\" & "259" & "\" & (959) & "\" & "325" & "\" & "0022,000000000,212208200," & txt & "\ExData\True;True;#D4D0C8")
        ' The only error builder that stores a layout type. It stores 0, so later reads of this
        ' layout's type see that value instead of whatever was there before.
        FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", "Layout" & layout & "_Type", 0)
    End Sub

    ''' <summary>
    ''' Run layout: no menu bar and no SetControlBox call. Its heights subtract only BorderHeight,
    ''' not MenuStripMain.Height.
    ''' </summary>
    Public Sub MakeDefaultFormSetting_Operation(ByVal layout As Integer)
        FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", "Layout" & layout & "_WindowSetting", "0\0\1024\768\False")
        FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", "Layout" & layout & "_ClientSetting", "")

        Me.MainMenuStrip.Visible = False

        lock = False
        Me.NoTitleBar = False

        Me.LoadWindowSetting(layout, LWS_Bounds)
        ' Stores the same client entry as the Adjust builder, measured with the menu strip hidden.
        FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", "Layout" & layout & "_ClientSetting", "0\0\" & Me.pnlDisplay.ClientSize.Width & "\" & Me.pnlDisplay.ClientSize.Height & "\" & lock.ToString & "\" & _noTitleBar.ToString)

        Dim BorderWidth As Integer = 0
        Dim BorderHeight As Integer = 0
        If Me.IsChild = False Then
            BorderWidth = Me.Width - Me.ClientRectangle.Width
            BorderHeight = Me.Height - Me.ClientRectangle.Height
        End If

        ' runout and output are both 1 here, while the Adjust and Coexistence builders store 0 and
        ' 2.
        FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", "Layout" & layout & "_runout", 1)
        FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", "Layout" & layout & "_output", 1)
        FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", "Layout" & layout & "_power", 0)
        FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", "Layout" & layout & "_Title", "")
        FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", "Layout" & layout & "_Program", "")

        '*********************************************************************************************************
        'コントロールのデフォルト設定を格納(Layout_Setting)

        FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", "LayoutSetting" & layout & "_0", "\FZ_PanDA.JudgeWindow\0\0\132\80\" & FZ_PanDA_MDIBase.DefaultSetting)
        ' The 614 width makes InformationWindow span from 132 to 746, taking the place of
        ' ToolWindow in the top band.
        FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", "LayoutSetting" & layout & "_1", "\FZ_PanDA.InformationWindow\132\0\614\80\" & InformationWindow.DefaultSetting)
        ' 688 minus the chrome, starting at y=80, as in the Adjust builder but without the menu
        ' height.
        FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", "LayoutSetting" & layout & "_2", "\FZ_PanDA.ImageContainerWindow\0\80\746\" & (688 - BorderHeight - 4) & "\" & FZ_PanDA_MDIBase.DefaultSetting)
        FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", "LayoutSetting" & layout & "_3", "\FZ_PanDA.FlowWindow\746\0\" & (1024 - BorderWidth - 746 - 4) & "\362\" & FlowWindow.DefaultSetting)
        ' y=362 follows FlowWindow's height of 362. The height 256-BorderHeight-4 ends where the
        ' ToolWindow below begins, since 362+256 = 618.
        FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", "LayoutSetting" & layout & "_4", "\FZ_PanDA.TextWindow\746\362\" & (1024 - BorderWidth - 746 - 4) & "\" & (256 - BorderHeight - 4) & "\" & TextWindow.DefaultSetting)
        ' The bottom-right tool window is built inline with a single menu item name. Unlike the
        ' other entries, it has neither a DefaultSetting tail nor an ExData suffix.
        FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", "LayoutSetting" & layout & "_5", "\FZ_PanDA.ToolWindow\746\" & (618 - BorderHeight - 4) & "\" & (1024 - BorderWidth - 746 - 4) & "\" & (150) & "\256$30$1" & vbTab & "LayoutChangeToolStripMenuItem")
    End Sub

    ''' <summary>
    ''' Coexistence layout: menu bar shown, the image container taking the whole left column, and
    ''' three windows stacked on the right.
    ''' </summary>
    Public Sub MakeDefaultFormSetting_Coexistence(ByVal layout As Integer)
        FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", "Layout" & layout & "_WindowSetting", "0\0\1024\768\True")
        FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", "Layout" & layout & "_ClientSetting", "")

        Me.MainMenuStrip.Visible = True

        lock = False
        Me.NoTitleBar = False

        Me.LoadWindowSetting(layout, LWS_Bounds)
        FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", "Layout" & layout & "_ClientSetting", "0\0\" & Me.pnlDisplay.ClientSize.Width & "\" & Me.pnlDisplay.ClientSize.Height & "\" & lock.ToString & "\" & _noTitleBar.ToString)

        Dim BorderWidth As Integer = 0
        Dim BorderHeight As Integer = 0
        If Me.IsChild = False Then
            BorderWidth = Me.Width - Me.ClientRectangle.Width
            BorderHeight = Me.Height - Me.ClientRectangle.Height
        End If

        FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", "Layout" & layout & "_runout", 0)
        FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", "Layout" & layout & "_output", 2)
        FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", "Layout" & layout & "_power", 0)
        FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", "Layout" & layout & "_Title", "")
        FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", "Layout" & layout & "_Program", "")

        '*********************************************************************************************************
        'コントロールのデフォルト設定を格納(Layout_Setting)

        FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", "LayoutSetting" & layout & "_0", "\FZ_PanDA.JudgeWindow\" & 746 & "\0\" & (1024 - BorderWidth - 746 - 4) & "\80\" & FZ_PanDA_MDIBase.DefaultSetting)
        ' Starts at y=0, so the height is the full 768 minus the border, the menu and 4.
        FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", "LayoutSetting" & layout & "_1", "\FZ_PanDA.ImageContainerWindow\" & 0 & "\" & "0" & "\" & 746 & "\" & (768 - BorderHeight - Me.MenuStripMain.Height - 4) & "\" & FZ_PanDA_MDIBase.DefaultSetting)
        FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", "LayoutSetting" & layout & "_2", "\FZ_PanDA.ErrorWindow\" & 746 & "\" & "80" & "\" & (1024 - BorderWidth - 746 - 4) & "\" & "160" & "\" & FlowWindow.DefaultSetting)
        ' y=240 is the 80 of JudgeWindow plus the 160 of ErrorWindow. 528 is 768-240, reduced by
        ' the same chrome terms.
        FZ_FormBase.FZ_FormBase.SetSystemData("PanDA", "LayoutSetting" & layout & "_3", "\FZ_PanDA.FlowWindow\746\240\" & (1024 - BorderWidth - 746 - 4) & "\" & (528 - BorderHeight - MenuStripMain.Height - 4) & "\" & FlowWindow.DefaultSetting)
    End Sub

    ''' <summary>
    ''' SetFixedWindow(False) runs first, then the stored Layout_Type is read (Normal when absent)
    ''' and one builder is chosen. Normal and any unlisted type fall through to the layout number.
    ''' </summary>
    Public Sub MakeDefaultFormSettings(ByVal layout As Integer)
        'LayoutSetting(Layout_Setting)作成
        'Formに表示するコントロールを作成

        Me.SetFixedWindow(False)

        '起動時のレイアウトを作成
        Select Case (New LayoutSetting(layout)).GetLayoutDataInt("Layout_Type", LayoutType.Normal)
            ' The cases compare against FZ_SharedClass.LayoutType values, while the default passed
            ' to GetLayoutDataInt is LayoutType.Normal.
            Case FZ_SharedClass.LayoutType.Run
                MakeDefaultFormSetting_Operation(layout)
            Case FZ_SharedClass.LayoutType.Coexistence
                MakeDefaultFormSetting_Coexistence(layout)
            Case FZ_SharedClass.LayoutType.Adjustment
                MakeDefaultFormSetting_Adjust(layout)
            Case Else

                ' Fallback by number: layout 1 gets the Run layout, 8 gets Coexistence, and any
                ' other number gets Adjustment. Example: layout 3 with type Normal goes to
                ' MakeDefaultFormSetting_Adjust.
                If layout = 1 Then
                    MakeDefaultFormSetting_Operation(layout)
                ElseIf layout = 8 Then
                    MakeDefaultFormSetting_Coexistence(layout)
                Else
                    MakeDefaultFormSetting_Adjust(layout)
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Splits Name at ':' into a tag and a text tag and forwards both to the overload that takes
    ''' them separately. Example: "JudgeWindow:Main" gives "JudgeWindow" and "Main"; a name without
    ''' ':' gives an empty text tag. Any parts after the second are ignored.
    ''' </summary>
    Private Function AddForm(ByVal Name As String, ByVal x As Integer, ByVal y As Integer, ByVal width As Integer, ByVal height As Integer, ByVal settingdata As String) As FZ_PanDA_MDIBase
        'コントロールを所定の場所(x,y)にロード

        Dim ar() As String = Name.Split(":"c)
        Dim tag As String = ""
        Dim txttag As String = ""
        ' For a non-null Name, Split always returns at least one element, so this check only
        ' matters as a guard.
        If ar.Length > 0 Then tag = ar(0)
        If ar.Length > 1 Then txttag = ar(1)
        ' Both tags are strings here, so this call resolves to the overload that takes two
        ' strings, not to this one.
        Return AddForm(tag, txttag, x, y, width, height, settingdata)

    End Function

End Class
