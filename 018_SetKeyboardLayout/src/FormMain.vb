Imports System.Runtime.InteropServices

Public Class FormMain


#Region "定数定義"

    Private Const APP_IDENT As String = "SetKeyboardLayout"

#End Region

#Region "DLL関数宣言"
    Public Declare Unicode Function SetKeyboardLayout Lib "SetKeyboardLayout.dll" (ByVal localeId As String) As Integer
    Public Declare Unicode Function GetLocaleIdList Lib "SetKeyboardLayout.dll" (ByVal localeIdList As String, ByVal maxLength As Integer, ByRef localeIdCount As Integer) As Integer

#End Region


    ''' <summary>
    ''' Model codes returned by GetControllerType; PC means no controller was recognised.
    ''' </summary>
    <Flags()> _
    Public Enum ControllerModel
        PC = &H8000
        FH = &H1
        FH_Lite = &H2
        FH2 = &H3
        FZ = 256
        FZ_CE = 512
        FZ_NEW = 1024
    End Enum

    Public Sub New()
        MyBase.New()

        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

    End Sub

#Region "メイン処理"
    Public Shared Function Main(ByVal CmdArgs() As String) As Integer

        ' リモート操作中の場合は実行しない
        If FZ_PanDAForm.FZ_PanDAForm.IsRemoteOperation() = 1 Then

            ' The text resource handle is opened only to build this message and is closed straight
            ' after showing it.
            Dim TextID As IntPtr
            TextID = FZ_FormBase.FZ_FormBase.OpenTextData(APP_IDENT, 0)
            FZ_CustomControl.MessageDialog.Show(FZ_FormBase.FZ_FormBase.GetText(TextID, "ErrorRemote"), FZ_FormBase.FZ_FormBase.GetText(TextID, "Title"))
            FZ_FormBase.FZ_FormBase.CloseTextData(TextID)

            Return 0
        End If

        'コントローラ以外の場合は実行しない
        If FormMain.GetControllerType() = ControllerModel.PC Then
            Dim TextID As IntPtr
            TextID = FZ_FormBase.FZ_FormBase.OpenTextData(APP_IDENT, 0)
            FZ_CustomControl.MessageDialog.Show(FZ_FormBase.FZ_FormBase.GetText(TextID, "ErrorNotSupportController"), FZ_FormBase.FZ_FormBase.GetText(TextID, "Title"))
            FZ_FormBase.FZ_FormBase.CloseTextData(TextID)

            Return 0
        End If

        ' Main returns 0 on every path, including both refusal paths.
        Using MainDialog As New FormMain()
            System.Windows.Forms.Application.Run(MainDialog)
            Return 0
        End Using

    End Function
#End Region

#Region "内部処理"

    Private Sub FormMain_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load


        'フォームの枠を固定
        Me.FormBorderStyle = FormBorderStyle.FixedSingle

        'フォームのコントロールを使用不可
        Me.ControlBox = False

        'メニュー、ラベルのテキスト書き換え
        SetupMenuLabel()

        'キーボードレイアウトリスト
        cmbKeyboardLayout.DropDownStyle = ComboBoxStyle.DropDownList
        LoadKeyboardLayoutList()

    End Sub

    'OKボタン
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' SelectedValue is the ID column bound in LoadKeyboardLayoutList, so an empty list or no
        ' selection gives an empty value and the form stays open.
        If SetKeyboardLayoutProc(CStr(cmbKeyboardLayout.SelectedValue)) = 0 Then
            Me.Close()
        End If
    End Sub

    'Cancelボタン
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ''メニューのテキストを作成する
    Friend Sub SetupMenuLabel()

        Dim strText As String

        ' The text data must be opened before any GetText call below.
        Me.OpenTextData(APP_IDENT)

        'メニュー名変更
        Me.Text = Me.GetText("Title")

        lblKeyboardLayout.Text = Me.GetText("KeyboardLayout")

        Dim index As Integer
        strText = ""

        ' NoticeMsg0 to NoticeMsg5 are joined, each followed by a line break, into one multi-line
        ' notice.
        For index = 0 To 5
            strText &= Me.GetText("NoticeMsg" & index.ToString()) & vbNewLine
        Next
        LabelNotice.Text = strText

        'OKボタン
        btnOK.Text = Me.GetText("MenuOK")

        'Cancelボタン
        btnCancel.Text = Me.GetText("MenuCancel")

    End Sub
    Private Function SetKeyboardLayoutProc(ByVal ID As String) As Integer
        ' In Visual Basic, comparing a string to Nothing with = treats Nothing as an empty string,
        ' so null and empty IDs are both rejected here.
        If ID = Nothing OrElse ID = "" Then
            Return -1
        End If
        Try
            Dim Err As Integer
            Err = SetKeyboardLayout(ID)
            If Err = 0 Then
                Return 0
            End If

        Catch ex As Exception
        End Try
        Return -1

    End Function

    Private Shared Function GetControllerType() As ControllerModel
        Dim modelInfo As Integer
        modelInfo = FZ_FormBase.FZ_FormBase.GetSystemInfo(FZ_FormBase.FZ_FormBase.SystemInfoKind.ModelType)
        ' For example, code 257 gives FH_Lite. Code 10 with system version &H50000 gives FZ, or
        ' FZ_CE when the platform is Windows CE. Code 10 with version &H60000 or higher gives
        ' FZ_NEW.
        If modelInfo >= 0 Then
            If modelInfo < 256 Then
                'FZ
                Dim versionInfo As Integer
                versionInfo = FZ_FormBase.FZ_FormBase.GetSystemInfo(FZ_FormBase.FZ_FormBase.SystemInfoKind.SystemVersion)
                If versionInfo < &H60000 Then
                    If Environment.OSVersion.Platform = PlatformID.WinCE Then
                        Return ControllerModel.FZ_CE
                    End If
                    Return ControllerModel.FZ
                End If
                Return ControllerModel.FZ_NEW
            End If
            'FH,FH2,FHlite
            If modelInfo = 256 Then
                Return ControllerModel.FH
            End If
            If modelInfo = 257 Then
                Return ControllerModel.FH_Lite
            End If
            If modelInfo = 258 Then
                Return ControllerModel.FH2
            End If
        End If
        Return ControllerModel.PC
    End Function

    Private Function LoadKeyboardLayoutList() As Integer
        Dim dt As New DataTable("KeyboardLayouts")
        Dim ErrCd As Integer
        Try
            dt.Columns.Add("Title")
            dt.Columns.Add("ID")

            Dim strIdList As String
            Dim localeIdCount As Integer

            Dim IdListLength As Integer = 256 * 256

            localeIdCount = 0

            ' The buffer is pre-filled with 65536 spaces so the DLL can write into it. Any padding
            ' left over is then removed by Trim below.
            strIdList = New String(" "c, IdListLength)
            GetLocaleIdList(strIdList, IdListLength, localeIdCount)

            Dim localeIds() As String
            ' Entries are separated by null characters. Empty pieces from consecutive or trailing
            ' nulls are skipped in the loop.
            Dim IdList As String() = strIdList.Trim().Split(Microsoft.VisualBasic.Constants.vbNullChar.ToCharArray())

            Dim ID As String
            Dim Title As String
            Dim DataRow As DataRow
            For Each line As String In IdList
                If Not line.Length = 0 Then
                    ' The first space-separated token of an entry becomes its ID, and the whole
                    ' entry is shown as its title. For example, the entry "A B C" gives ID "A" and
                    ' title "A B C".
                    localeIds = line.Trim().Split(" "c)
                    ID = localeIds(0)
                    Title = line
                    DataRow = dt.NewRow
                    DataRow("Title") = Title
                    DataRow("ID") = ID
                    dt.Rows.Add(DataRow)
                End If
            Next
            dt.AcceptChanges()
            ' If an exception occurs earlier in this block, the combo box is left unbound and
            ' empty.
            cmbKeyboardLayout.DataSource = dt
            cmbKeyboardLayout.DisplayMember = "Title"
            cmbKeyboardLayout.ValueMember = "ID"

        Catch ex As Exception
        End Try

        Return ErrCd
    End Function

#End Region
End Class
