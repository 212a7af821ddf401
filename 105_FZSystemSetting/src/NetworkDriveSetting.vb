' Edits eight network drive entries held under the "NetworkDrive" category as keys Drive0 to
' Drive7. On load, each stored value is split on "/" into name, folder, user and a fourth field,
' which the list row keeps in its Tag, and is shown as one row of listFolder. The edit button
' changes a row through NetworkDriveEditDlg and flags the change. On save, each row is joined back
' into the same four-field text. The reconnect button can save pending edits first and then writes
' "0" to the reconnect key.
Imports FZ_CustomControl
Imports FZ_FormBase.FZ_FormBase
Imports FZ_FormBase.FZ_FileBase
Imports FZ_PanDAForm.FZ_PanDAForm
Imports FZ_DiffCheck.FZ_DiffCheck
Imports FZ_fileface.FZ_FileIF
Imports FZ_FileAccess.FileAccessDll

Public Class NetworkDriveSetting
    Inherits FZ_SysSetFormBase

    Private Const Category As String = "NetworkDrive"
    ''' <summary>
    ''' Joins the four fields of an entry; a field that itself contains "/" yields more than four
    ''' parts, so the entry is replaced by its default on load.
    ''' </summary>
    Private Const Separator As Char = "/"c

    Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        ' 機能の追加や画面の再表示をするには必要
        mustRestart = False
        OpenTextData("LORLANIA-SystemSetting")
        _pageName = GetText("NetworkDriveSettingTitle")
    End Sub

    Private Sub Form_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        CloseTextData()
    End Sub

    ''' <summary>
    ''' システムデータの初期化（存在しない場合は設定ファイルを書き換える）
    ''' </summary>
    Protected Overrides Sub InitializeSetting()
        ' Registers the eight keys that DataLoad reads and DataSave writes by the same index.
        For i As Integer = 0 To 7
            AddSystemData(Category, "Drive" & i.ToString, "")
        Next
    End Sub


    ''' <summary>
    ''' Operate when Load Setting
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub LoadSetting()
        Try
            'ネットワークドライブ設定のロードメソッドをここに追加
            DataLoad()
            SetItemEnabledFromMultiLine()

            '画面再起動案内を表示する
            bRestartGuide = True

            ' The base load runs only after the list has been filled and its enabled state set.
            MyBase.LoadSetting()

        Catch ex As Exception
            ' 例外発生時の処理　排他制御を抜ける
            ' MemoryStreamを開くのに失敗しました。メモリーリソース不足の可能性があります。メモリーを空けて再起動してください
            SharedClass.ShowMsg(GetText("ErrorTitle"), GetText("ErrorMemory1") & vbCrLf & GetText("ErrorMemory2"), ConfirmForm.BUTTON_TYPE.OK, False)
        End Try
    End Sub


    Public Overrides Sub SaveSetting()
        'ネットワークドライブ設定のセーブメソッドをここに追加
        DataSave()
        MyBase.SaveSetting()
    End Sub

    '' ネットワークドライブ設定のイベントーハンドラをここに追加

    Private Sub NetworkDriveSetting_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Requires at least one row in listFolder; DataLoad adds one per slot.
        listFolder.Items(0).Selected = True
        listFolder.Focus()
        '表示の設定
        Me.Text = GetText("NetworkDriveSettingTitle")

        listFolder.Columns(0).Text = GetText("NetworkDriveSettingName")
        listFolder.Columns(1).Text = GetText("NetworkDriveSettingFolder")
        listFolder.Columns(2).Text = GetText("NetworkDriveSettingUser")
        btnEditFolder.Text = GetText("NetworkDriveSettingEdit")

        lblRestartGuide.Text = GetText("ApplyAfterReboot")
        btnUpdate.Text = GetText("MenuUpdate")
        btnReConnect.Text = GetText("NetworkDriveSettingReConnect")

    End Sub

    ''' <summary>
    ''' Edit button
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnEditFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditFolder.Click

        If listFolder.SelectedIndices.Count < 1 Then
            Exit Sub
        End If

        Dim _lstItem As ListViewItem
        _lstItem = listFolder.Items(listFolder.SelectedIndices(0))

        ' 編集対象チェック
        If _lstItem Is Nothing Then
            Exit Sub
        End If

        ' 編集ダイアログ起動
        Using Dlg As New NetworkDriveEditDlg()

            '持ってきたテキスト表示
            Dlg.ShareName = _lstItem.Text
            Dlg.ShareFolder = _lstItem.SubItems(1).Text
            Dlg.UserName = _lstItem.SubItems(2).Text
            ' Tag carries the fourth stored field; AddShareFolder always sets it to a string, so
            ' ToString has a value here.
            Dlg.Password = _lstItem.Tag.ToString

            '編集ダイログ起動
            If Dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
                '編集が終わったら選択項目に反映させる
                _lstItem.Text = Dlg.ShareName
                _lstItem.SubItems(1).Text = Dlg.ShareFolder
                _lstItem.SubItems(2).Text = Dlg.UserName
                _lstItem.Tag = Dlg.Password

                ' Marks the form as changed, so the edit is written by the next SaveSetting.
                SetChangeSetting()
            End If
        End Using

    End Sub

    ''' <summary>
    ''' Reconnectボタンをクリックしたときの処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnReConnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReConnect.Click
        If isChengeSetting Then
            ' Yes saves before reconnecting, No reconnects without writing the edits, and Cancel
            ' leaves without touching the reconnect key.
            Select Case MessageDialog.Show(GetText("Reflect"), GetText("Title"), MessageBoxButtons.YesNoCancel)
                Case DialogResult.Yes
                    SaveSetting()
                Case DialogResult.No
                    'NOP
                Case DialogResult.Cancel
                    Exit Sub
            End Select
        End If
        ' Reached for Yes, No, or when nothing was changed.
        SetSystemData(Category, "reconnect", "0")
    End Sub

#Region "ネットワークドライブ情報取得"


    Private Sub DataLoad()
        'ネットワークドライブの設定をロード全体の流れ
        '設定ファイルからデータを持ってくる
        'ListViewオブジェクトに追加する

        Dim driveData As String
        ' Supplies each slot's default drive letter by index: slot 0 gets "S" and slot 7 gets "Z".
        Dim customDefault As String = "STUVWXYZ"

        For i As Integer = 0 To 7
            Dim driveChar1 = customDefault(i).ToString

            ' For slot 2 this builds "U///", which splits into the four fields "U", "", "" and "".
            driveData = driveChar1 & Separator.ToString & Separator.ToString & Separator.ToString
            ' GetSystemDataString returns either a four-field stored value or this default, so
            ' every slot adds exactly one row.
            AddShareFolder(GetSystemDataString(Category, "Drive" & i.ToString, driveData))
        Next

    End Sub

    Private Sub DataSave()
        '設定ファイルにネットワークドライブの設定を書き込む
        Dim i As Integer
        Dim _lstItem As ListViewItem
        Dim Size As Integer
        ' Row i is written back to key "Drive" & i, matching the order in which DataLoad added
        ' them.
        For i = 0 To 7
            _lstItem = listFolder.Items(i)
            Size = SetSystemData(Category, "Drive" & i.ToString, GetSettingText(i))
        Next
    End Sub

    Private Function GetSettingText(ByVal index As Integer) As String
        ' 設定データの文字列を返す
        Dim ret As String
        ret = ""
        ' A row with an empty folder is saved as an empty string; on the next load that splits
        ' into one field, so the slot reverts to its default letter with blank fields.
        If Not listFolder.Items(index).SubItems(1).Text = "" Then
            ret = listFolder.Items(index).Text & Separator.ToString
            ret = ret & listFolder.Items(index).SubItems(1).Text & Separator.ToString
            ret = ret & listFolder.Items(index).SubItems(2).Text & Separator.ToString
            ret = ret & listFolder.Items(index).Tag.ToString
        End If
        Return ret
    End Function

    Private Function GetSystemDataString(ByVal Ident0 As String, ByVal Ident1 As String, ByVal def As String) As Object

        Dim ret As String
        ret = ""

        ' A nonzero result from GetSystemData is treated as a failed read.
        If Not GetSystemData(Ident0, Ident1, ret) = 0 Then
            Return def
        End If

        Dim driveSplit() As String = ret.Split(Separator)

        ' A stored value such as "S/folder/user" has three parts and falls back to the default.
        If Not driveSplit.Length = 4 Then
            Return def
        End If
        Return ret
    End Function

    Private Sub AddShareFolder(ByVal DriveData As String)
        '設定ファイルのデータから箱の作成
        Dim _lstItem As New ListViewItem()
        Dim driveSplit() As String = DriveData.Split(Separator)

        ' Callers pass only four-field text, so this exit does not trigger in the load path.
        If Not driveSplit.Length = 4 Then
            ' データが異常
            Exit Sub
        End If

        _lstItem.Text = driveSplit(0)
        _lstItem.SubItems.Add(driveSplit(1))
        _lstItem.SubItems.Add(driveSplit(2))
        _lstItem.Tag = driveSplit(3)
        listFolder.Items.Add(_lstItem)
    End Sub

#End Region

#Region "set ListViewItemEnabled"

    Private Sub SetItemEnabledFromMultiLine()
        '  複数ラインの場合操作に制限がある
        '  対象機能に対し下記の権限を持つ製番だった場合、情報取得はできるが更新はできない。
        '  プロセスカットオフ、オフセット、エッジホゾ、バリオフセット、ホゾ位置補正、
        '  ステーション補正、専用、条件設定、布加工BOX

        Dim OpeMode As FZ_FormBase.FZ_FormBase.OperatingMode = GetOperatingMode()
        Dim CoreRANo As Integer = GetCoreRANo()

        '権限のある製番で標準機以外は更新項目を使用できなくする
        If Not CoreRANo = 0 Then
            ' Controls are disabled only when CoreRANo is nonzero and the mode is goRobot;
            ' otherwise they keep their designer state.
            If OpeMode = FZ_FormBase.FZ_FormBase.OperatingMode.goRobot Then
                '更新項目を全てEnabled = Falseにする
                listFolder.Enabled = False
                btnEditFolder.Enabled = False
                btnReConnect.Enabled = False
            End If
        End If


    End Sub

#End Region

End Class
