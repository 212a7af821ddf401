''' <summary>
''' Lets the user pick a display language from a list built from the "Language" text entry, and
''' saves the choice to system data. On load the form centres itself on the primary screen and fills
''' its labels and combo box through SetupMenuLabel. It also hides Cancel until a startup language
''' has been set once. OK compares the pick with the stored language, asks for confirmation, then
''' writes the language and the StartupLanguageSet flag and records the outcome in
''' FlagLanguageChange. The text data opened in the constructor is closed when the form closes.
''' </summary>
Public Class LanguageSettingForm
    Inherits FZ_PanDAForm.FZ_PanDAForm


    ''' <summary>
    ''' Stays 0 unless OK saves a language: 1 when the unchanged language is confirmed at first
    ''' startup, 2 when the language changes.
    ''' </summary>
    Private m_fgLanguageChange As Integer = 0

    Public Property FlagLanguageChange() As Integer
        Get
            Return m_fgLanguageChange
        End Get
        Set(ByVal Value As Integer)
            m_fgLanguageChange = Value
        End Set
    End Property

#Region "Form Create/Close"
    Public Sub New()

        ' この呼び出しは、Windows Form デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        OpenTextData("FZ-PanDA")
    End Sub

    Private Sub LanguageSettingForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim screen As Rectangle

        Try
            '---------------------------------------------------------------------
            '位置補正
            '---------------------------------------------------------------------
            screen = System.Windows.Forms.Screen.PrimaryScreen.Bounds
            ' Example: a 1920-wide screen and a 600-wide form give X = (1920 - 600) / 2 = 660.
            Me.Location = New System.Drawing.Point(CInt((screen.Width - Me.Width) / 2), CInt((screen.Height - Me.Height) / 2))
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle

            cmbLanguage.DropDownStyle = ComboBoxStyle.DropDownList

            '---------------------------------------------------------------------
            '表示文言の設定
            '---------------------------------------------------------------------
            SetupMenuLabel()

            ' A value of 0, which is also the default when the key is missing, means no language
            ' has been chosen yet. Cancel is hidden so the user must confirm with OK, which moves
            ' into Cancel's place.
            If GetSystemDataInt("PanDA", "StartupLanguageSet", 0) = 0 Then
                'キャンセルボタン非表示
                Me.btnCancel.Visible = False
                'OKボタンの表示位置移動
                Me.btnOK.Location = New System.Drawing.Point(280, 110)
            Else
                Me.btnCancel.Visible = True
                'OKボタンの表示位置移動
                Me.btnOK.Location = New System.Drawing.Point(180, 110)
            End If

        Catch ex As OutOfMemoryException
            ' Reports the memory error and closes the form; any failure while doing so is
            ' swallowed.
            Try
                '-------------------------------------------------------------------------------
                '   メモリ不足例外
                '-------------------------------------------------------------------------------
                Call FZ_CustomControl.SharedClass.ExceptionOutOfMemory(ex, True)
                Me.Close()
            Catch ex1 As Exception
                '-------------------------------------------------------------------------------
                '   例外処理失敗
                '-------------------------------------------------------------------------------
            End Try
        End Try

    End Sub

    Private Sub LanguageSettingForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Pairs with OpenTextData in the constructor.
        Call CloseTextData()
    End Sub
    Private Function ShowConfirmForm(ByVal title As String, ByVal msg As String) As System.Windows.Forms.DialogResult
        Dim confirmform As New FZ_PanDA.ConfirmForm(title, FZ_PanDA.ConfirmForm.BUTTON_TYPE.YES_NO, True)

        confirmform.Message = msg
        Dim result As DialogResult = MainWindow.FJ_ShowDialog(confirmform)
        ' Disposed here because a form shown as a dialog is not disposed when it closes.
        confirmform.Dispose()

        Return result

    End Function

#End Region

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        Dim languageset As String
        Dim languageoldset As String

        Dim languagechangetitle As String

        languageset = ""
        ' With nothing selected, OK does nothing and the form stays open.
        If cmbLanguage.SelectedIndex < 0 Then
            Exit Sub
        End If
        ' abbrevLanguage runs parallel to the combo items, so the selected index gives the
        ' language code.
        languageset = abbrevLanguage(cmbLanguage.SelectedIndex)

        languageoldset = ""
        GetSystemData("Configuration", "language", languageoldset)

        Dim startuplanguageset As Integer = GetSystemDataInt("PanDA", "StartupLanguageSet", 0)

        ' The codes are compared case-insensitively.
        If languageoldset.ToUpper = languageset.ToUpper Then

            '選択された言語が現在の設定と同じ場合
            If startuplanguageset = 0 Then

                Dim msg As String

                languagechangetitle = GetText("LanguageTitle")
                msg = GetText("LanguageConfirm3")
                If ShowConfirmForm(languagechangetitle, msg) <> Windows.Forms.DialogResult.Yes Then
                    Exit Sub
                End If

                SetSystemData("Configuration", "language", languageset)
                SetSystemData("PanDA", "StartupLanguageSet", CStr(1))

                m_fgLanguageChange = 1
            End If

        Else

            Dim msg As String

            languagechangetitle = GetText("LanguageTitle")
            msg = GetText("LanguageConfirm1") + ControlChars.CrLf + GetText("LanguageConfirm2")
            If ShowConfirmForm(languagechangetitle, msg) <> Windows.Forms.DialogResult.Yes Then
                Exit Sub
            End If

            SetSystemData("Configuration", "language", languageset)
            SetSystemData("PanDA", "StartupLanguageSet", CStr(1))

            m_fgLanguageChange = 2
        End If
        Me.DialogResult = Windows.Forms.DialogResult.OK

        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Friend Sub SetupMenuLabel()

        Me.Text = GetText("LanguageTitle")
        Me.lblExplain.Text = GetText("LanguageExplain")
        Me.lblLanguage.Text = GetText("LanguageLabel")
        Me.btnOK.Text = GetText("LanguageOK")
        Me.btnCancel.Text = GetText("LanguageCancel")
        Me.btnHelp.Text = GetText("LanguageHelp")

        Dim i As Integer

        Dim language As String
        Dim languageabbrev As String

        Dim languageset As String

        Dim sp As String()
        Dim sp2 As String()

        Dim j As Integer

        Me.cmbLanguage.Items.Clear()

        ' Shrinks the array to one empty element, so it exists even when no entry parses.
        ReDim Preserve abbrevLanguage(1 - 1)

        abbrevLanguage(0) = ""
        sp = GetText("Language").Split(";"c)

        For Each language In sp

            languageabbrev = ""
            ' The last space-separated token is the code, and the tokens before it, each followed
            ' by a space, form the shown name. For example, "English (US) en" shows as "English
            ' (US) " with code "en". Single-token entries are skipped without advancing i, which
            ' keeps the array aligned with the combo items.
            sp2 = language.Split(" "c)

            If sp2.Length >= 2 Then

                For j = 0 To sp2.Length - 2
                    languageabbrev = languageabbrev + sp2(j) + " "
                Next j

                Me.cmbLanguage.Items.Add(languageabbrev)

                ReDim Preserve abbrevLanguage(i)

                abbrevLanguage(i) = sp2(sp2.Length - 1)

                i = i + 1
            End If
        Next

        languageset = ""
        GetSystemData("Configuration", "language", languageset)

        ' Selects the row whose code matches the stored language, ignoring case. If nothing
        ' matches, no row is selected.
        For j = 0 To UBound(abbrevLanguage)

            If languageset.ToUpper.Equals(abbrevLanguage(j).ToUpper) Then
                Me.cmbLanguage.SelectedIndex = j
                Exit For
            End If

        Next j
    End Sub

    ''' <summary>
    ''' Holds language codes indexed in step with cmbLanguage.Items and is rebuilt on each call to
    ''' SetupMenuLabel.
    ''' </summary>
    Dim abbrevLanguage() As String

End Class
