' Shows and edits this PC's date and time, plus the controller's date and time when remote
' operation is reported. The constructor opens the text data that GetText reads for every label,
' and FormClosed closes it. LoadSetting starts a one-second timer that keeps refreshing dtpTime.
' IsAutoUpdated lets dtpTime_ValueChanged tell these timer refreshes from user edits, so a user
' edit stops the timer. SaveSetting writes the calendar date and picker time to the system clock
' through VB's Today and TimeOfDay. The controller clock is read and written as a SystemTime
' through GetTime and SetTime.
Imports FZ_PanDAForm.FZ_PanDAForm
Imports FZ_FormBase.FZ_FormBase

Public Class DateTimeSettingForm
    Inherits FZ_SysSetFormBase

#Region "外部公開"
    ''' <summary>
    ''' Timer1_Tick sets this to True just before it assigns dtpTime.Value, and dtpTime_ValueChanged
    ''' clears it after each event.
    ''' </summary>
    Friend IsAutoUpdated As Boolean = False
#End Region

#Region "外部メソッド"
    ''' <summary>
    ''' P/Invoke declaration with an empty body; the call goes to shell32 and reports whether the
    ''' current user is an administrator.
    ''' </summary>
    <System.Runtime.InteropServices.DllImport("shell32.dll")> _
    Private Shared Function IsUserAnAdmin() As Boolean

    End Function
#End Region

#Region "コンストラクタ"
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Me.mustRestart = False

        ' Must run before any GetText call, including the title lookup on the next line;
        ' CloseTextData in FormClosed releases it.
        Me.OpenTextData("FZ-SystemSetting")
        Me._pageName = Me.GetText("DateTimeSettingTitle")
    End Sub

    Private Sub Form_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.CloseTextData()
    End Sub
#End Region

#Region "メニュー保存"
    ''' <summary>設定保存</summary>
    Public Overrides Sub SaveSetting()
        ' Assigning Today sets the system date and assigning TimeOfDay sets the system time. Any
        ' exception, such as one from lacking rights, is swallowed, so MyBase.SaveSetting still
        ' runs.
        Try
            'cldrDateの選択値を変換してDateに格納する場合の元になる日付
            Dim orgYear As Integer = cldrDate.SelectionStart.Year
            Dim orgMonth As Integer = cldrDate.SelectionStart.Month

            Today = New DateTime(orgYear, orgMonth, cldrDate.SelectionStart.Day)
            ' Only the time part is used, so a picker showing 14:07:09 sets the clock to hour 14,
            ' minute 7, second 9 on the date just set.
            TimeOfDay = New DateTime(Today.Year, Today.Month, Today.Day, _
                        dtpTime.Value.Hour, dtpTime.Value.Minute, dtpTime.Value.Second)
        Catch ex As Exception

        End Try
        MyBase.SaveSetting()
    End Sub
#End Region

#Region "メニュー読込"
    ''' <summary>設定読込</summary>
    Protected Overrides Sub LoadSetting()
        ' Math.Max raises the year to the calendar's MinDate year when the clock is earlier, while
        ' month and day are kept. If the result still cannot be built or assigned, both editors
        ' are disabled.
        Try
            'カレンダーに表示する日付
            Dim calendarDate As DateTime = New DateTime(Math.Max(Today.Year, cldrDate.MinDate.Year), _
                      Today.Month, Today.Day)
            'カレンダーの今日の日付設定
            cldrDate.TodayDate = calendarDate
        Catch ex As Exception
            cldrDate.Enabled = False
            dtpTime.Enabled = False
        End Try
        ' 1000 ms, so the shown time is refreshed once a second.
        Const TimerInterval As Integer = 1000
        Timer1.Interval = TimerInterval
        Timer1.Enabled = True

    End Sub
#End Region

#Region "フォームロード"
    Private Sub DateTimeSettingForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A nonzero result shows the controller group, placed 12 pixels below the calendar.
        If FZ_PanDAForm.FZ_PanDAForm.IsRemoteOperation() <> 0 Then
            grpControllerDateTime.Top = Me.cldrDate.Bottom + 12
            grpControllerDateTime.Visible = True

            'ラジオボタンセット
            rdoSetCurrent.Checked = True

            ' Called directly so the specified-date pickers are disabled even when setting Checked
            ' raised no CheckedChanged.
            Call SetDateTimeValueTypeChanged()

            Me.lblControllerDateTimeValue.Text = Me.GetControllerDateTime()
        Else
            grpControllerDateTime.Visible = False
        End If
        If Not IsUserAnAdmin() Then
            Me.cldrDate.Enabled = False
            Me.dtpTime.Enabled = False
        End If

        SetupMenuLabel()

        ' Runs last and only disables controls, so it cannot undo the admin check above.
        SetItemEnabledFromMultiLine()
    End Sub
#End Region

#Region "時間関連"
    Private Sub dtpTime_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpTime.ValueChanged
        ' A user edit stops the refresh so the chosen time is not overwritten before saving.
        If Not IsAutoUpdated Then 'ユーザ操作による時間変更のとき
            Timer1.Enabled = False
            Call SetChangeSetting()
        End If
        IsAutoUpdated = False
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        IsAutoUpdated = True
        ' The date part is a fixed placeholder, since only the time is shown and SaveSetting uses
        ' only hour, minute and second.
        dtpTime.Value = New DateTime(2000, 1, 1, Now.Hour, Now.Minute, Now.Second)
    End Sub

    Private Sub cldrDate_DateChanged( _
              ByVal sender As Object, _
        ByVal e As System.Windows.Forms.DateRangeEventArgs) _
    Handles cldrDate.DateChanged
        ' Marks a pending change but leaves the timer running.
        Call SetChangeSetting()
    End Sub
#End Region

#Region "Controller 日時設定"
    Private Sub SetDateTimeValueType_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoSetCurrent.CheckedChanged, rdoSetSpecified.CheckedChanged
        Call SetDateTimeValueTypeChanged()
    End Sub

    Private Function GetControllerDateTime() As String
        Dim controllerDateTime As DateTime
        Dim st As SystemTime

        '現在のControllerの日時を取得
        GetTime(TimeKind.ControllerTime, st)

        Try
            ' Invalid SystemTime fields make this throw, and controllerDateTime then keeps its
            ' default value, which is what gets formatted.
            controllerDateTime = New DateTime(st.Year, st.Month, st.Day, st.Hour, st.Minute, st.Second)
        Catch ex As Exception

        End Try

        Return controllerDateTime.ToString("G")
    End Function

    Private Sub SetDateTimeValueTypeChanged()
        ' The first checked radio button wins; if neither is checked, the pickers keep their
        ' state.
        Select Case True
            Case Me.rdoSetCurrent.Checked
                Me.dtpSpecifiedDate.Enabled = False
                Me.dtpSpecifiedTime.Enabled = False
            Case Me.rdoSetSpecified.Checked
                Me.dtpSpecifiedDate.Enabled = True
                Me.dtpSpecifiedTime.Enabled = True
        End Select
    End Sub

    Private Sub btnDateTimeSetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDateTimeSetting.Click
        ' The date comes from dtpSpecifiedDate and the time from dtpSpecifiedTime. If no radio
        ' button is checked, nothing is sent, but the label is still re-read from the controller.
        Dim st As New SystemTime
        Select Case True
            Case Me.rdoSetCurrent.Checked
                With Now
                    st.Year = .Year
                    st.Month = .Month
                    st.Day = .Day
                    st.Hour = .Hour
                    st.Minute = .Minute
                    st.Second = .Second
                End With
                SetTime(TimeKind.ControllerTime, st)
            Case Me.rdoSetSpecified.Checked
                With Me.dtpSpecifiedDate.Value
                    st.Year = .Year
                    st.Month = .Month
                    st.Day = .Day
                End With
                With Me.dtpSpecifiedTime.Value
                    st.Hour = .Hour
                    st.Minute = .Minute
                    st.Second = .Second
                End With
                SetTime(TimeKind.ControllerTime, st)
        End Select

        Me.lblControllerDateTimeValue.Text = Me.GetControllerDateTime()
    End Sub
#End Region

#Region "メニューラベルセット"
    Friend Sub SetupMenuLabel()
        ' ウィンドウタイトル
        Me.Text = GetText("DateTimeSettingTitle")
        ' 現在の日付：
        Me.lblDate.Text = GetText("CurrentDate")
        ' 現在の時刻：
        Me.lblTime.Text = GetText("CurrentTime")
        ' 設定
        Me.btnUpdate.Text = GetText("MenuUpdate")
        ' コントローラの日時設定
        Me.grpControllerDateTime.TitleText = GetText("ControllerDateTimeSetting")
        ' コントローラの日時：
        Me.lblControllerDateTime.Text = GetText("DateTimeOfTheController")
        ' 現在の日時を設定  
        Me.rdoSetCurrent.Text = GetText("SetCurrentDateTime")
        ' 指定の日時を設定 
        Me.rdoSetSpecified.Text = GetText("SetSpecifiedDateTime")
        ' 日付：
        Me.lblSpecifiedDate.Text = GetText("SpecifiedDate")
        ' 時刻：
        Me.lblSpecifiedTime.Text = GetText("SpecifiedTime")
        ' 日時を設定  
        Me.btnDateTimeSetting.Text = GetText("DateTimeSetting")
    End Sub
#End Region

    ''' <summary>
    ''' Locks PC date and time editing when the core number is nonzero and the mode is Maintenance;
    ''' it never re-enables them.
    ''' </summary>
    Private Sub SetItemEnabledFromMultiLine()
        Dim coreNo As Integer
        Dim om As OperatingMode = GetOperatingMode()
        coreNo = FZ_PanDAForm.FZ_PanDAForm.GetCoreRANo()

        If coreNo <> 0 Then
            If om = OperatingMode.Maintenance Then
                Me.cldrDate.Enabled = False
                Me.dtpTime.Enabled = False
            End If
        End If
    End Sub

End Class
