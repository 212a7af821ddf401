' Edits the display settings for one data number, which are an image guide flag, a transmittance
' and an angle, stored in the parent form's keyed numeric data. Every key is a name followed by
' the data number in four digits, so DataNo must be set before the form loads. On load, the stored
' force position is copied into the display point, the controls are filled and the settings and
' force position are backed up. Control events then write edits straight into the parent data as
' they happen. OK keeps those edits, while Cancel writes the backup back.
Imports ProcItemForm
Imports FZ_FormBase
Imports FZ_CustomControl

Public Class DisplaySettingFrom

#Region "フィールド変数"

    '構造体
    Public Structure SetupData
        Dim imageGuideDisplay As Double        '変数置場
        Dim transmittance As Double
        Dim angle As Double
    End Structure

    Private parentForm As NormalForm
    Private backupData As SetupData
    ''' <summary>
    ''' Both OK and Cancel write these values back, so any change to the forcePosition keys made
    ''' while the dialog is open is undone either way.
    ''' </summary>
    Private backupForcePositionX As Double
    Private backupForcePositionY As Double

#End Region

#Region "プロパティ"
    ''' <summary>
    ''' Formatted with "0000" as the suffix of every key; for example, 7 gives "angle0007".
    ''' </summary>
    Private m_dataNo As Integer
    Public Property DataNo() As Integer
        Get
            Return m_dataNo
        End Get
        Set(ByVal value As Integer)
            m_dataNo = value
        End Set
    End Property
#End Region

#Region "メソッド"

    Public Sub New(ByVal parentForm As NormalForm)
        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()
        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Me.parentForm = parentForm
    End Sub

    Private Sub DisplaySettingFrom_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Starts the display point at the stored force position, so the image first shows the
        ' current point.
        parentForm.UnitDataN("displaySettingX" & m_dataNo.ToString("0000")) = parentForm.UnitDataN("forcePositionX" & m_dataNo.ToString("0000"))
        parentForm.UnitDataN("displaySettingY" & m_dataNo.ToString("0000")) = parentForm.UnitDataN("forcePositionY" & m_dataNo.ToString("0000"))
        InitControl()
        ' Taken after InitControl, so the backup holds whatever the change handlers wrote while
        ' the controls were being filled, if they fired.
        BackupSetupData()
        backupForcePositionX = parentForm.UnitDataN("forcePositionX" & m_dataNo.ToString("0000"))
        backupForcePositionY = parentForm.UnitDataN("forcePositionY" & m_dataNo.ToString("0000"))
    End Sub

    ''' <summary>
    ''' Only the force position is restored, so the transmittance, angle and guide flag edits
    ''' already written to the parent data are kept.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        parentForm.UnitDataN("forcePositionX" & m_dataNo.ToString("0000")) = backupForcePositionX
        parentForm.UnitDataN("forcePositionY" & m_dataNo.ToString("0000")) = backupForcePositionY
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        parentForm.UnitDataN("forcePositionX" & m_dataNo.ToString("0000")) = backupForcePositionX
        parentForm.UnitDataN("forcePositionY" & m_dataNo.ToString("0000")) = backupForcePositionY

        ' Unlike OK, Cancel also undoes the three live-edited settings.
        RestoreSetupData()
        Me.Close()
    End Sub

    Private Sub InitControl()
        '初期値設定
        Me.Text = parentForm.GetText("DisplaySetting")
        Me.tabDisplaySetting.Text = parentForm.GetText("DisplaySetting")
        Me.grpDispSetting.TitleText = parentForm.GetText("DisplaySetting")
        Me.chkImageGuideDisplay.Text = parentForm.GetText("ImageGuideDisplay")
        Me.sldTransmittance.Title = parentForm.GetText("Transmittance")
        Me.sldAngle.Title = parentForm.GetText("Angle")
        Me.btnOK.Text = parentForm.GetText("OK")
        Me.btnCancel.Text = parentForm.GetText("Cancel")

        Me.Controls.Add(Me.tcNormal)
        Me.Controls.Add(Me.tsbNormal)

        tsbNormal.TabControl = tcNormal

        Dim temp As Integer
        temp = parentForm.UnitDataN("imageGuideDisplay" & m_dataNo.ToString("0000"))
        ' Any nonzero stored value counts as on.
        If temp = 0 Then
            Me.chkImageGuideDisplay.Checked = False
        Else
            Me.chkImageGuideDisplay.Checked = True
        End If

        ' Status values 1, 2 and 3 each show their own message and disable the settings group; any
        ' other value, including 0, clears the message and enables the group.
        temp = parentForm.UnitDataN("checkImageGuide" & m_dataNo.ToString("0000"))
        If temp = 1 Then
            lblImageGuideError.Text = parentForm.GetText("FormatError")
            grpDispSetting.Enabled = False
        ElseIf temp = 2 Then
            lblImageGuideError.Text = parentForm.GetText("MemoryError")
            grpDispSetting.Enabled = False
        ElseIf temp = 3 Then
            lblImageGuideError.Text = parentForm.GetText("NotSetImage")
            grpDispSetting.Enabled = False
        Else
            lblImageGuideError.Text = ""
            grpDispSetting.Enabled = True
        End If

        sldTransmittance.Measurement = parentForm.UnitDataN("transmittance" & m_dataNo.ToString("0000"))
        sldAngle.Measurement = parentForm.UnitDataN("angle" & m_dataNo.ToString("0000"))

        imgMain.magnification = -1  'リアル設定
        imgMain.unitNo = parentForm.unitNo
        ' For example, data number 2 gives (2 + 1) * 100000 + 3 = 300003.
        imgMain.subNo = (m_dataNo + 1) * 100000 + 3

        ' Sets the data key on each control, matching the keys that the change handlers below
        ' write to.
        Me.chkImageGuideDisplay.DataIdent = "imageGuideDisplay" & m_dataNo.ToString("0000")
        Me.sldTransmittance.DataIdent = "transmittance" & m_dataNo.ToString("0000")
        Me.sldAngle.DataIdent = "angle" & m_dataNo.ToString("0000")
    End Sub

    Private Sub BackupSetupData()
        backupData.imageGuideDisplay = parentForm.UnitDataN("imageGuideDisplay" & m_dataNo.ToString("0000"))
        backupData.transmittance = parentForm.UnitDataN("transmittance" & m_dataNo.ToString("0000"))
        backupData.angle = parentForm.UnitDataN("angle" & m_dataNo.ToString("0000"))

    End Sub

    Private Sub RestoreSetupData()
        parentForm.UnitDataN("imageGuideDisplay" & m_dataNo.ToString("0000")) = backupData.imageGuideDisplay
        parentForm.UnitDataN("transmittance" & m_dataNo.ToString("0000")) = backupData.transmittance
        parentForm.UnitDataN("angle" & m_dataNo.ToString("0000")) = backupData.angle

    End Sub
#End Region

#Region "イベント定義"
    Private Sub chkDisplayImageGuide_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkImageGuideDisplay.CheckStateChanged
        ' Stores exactly 1 or 0, so a loaded nonzero value such as 5 becomes 1 once this handler
        ' runs.
        If chkImageGuideDisplay.Checked = True Then
            parentForm.UnitDataN("imageGuideDisplay" & m_dataNo.ToString("0000")) = 1
        Else
            parentForm.UnitDataN("imageGuideDisplay" & m_dataNo.ToString("0000")) = 0
        End If
    End Sub

    Private Sub sldTransmittance_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sldTransmittance.ValueChanged
        parentForm.UnitDataN("transmittance" & m_dataNo.ToString("0000")) = sldTransmittance.Measurement
    End Sub

    Private Sub sldAngle_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sldAngle.ValueChanged
        parentForm.UnitDataN("angle" & m_dataNo.ToString("0000")) = sldAngle.Measurement
    End Sub

    Private Sub imgMain_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgMain.MouseUp
        ' GetLawPoint maps the clicked control coordinates to the point that is stored below.
        Dim pt As Point = Me.imgMain.GetLawPoint(e.X, e.Y)

        ' The picked point goes only to the displaySetting keys; this form writes forcePosition
        ' only when restoring it.
        parentForm.UnitDataN("displaySettingX" & m_dataNo.ToString("0000")) = pt.X
        parentForm.UnitDataN("displaySettingY" & m_dataNo.ToString("0000")) = pt.Y

        Me.imgMain.Refresh()
    End Sub

    Public Overrides Function UpdateTargetData() As Integer
        ' Resets the display point to the stored force position and redraws, which discards any
        ' point picked by clicking.
        parentForm.UnitDataN("displaySettingX" & m_dataNo.ToString("0000")) = parentForm.UnitDataN("forcePositionX" & m_dataNo.ToString("0000"))
        parentForm.UnitDataN("displaySettingY" & m_dataNo.ToString("0000")) = parentForm.UnitDataN("forcePositionY" & m_dataNo.ToString("0000"))
        Me.imgMain.Refresh()
    End Function
#End Region

End Class
