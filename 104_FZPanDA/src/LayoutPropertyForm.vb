' Lets the user edit a layout's settings: its name, run flag, default output, required power level
' and an optional macro program. The caller sets the properties before showing the form. Load
' copies them into the controls. OK checks that a chosen macro file exists, writes the control
' values back and returns DialogResult.OK, while Cancel leaves the backing fields untouched. The
' macro combo is rebuilt from the .mcr files in the MacroProgram folder of the systems directory,
' both on load and after the macro manager closes.
Imports FZ_CustomControl
Imports System.IO
Imports FZ_FormBase.FZ_FormBase

Public Class LayoutPropertyForm

    Private _layoutName As String
    Private _run As Boolean
    ''' <summary>
    ''' Holds the index into cmbOutput, whose items are added in this order: 0 OFF, 1 ON, 2 no
    ''' control.
    ''' </summary>
    Private _outPut As Integer
    ''' <summary>
    ''' Holds the index into cmbPower: 0 none, 1 operator, 2 supervisor, 3 administrator.
    ''' </summary>
    Private _power As Integer
    Private _macroProgramName As String
    ''' <summary>
    ''' This must be assigned before btnMacroProgramManager is clicked, because its handler calls
    ''' into it.
    ''' </summary>
    Public _mainWindow As MainWindow

    Public Property LayoutName() As String
        Get
            Return _layoutName
        End Get
        Set(ByVal value As String)
            _layoutName = value
        End Set
    End Property

    Public Property Run() As Boolean
        Get
            Return _run
        End Get
        Set(ByVal value As Boolean)
            _run = value
        End Set
    End Property

    Public Property OutPut() As Integer
        Get
            Return _outPut
        End Get
        Set(ByVal value As Integer)
            _outPut = value
        End Set
    End Property

    Public Property Power() As Integer
        Get
            Return _power
        End Get
        Set(ByVal value As Integer)
            _power = value
        End Set
    End Property

    ''' <summary>Macroプログラム名称の設定及び取得</summary>
    Public Property MacroProgramName() As String
        Get
            Return _macroProgramName
        End Get
        Set(ByVal value As String)
            _macroProgramName = value
        End Set
    End Property

    '----ロードイベント
    Private Sub LayoutPropertyForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Me.OpenTextData("FZ-PanDA")
        cmbOutput.Items.Clear()
        cmbOutput.Items.Add(Me.GetText("MenuOFF"))
        cmbOutput.Items.Add(Me.GetText("MenuON"))
        cmbOutput.Items.Add(Me.GetText("MenuNoControl"))
        cmbPower.Items.Clear()
        cmbPower.Items.Add(Me.GetText("NonPower"))
        cmbPower.Items.Add(Me.GetText("OperatorPower"))
        cmbPower.Items.Add(Me.GetText("SupervisorPower"))
        cmbPower.Items.Add(Me.GetText("AdministratorPower"))

        Me.Text = Me.GetText("LayoutProperty")
        Me.lblLayoutName.Text = Me.GetText("LayoutName")
        Me.lblOutput.Text = Me.GetText("OutputDefault")
        Me.lblPower.Text = Me.GetText("NeedPower")
        Me.chkRun.Text = Me.GetText("OutputRun")
        Me.chkUseMacro.Text = Me.GetText("UseMacroProgram")

        Me.btnOK.Text = Me.GetText("MenuOK")
        Me.btnCansel.Text = Me.GetText("MenuCancel")

        ' Only the controls are hidden here, so the stored power index is still loaded and is
        ' saved unchanged on OK.
        If Security.UseLegacySetting = False Then
            Me.lblPower.Visible = False
            Me.cmbPower.Visible = False
        End If


        skbLayoutName.TextString = _layoutName
        chkRun.Checked = _run
        ' The combo items are added above, so these indexes must fall between -1 and the item
        ' count minus 1.
        cmbOutput.SelectedIndex = _outPut
        cmbPower.SelectedIndex = _power

        ' CreateMacroList selects item 0, so the lines after it override that with the saved name,
        ' or clear the selection when there is none.
        CreateMacroList(_macroProgramName)

        Dim bChecked As Boolean = Not String.IsNullOrEmpty(_macroProgramName)
        chkUseMacro.Checked = bChecked
        cmbMacroList.Text = _macroProgramName

        If bChecked = False Then
            cmbMacroList.SelectedItem = Nothing
            cmbMacroList.Enabled = False
        Else
            cmbMacroList.Enabled = True
        End If
    End Sub

    ' メニューのOKボタンを設定した場合の処理
    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' ファイル有無チェック
        If chkUseMacro.Checked = True Then
            ' The path is built from the combo text, so a name typed by hand is checked too.
            Dim fullPath As String = Path.Combine(GetFzPath(FzPathKind.SystemsDirectory), "MacroProgram\" + cmbMacroList.Text)

            ' A result of 0 keeps the dialog open and leaves every field unchanged.
            If IsExistFile(fullPath) = 0 Then
                MessageDialog.Show(Me.GetText("LayoutMacroProgramNone"), Me.GetText("ErrorTitle"), MessageBoxButtons.OK)
                Exit Sub
            End If
        End If

        _layoutName = skbLayoutName.TextString
        _run = chkRun.Checked
        _outPut = cmbOutput.SelectedIndex
        _power = cmbPower.SelectedIndex

        If chkUseMacro.Checked = True Then
            _macroProgramName = Me.cmbMacroList.Text
        Else
            ' With the box unchecked the stored name becomes empty, which Load reads as "no
            ' macro".
            _macroProgramName = ""
        End If

        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    ' メニューのキャンセルボタンを設定した場合の処理
    Private Sub btnCansel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCansel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>マクロプログラムリスト作成</summary>
    Friend Sub CreateMacroList(ByVal strSettingData As Object)
        Dim aryFileList() As String = Nothing
        ' Matches every .mcr file in the MacroProgram folder under the systems directory.
        Dim strPath As String = Path.Combine(GetFzPath(FzPathKind.SystemsDirectory), "MacroProgram\*.mcr")   '選択要求ファイル設定
        GetFileList(strPath, 1, aryFileList)                       'ファイルリスト取得
        cmbMacroList.Items.Clear()
        Dim strData As String
        For Each strData In aryFileList         'コンボボックスにデータ追加
            ' Each entry is shown as the text before its first backslash.
            Dim aryData() As String = Split(strData, "\")
            cmbMacroList.Items.Add(aryData(0))
        Next
        ' A saved name with no matching file is put at the top so the setting is still visible.
        ' For example, if "A.mcr" was deleted, the list becomes "A.mcr" followed by the files
        ' found.
        If Not String.IsNullOrEmpty(strSettingData) AndAlso cmbMacroList.Items.Contains(strSettingData) = False Then
            cmbMacroList.Items.Insert(0, strSettingData)
        End If
        If cmbMacroList.Items.Count = 0 Then Exit Sub
        ' When a saved name was inserted above, it is this first item.
        cmbMacroList.SelectedIndex = 0
    End Sub

    Private Sub chkUseMacro_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkUseMacro.CheckedChanged
        Dim bChecked As Boolean = Me.chkUseMacro.Checked
        If bChecked = False Then
            ' Clearing the selection keeps a stale name out of the control while it is disabled.
            Me.cmbMacroList.SelectedItem = Nothing
        End If
        Me.cmbMacroList.Enabled = bChecked
    End Sub

    Private Sub btnMacroProgramManager_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMacroProgramManager.Click
        ' The text is remembered here because rebuilding the list clears the items and reselects
        ' index 0.
        Dim strData As String = cmbMacroList.Text

        ' The manager can add or remove macro files, so the list is rebuilt once it returns.
        _mainWindow.MacroProgramManager_Open(False)

        CreateMacroList(strData)

        cmbMacroList.Text = strData
    End Sub
End Class
