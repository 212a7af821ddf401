''' <summary>
''' Edits the title, maker and note of scene TargetSceneNo. OK writes the changed values to the
''' scene data and closes with OK; Cancel leaves them as they were.
''' </summary>
Public Class SceneInfoMaintenanceForm

    ''' <summary>
    ''' The scene number used by both Load and OK. It keeps the Integer default 0 until
    ''' TargetSceneNo is set, so the caller sets it before the form is shown.
    ''' </summary>
    Private targetScene As Integer
    Public Property TargetSceneNo() As Integer
        Get
            Return targetScene
        End Get
        Set(ByVal value As Integer)
            targetScene = value
        End Set
    End Property

    Private Sub SceneInfoMaintenanceForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The text data is opened before the GetText calls below, which read from it. FormClosed
        ' closes it again.
        Me.OpenTextData("FZ-PanDA")
        Me.Text = Me.GetText("MaintenanceSceneInfoTitle")
        lblTitle.Text = Me.GetText("MaintenanceSceneName")
        lblMaker.Text = Me.GetText("MaintenanceSceneCreator")
        lblNote.Text = Me.GetText("MaintenanceSceneNote")
        btnOK.Text = Me.GetText("MenuOK")
        btnCancel.Text = Me.GetText("MenuCancel")

        ' The boxes start with the scene's stored values. OK later compares them against fresh
        ' reads of the same three values.
        txtTitle.Text = GetSceneTitle(targetScene)
        txtMaker.Text = FZ_PanDAForm.FZ_PanDAForm.GetSceneMaker(targetScene)
        txtNote.Text = FZ_PanDAForm.FZ_PanDAForm.GetSceneDescription(targetScene)
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim ret As Integer = 0
        ' A value is written only when its box differs from the stored value. The three results
        ' are combined with Or, so any nonzero return shows one shared error message. For example,
        ' returns 0, 2 and 0 give ret = 2.
        If txtTitle.Text <> GetSceneTitle(targetScene) Then ret = ret Or SetSceneData(targetScene, "Title", txtTitle.Text)
        If txtMaker.Text <> FZ_PanDAForm.FZ_PanDAForm.GetSceneMaker(targetScene) Then ret = ret Or SetSceneData(targetScene, "Maker", txtMaker.Text)
        If txtNote.Text <> FZ_PanDAForm.FZ_PanDAForm.GetSceneDescription(targetScene) Then ret = ret Or SetSceneData(targetScene, "Description", txtNote.Text)
        If ret <> 0 Then
            ShowMsg(Me.GetText("ErrorTitle"), Me.GetText("ErrorFailedExec3"), ConfirmForm.BUTTON_TYPE.OK, False)
        End If
        ' The dialog closes with OK even after the error message.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub SceneInfoMaintenanceForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.CloseTextData()
    End Sub
End Class
