''' <summary>
''' Edits one saved option, the image transfer width, stored in FZ-RemoteOperator.ini next to the
''' executable. On load the form builds the INI path and IniFile, then fills the numeric box. OK
''' writes the value back and closes; Cancel closes without saving.
''' </summary>
Public Class SettingForm

    Private CIniFile As IniFile

    Const INI_FILE_NAME As String = "FZ-RemoteOperator.ini"
    Private IniFileNamePath As String = ""


    Private Sub MainForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        IniFileNamePath = My.Application.Info.DirectoryPath.ToString & "\" & INI_FILE_NAME
        CIniFile = New IniFile(IniFileNamePath)

        '設定セーブデータのロード
        LoadSetting()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        '設定セーブデータの保存
        SaveSetting()

        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' 設定セーブデータの保存
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SaveSetting()
        ' Stored as "<width>x1", for example 640 becomes "640x1"; LoadSetting reads back only the
        ' part before the x.
        CIniFile.SetStrValue("FZ-RemoteClient", "dispImageTransferSize", numTransSizeX.Value.ToString & "x1")
    End Sub

    ''' <summary>
    ''' 設定セーブデータのロード
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub LoadSetting()
        Dim Val As String
        Dim freeNode As String()

        Val = CIniFile.GetValue("FZ-RemoteClient", "dispImageTransferSize")

        Try
            ' Splitting on either case of x turns "640x1" into 640. A missing or unparsable value,
            ' or one outside the control's allowed range, throws and falls back to 320.
            freeNode = Val.Split("xX".ToCharArray)
            numTransSizeX.Value = Integer.Parse(freeNode(0))
        Catch ex As Exception
            numTransSizeX.Value = 320
        End Try

    End Sub

End Class
