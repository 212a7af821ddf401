' Edits one analog camera's shutter trigger delay in the system settings, under a section named
' "CameraAnalog" plus the camera number given to the constructor. On load it adds a default of "0"
' for that key, sets the captions, then shows the stored value in the numeric control. OK writes
' the control's value back and closes with DialogResult.OK; Cancel closes without saving.
Option Explicit On

Imports System
Imports System.Runtime.InteropServices
Imports FZ_FormBase
Imports FZ_PanDAForm
Imports FZ_CustomControl

Public Class CameraSettingAnalogDetailForm
    Inherits FZ_PanDAForm.FZ_PanDAForm

    ''' <summary>
    ''' Set in the constructor before Load runs, so every section name built by the methods below
    ''' includes it.
    ''' </summary>
    Private cameraNum As String

#Region "Form_Load"
    ''' <summary>
    ''' フォームロード
    ''' </summary>
    ''' <param name="sender">イベントSender</param>
    ''' <param name="e">イベントパラメーター</param>
    Private Sub CameraSettingAnalogDetailForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
            ' The default is added before SetCameraDetailData reads the same section and key.
            SetInitialSystemData()
            SetupMenuLabel()
            SetCameraDetailData()
        Catch exMem As System.OutOfMemoryException
            Try
                ' The shared handler reports the out-of-memory error, then the form closes; any
                ' failure inside this block is ignored.
                FZ_CustomControl.SharedClass.ExceptionOutOfMemory(exMem, True)
                Me.Close()
            Catch
            End Try
        Catch ex As Exception
            ' Any other error shows a message built from text resources, and the form stays open.
            Dim title As String = Me.GetText("ErrorTitle")
            Dim message As String = Me.GetText("ErrorMemory1") + vbCrLf + Me.GetText("ErrorMemory2")
            SharedClass.ShowMsg(title, message, ConfirmForm.BUTTON_TYPE.OK, False)
        End Try
    End Sub
#End Region

#Region "ButtonOnClick"
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' The value is written before DialogResult is set and the form closes.
        SaveCameraDetailData()

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
#End Region

#Region "Method"

    ''' <summary>メニューのテキスト情報を設定する</summary>
    Friend Sub SetupMenuLabel()
        Me.Text = MyBase.GetText("CameraDetailTitle")

        Me.lblShutterTriggerDelay.Text = MyBase.GetText("CameraDetailShutterTriggerDelay")

        Me.btnOK.Text = MyBase.GetText("MenuOK")
        Me.btnCancel.Text = MyBase.GetText("MenuCancel")

    End Sub

    '画面にカメラデータを表示
    Friend Sub SetCameraDetailData()

        ' For example, num "2" gives the section "CameraAnalog2".
        Dim section As String = "CameraAnalog" + cameraNum

        ''Shutter Trigger Delay
        FZ_FormBase.FZ_FormBase.GetSystemData( _
                                                section, "shutterTriggerDelay", Me.numShutterTriggerDelay.Value)
    End Sub

    'カメラデータを設定ファイルに書き込み
    Friend Sub SaveCameraDetailData()
        Dim section As String = "CameraAnalog" + cameraNum

        ''Shutter Trigger Delay
        FZ_FormBase.FZ_FormBase.SetSystemData(section, "shutterTriggerDelay", Me.numShutterTriggerDelay.Value)

    End Sub

    '設定ファイルに初期データを書き込み
    Friend Sub SetInitialSystemData()
        Dim section As String
        Dim cnt As Integer = 0
        'CAMERA共通の設定
        Do
            section = "CameraAnalog" + cameraNum
            ''Shutter Trigger Delay
            FZ_FormBase.FZ_FormBase.AddSystemData(section, "shutterTriggerDelay", "0")
            ' The body runs four times, for cnt 0, 1, 2 and 3.
            cnt = cnt + 1
        Loop While cnt <= 3
    End Sub

#End Region

    Public Sub New(ByVal num As String)
        InitializeComponent()
        ' The text resources must be open before Load calls GetText; they are closed when the form
        ' closes.
        Me.OpenTextData("FZ-SystemSetting")
        cameraNum = num
    End Sub

    Private Sub Form_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        Me.CloseTextData()
    End Sub

End Class
