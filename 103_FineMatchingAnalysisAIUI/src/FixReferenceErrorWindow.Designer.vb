<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FixReferenceErrorWindow
    Inherits ProcItemDialog.ToolWindow

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.pnlFileName = New VariableManager.Control.DrawGipPanel()
        Me.lblFileName = New FZ_CustomControl.LabelEx()
        Me.txtFileName = New System.Windows.Forms.TextBox()
        Me.pnlFolderPath = New VariableManager.Control.DrawGipPanel()
        Me.lblFolderPath = New FZ_CustomControl.LabelEx()
        Me.cmbFolderPath = New FZ_CustomControl.ComboBoxEx()
        Me.pnlFolderPathUpdate = New VariableManager.Control.DrawGipPanel()
        Me.rdUpdate = New FZ_CustomControl.RadioButtonEx()
        Me.rdDelete = New FZ_CustomControl.RadioButtonEx()
        Me.fldFolderPathUpdate = New FZ_CustomControl.FolderBrowser()
        Me.pnlBottom = New VariableManager.Control.DrawGipPanel()
        Me.btnExecute = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.pnlFileName.SuspendLayout()
        Me.pnlFolderPath.SuspendLayout()
        Me.pnlFolderPathUpdate.SuspendLayout()
        Me.pnlBottom.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.IsSplitterFixed = True
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.pnlFileName)
        Me.SplitContainer1.Panel1.Controls.Add(Me.pnlFolderPath)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.pnlFolderPathUpdate)
        Me.SplitContainer1.Size = New System.Drawing.Size(450, 450)
        Me.SplitContainer1.SplitterDistance = 390
        Me.SplitContainer1.TabIndex = 32
        '
        'pnlFileName
        '
        Me.pnlFileName.Controls.Add(Me.lblFileName)
        Me.pnlFileName.Controls.Add(Me.txtFileName)
        Me.pnlFileName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlFileName.Location = New System.Drawing.Point(0, 0)
        Me.pnlFileName.Name = "pnlFileName"
        Me.pnlFileName.Size = New System.Drawing.Size(450, 330)
        Me.pnlFileName.TabIndex = 20
        '
        'lblFileName
        '
        Me.lblFileName.BackColor = System.Drawing.SystemColors.Control
        Me.lblFileName.DataIdent = ""
        Me.lblFileName.DataType = FZ_CustomControl.DATATYPE.System_String
        Me.lblFileName.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.lblFileName.Location = New System.Drawing.Point(20, 10)
        Me.lblFileName.Name = "lblFileName"
        Me.lblFileName.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblFileName.RefreshWindow = Nothing
        Me.lblFileName.Size = New System.Drawing.Size(130, 20)
        Me.lblFileName.StopChangeEvent = True
        Me.lblFileName.TabIndex = 21
        Me.lblFileName.Text = "画像ファイル"
        Me.lblFileName.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFileName.TextIdent = ""
        Me.lblFileName.TransparentBackground = True
        Me.lblFileName.UnitNo = -1
        '
        'txtFileName
        '
        Me.txtFileName.BackColor = System.Drawing.Color.White
        Me.txtFileName.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtFileName.Location = New System.Drawing.Point(20, 30)
        Me.txtFileName.MaxLength = 0
        Me.txtFileName.Multiline = True
        Me.txtFileName.Name = "txtFileName"
        Me.txtFileName.ReadOnly = True
        Me.txtFileName.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtFileName.Size = New System.Drawing.Size(410, 300)
        Me.txtFileName.TabIndex = 22
        '
        'pnlFolderPath
        '
        Me.pnlFolderPath.Controls.Add(Me.lblFolderPath)
        Me.pnlFolderPath.Controls.Add(Me.cmbFolderPath)
        Me.pnlFolderPath.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlFolderPath.Location = New System.Drawing.Point(0, 0)
        Me.pnlFolderPath.Name = "pnlFolderPath"
        Me.pnlFolderPath.Size = New System.Drawing.Size(450, 60)
        Me.pnlFolderPath.TabIndex = 31
        '
        'lblFolderPath
        '
        Me.lblFolderPath.BackColor = System.Drawing.SystemColors.Control
        Me.lblFolderPath.DataIdent = ""
        Me.lblFolderPath.DataType = FZ_CustomControl.DATATYPE.System_String
        Me.lblFolderPath.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.lblFolderPath.Location = New System.Drawing.Point(20, 10)
        Me.lblFolderPath.Name = "lblFolderPath"
        Me.lblFolderPath.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblFolderPath.RefreshWindow = Nothing
        Me.lblFolderPath.Size = New System.Drawing.Size(130, 20)
        Me.lblFolderPath.StopChangeEvent = True
        Me.lblFolderPath.TabIndex = 0
        Me.lblFolderPath.Text = "フォルダパス :"
        Me.lblFolderPath.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFolderPath.TextIdent = ""
        Me.lblFolderPath.TransparentBackground = True
        Me.lblFolderPath.UnitNo = -1
        '
        'cmbFolderPath
        '
        Me.cmbFolderPath.BackColor = System.Drawing.Color.White
        Me.cmbFolderPath.DataIdent = ""
        Me.cmbFolderPath.DataType = FZ_CustomControl.DATATYPE.System_String
        Me.cmbFolderPath.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbFolderPath.Location = New System.Drawing.Point(20, 30)
        Me.cmbFolderPath.Name = "cmbFolderPath"
        Me.cmbFolderPath.RefreshWindow = Nothing
        Me.cmbFolderPath.Size = New System.Drawing.Size(410, 21)
        Me.cmbFolderPath.TabIndex = 10
        Me.cmbFolderPath.UnitNo = -1
        '
        'pnlFolderPathUpdate
        '
        Me.pnlFolderPathUpdate.Controls.Add(Me.rdUpdate)
        Me.pnlFolderPathUpdate.Controls.Add(Me.rdDelete)
        Me.pnlFolderPathUpdate.Controls.Add(Me.fldFolderPathUpdate)
        Me.pnlFolderPathUpdate.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlFolderPathUpdate.Location = New System.Drawing.Point(0, 0)
        Me.pnlFolderPathUpdate.Name = "pnlFolderPathUpdate"
        Me.pnlFolderPathUpdate.Size = New System.Drawing.Size(450, 60)
        Me.pnlFolderPathUpdate.TabIndex = 30
        '
        'rdUpdate
        '
        Me.rdUpdate.DataIdent = ""
        Me.rdUpdate.DataType = FZ_CustomControl.DATATYPE.System_String
        Me.rdUpdate.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.rdUpdate.Location = New System.Drawing.Point(20, 5)
        Me.rdUpdate.Name = "rdUpdate"
        Me.rdUpdate.RefreshWindow = Nothing
        Me.rdUpdate.Size = New System.Drawing.Size(90, 21)
        Me.rdUpdate.TabIndex = 14
        Me.rdUpdate.TabStop = False
        Me.rdUpdate.Text = "変更する"
        Me.rdUpdate.TextIdent = ""
        Me.rdUpdate.TransparentBackground = True
        Me.rdUpdate.UnitNo = -1
        Me.rdUpdate.Value = 0
        '
        'rdDelete
        '
        Me.rdDelete.DataIdent = ""
        Me.rdDelete.DataType = FZ_CustomControl.DATATYPE.System_String
        Me.rdDelete.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.rdDelete.Location = New System.Drawing.Point(20, 26)
        Me.rdDelete.Name = "rdDelete"
        Me.rdDelete.RefreshWindow = Nothing
        Me.rdDelete.Size = New System.Drawing.Size(90, 21)
        Me.rdDelete.TabIndex = 15
        Me.rdDelete.TabStop = False
        Me.rdDelete.Text = "削除する"
        Me.rdDelete.TextIdent = ""
        Me.rdDelete.TransparentBackground = True
        Me.rdDelete.UnitNo = -1
        Me.rdDelete.Value = 0
        '
        'fldFolderPathUpdate
        '
        Me.fldFolderPathUpdate.ConnectionSelectEnable = False
        Me.fldFolderPathUpdate.DataIdent = ""
        Me.fldFolderPathUpdate.DataType = FZ_CustomControl.DATATYPE.System_String
        Me.fldFolderPathUpdate.ExSupportFolder = New String() {"RAMDisk"}
        Me.fldFolderPathUpdate.FolderName = ""
        Me.fldFolderPathUpdate.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.fldFolderPathUpdate.IsImageFolder = False
        Me.fldFolderPathUpdate.IsLocalPC = False
        Me.fldFolderPathUpdate.IsMemFolder = False
        Me.fldFolderPathUpdate.IsUSBMemory = True
        Me.fldFolderPathUpdate.Location = New System.Drawing.Point(110, 5)
        Me.fldFolderPathUpdate.Name = "fldFolderPathUpdate"
        Me.fldFolderPathUpdate.PathTypesToDisplay = FZ_CustomControl.FolderBrowser.TYPE.Directory
        Me.fldFolderPathUpdate.RefreshWindow = Nothing
        Me.fldFolderPathUpdate.RootFolder = "\"
        Me.fldFolderPathUpdate.ShowQuickAccess = True
        Me.fldFolderPathUpdate.Size = New System.Drawing.Size(320, 20)
        Me.fldFolderPathUpdate.StopChangeEvent = True
        Me.fldFolderPathUpdate.TabIndex = 3
        Me.fldFolderPathUpdate.TextIdent = ""
        Me.fldFolderPathUpdate.TransparentBackground = False
        Me.fldFolderPathUpdate.UnitNo = -1
        Me.fldFolderPathUpdate.VisibleNewFolder = True
        '
        'pnlBottom
        '
        Me.pnlBottom.Controls.Add(Me.btnExecute)
        Me.pnlBottom.Controls.Add(Me.btnClose)
        Me.pnlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBottom.Location = New System.Drawing.Point(0, 450)
        Me.pnlBottom.Name = "pnlBottom"
        Me.pnlBottom.Size = New System.Drawing.Size(450, 120)
        Me.pnlBottom.TabIndex = 33
        '
        'btnExecute
        '
        Me.btnExecute.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExecute.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnExecute.Location = New System.Drawing.Point(356, 10)
        Me.btnExecute.Margin = New System.Windows.Forms.Padding(8)
        Me.btnExecute.Name = "btnExecute"
        Me.btnExecute.Size = New System.Drawing.Size(80, 40)
        Me.btnExecute.TabIndex = 5
        Me.btnExecute.Text = "実行"
        Me.btnExecute.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnClose.Location = New System.Drawing.Point(356, 60)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(80, 40)
        Me.btnClose.TabIndex = 6
        Me.btnClose.Text = "閉じる"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'FixReferenceErrorWindow
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.pnlBottom)
        Me.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Name = "FixReferenceErrorWindow"
        Me.Size = New System.Drawing.Size(450, 570)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.pnlFileName.ResumeLayout(False)
        Me.pnlFolderPath.ResumeLayout(False)
        Me.pnlFolderPathUpdate.ResumeLayout(False)
        Me.pnlBottom.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents pnlFileName As VariableManager.Control.DrawGipPanel
    Friend WithEvents lblFileName As FZ_CustomControl.LabelEx
    Friend WithEvents txtFileName As System.Windows.Forms.TextBox
    Friend WithEvents pnlFolderPath As VariableManager.Control.DrawGipPanel
    Friend WithEvents lblFolderPath As FZ_CustomControl.LabelEx
    Friend WithEvents cmbFolderPath As FZ_CustomControl.ComboBoxEx
    Friend WithEvents pnlFolderPathUpdate As VariableManager.Control.DrawGipPanel
    Friend WithEvents rdUpdate As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdDelete As FZ_CustomControl.RadioButtonEx
    Friend WithEvents fldFolderPathUpdate As FZ_CustomControl.FolderBrowser
    Friend WithEvents pnlBottom As VariableManager.Control.DrawGipPanel
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnExecute As System.Windows.Forms.Button
End Class
