' A dialog that edits one data number's figure setting and detection position, both held on the
' parent form. On load it fills captions from parentForm.GetText, binds the image window and
' figure editor to the data number, and snapshots the figures and the X/Y position. Position edits
' are written straight to the parent's unit data, so OK only closes while Cancel writes the
' snapshot back. DataNo must be set before the form loads, since every key and sub number is built
' from it.
Imports ProcItemForm
Imports FZ_CustomControl

Public Class DetailSettingFrom : Inherits ProcItemForm.ProcItemForm

  Structure SetupData
    Dim figureBox() As Integer
    Dim detectionPosX As Double
    Dim detectionPosY As Double

    Public Sub Initialize()
      ' An upper bound of 6 gives seven elements, indices 0 through 6.
      ReDim figureBox(6)
    End Sub
  End Structure

  '親フォーム
  Private parentForm As NormalForm
  ''' <summary>
  ''' Snapshot taken at load and written back on Cancel.
  ''' </summary>
  Private backupData As SetupData

  ''' <summary>
  ''' Selects the unit data keys, figure data and image sub number this form works on.
  ''' </summary>
  Private m_dataNo As Integer = 0

  Public Sub New(ByVal parentForm As NormalForm)
    ' この呼び出しは、Windows フォーム デザイナで必要です。
    InitializeComponent()

    Me.parentForm = parentForm
  End Sub

  Public Property DataNo() As Integer
    Get
      Return Me.m_dataNo
    End Get
    Set(ByVal Value As Integer)
      Me.m_dataNo = Value
    End Set
  End Property

  '-------------------------------------
  'ロード処理
  Private Sub DisplaySettingFrom_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    '画面初期化
    InitControl()
    ' Runs at load, before any user edit, so the snapshot holds the values as they were on entry.
    BackupSetupData()
  End Sub

  Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
    ' No save step is needed because position changes were already written through in
    ' stdsetPos_ValueChanged.
    Me.Close()
  End Sub

  Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
    ' Undoes the write-through edits before closing.
    RestoreSetupData()
    Me.Close()
  End Sub
  Private Sub InitControl()
    Me.Text = parentForm.GetText("FileImageDetailSetting")
    Me.tabDisplaySetting.Text = parentForm.GetText("DisplayAreaSetting")
    Me.grpDetectionPositon.TitleText = parentForm.GetText("DetectionPositon")
    Me.lblPosition.Text = parentForm.GetText("Position")
    Me.btnOK.Text = parentForm.GetText("OK")
    Me.btnCancel.Text = parentForm.GetText("Cancel")
    Me.Controls.Add(Me.tcNormal)
    Me.Controls.Add(Me.tsbNormal)
    Me.tsbNormal.TabControl = Me.tcNormal

    Me.imgMain.magnification = -1
    Me.imgMain.unitNo = parentForm.unitNo
    ' The sub number is (data number + 1) * 100000 plus a suffix. For data number 2 this gives
    ' 300005.
    Me.imgMain.subNo = (m_dataNo + 1) * 100000 + 5

    '基準設定
    Me.figsetSetting.UnitNo = parentForm.unitNo
    Me.figsetSetting.DataIdentNum_Figure = m_dataNo
    Me.figsetSetting.DeleteDisable = True
    Me.figsetSetting.NotOnlyFigureEnabled = False
    Me.figsetSetting.OrNotEnabled = False

    ' Keys pad the data number to four digits, so data number 3 reads "detectionPosX0003".
    Dim posX As Double = parentForm.UnitDataN("detectionPosX" & m_dataNo.ToString("0000"))
    Dim posY As Double = parentForm.UnitDataN("detectionPosY" & m_dataNo.ToString("0000"))

    Me.stdsetPos.PositionX = posX
    Me.stdsetPos.PositionY = posY
    Me.stdsetPos.DataIdentPosX = "detectionPosX" & m_dataNo.ToString("0000")
    Me.stdsetPos.DataIdentPosY = "detectionPosY" & m_dataNo.ToString("0000")

  End Sub

  Private Sub BackupSetupData()
    Dim figureBoxCnt As Integer = 0
    parentForm.GetUnitFigure(Me.DataNo, figureBoxCnt, backupData.figureBox)
    backupData.detectionPosX = parentForm.UnitDataN("detectionPosX" & m_dataNo.ToString("0000"))
    backupData.detectionPosY = parentForm.UnitDataN("detectionPosY" & m_dataNo.ToString("0000"))
  End Sub

  Private Sub RestoreSetupData()
    parentForm.SetUnitFigure(Me.DataNo, backupData.figureBox)
    parentForm.UnitDataN("detectionPosX" & m_dataNo.ToString("0000")) = backupData.detectionPosX
    parentForm.UnitDataN("detectionPosY" & m_dataNo.ToString("0000")) = backupData.detectionPosY
  End Sub

  Private Sub figsetSetting_ModeChanged(ByVal sender As Object, ByVal e As FZ_CustomControl.FigEditModeEventArgs) Handles figsetSetting.ModeChanged
    ' Delete mode detaches the position setter from the image and uses suffix 4. Any other mode
    ' reattaches it and restores suffix 5.
    If e.Mode = FZ_CustomControl.FigEditMode.Delete Then
      Me.stdsetPos.ImageWindow = Nothing
      Me.imgMain.subNo = (m_dataNo + 1) * 100000 + 4
    Else
      Me.stdsetPos.ImageWindow = Me.imgMain
      Me.imgMain.subNo = (m_dataNo + 1) * 100000 + 5
    End If
  End Sub

  Private Sub stdsetPos_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stdsetPos.ValueChanged
    ' Writes on every change.
    parentForm.UnitDataN("detectionPosX" & m_dataNo.ToString("0000")) = Me.stdsetPos.PositionX
    parentForm.UnitDataN("detectionPosY" & m_dataNo.ToString("0000")) = Me.stdsetPos.PositionY
  End Sub
End Class
