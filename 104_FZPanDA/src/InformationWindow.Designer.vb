<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InformationWindow
    Inherits FZ_PanDA_MDIBase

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
        Me.components = New System.ComponentModel.Container
        Me.PanelTimeWindow = New System.Windows.Forms.Panel
        Me.labelSceneGroupTitle = New System.Windows.Forms.Label
        Me.labelSceneTitle = New System.Windows.Forms.Label
        Me.lblLayoutNo = New System.Windows.Forms.Label
        Me.lblLogError = New System.Windows.Forms.Label
        Me.timLogging = New System.Windows.Forms.Timer(Me.components)
        Me.lblPLCError = New System.Windows.Forms.Label
        Me.timPLCLinkError = New System.Windows.Forms.Timer(Me.components)
        Me.pnlAccountInfo = New System.Windows.Forms.Panel
        Me.lblUwfOverlayExhausted = New System.Windows.Forms.Label
        Me.timUwfOverlay = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'PanelTimeWindow
        '
        Me.PanelTimeWindow.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PanelTimeWindow.Location = New System.Drawing.Point(0, 27)
        Me.PanelTimeWindow.Name = "PanelTimeWindow"
        Me.PanelTimeWindow.Size = New System.Drawing.Size(126, 44)
        Me.PanelTimeWindow.TabIndex = 0
        '
        'labelSceneGroupTitle
        '
        Me.labelSceneGroupTitle.AutoSize = True
        Me.labelSceneGroupTitle.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.labelSceneGroupTitle.Location = New System.Drawing.Point(132, 9)
        Me.labelSceneGroupTitle.Name = "labelSceneGroupTitle"
        Me.labelSceneGroupTitle.Size = New System.Drawing.Size(97, 12)
        Me.labelSceneGroupTitle.TabIndex = 1
        Me.labelSceneGroupTitle.Text = "0.SceneGroupTitle"
        Me.labelSceneGroupTitle.UseMnemonic = False
        '
        'labelSceneTitle
        '
        Me.labelSceneTitle.AutoSize = True
        Me.labelSceneTitle.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.labelSceneTitle.Location = New System.Drawing.Point(132, 27)
        Me.labelSceneTitle.Name = "labelSceneTitle"
        Me.labelSceneTitle.Size = New System.Drawing.Size(67, 12)
        Me.labelSceneTitle.TabIndex = 2
        Me.labelSceneTitle.Text = "0.SceneTitle"
        Me.labelSceneTitle.UseMnemonic = False
        '
        'lblLayoutNo
        '
        Me.lblLayoutNo.AutoSize = True
        Me.lblLayoutNo.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblLayoutNo.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lblLayoutNo.Location = New System.Drawing.Point(12, 5)
        Me.lblLayoutNo.Name = "lblLayoutNo"
        Me.lblLayoutNo.Size = New System.Drawing.Size(88, 19)
        Me.lblLayoutNo.TabIndex = 3
        Me.lblLayoutNo.Text = "Layout 0"
        Me.lblLayoutNo.UseMnemonic = False
        '
        'lblLogError
        '
        Me.lblLogError.AutoSize = True
        Me.lblLogError.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.lblLogError.ForeColor = System.Drawing.Color.Red
        Me.lblLogError.Location = New System.Drawing.Point(233, 5)
        Me.lblLogError.Name = "lblLogError"
        Me.lblLogError.Size = New System.Drawing.Size(150, 26)
        Me.lblLogError.TabIndex = 4
        Me.lblLogError.Text = "Logging error"
        Me.lblLogError.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblLogError.Visible = False
        '
        'timLogging
        '
        Me.timLogging.Interval = 10000
        '
        'lblPLCError
        '
        Me.lblPLCError.AutoSize = True
        Me.lblPLCError.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.lblPLCError.ForeColor = System.Drawing.Color.Red
        Me.lblPLCError.Location = New System.Drawing.Point(223, 35)
        Me.lblPLCError.Name = "lblPLCError"
        Me.lblPLCError.Size = New System.Drawing.Size(160, 26)
        Me.lblPLCError.TabIndex = 5
        Me.lblPLCError.Text = "PLC Link error"
        Me.lblPLCError.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblPLCError.Visible = False
        '
        'timPLCLinkError
        '
        Me.timPLCLinkError.Interval = 10000
        '
        'pnlAccountInfo
        '
        Me.pnlAccountInfo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlAccountInfo.BackColor = System.Drawing.Color.Teal
        Me.pnlAccountInfo.BackgroundImage = My.Resources.Logout
        Me.pnlAccountInfo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.pnlAccountInfo.Location = New System.Drawing.Point(359, 0)
        Me.pnlAccountInfo.Name = "pnlAccountInfo"
        Me.pnlAccountInfo.Size = New System.Drawing.Size(24, 24)
        Me.pnlAccountInfo.TabIndex = 6
        '
        'lblUwfOverlayExhausted
        '
        Me.lblUwfOverlayExhausted.AutoSize = True
        Me.lblUwfOverlayExhausted.Font = New System.Drawing.Font("Arial", 16.0!, System.Drawing.FontStyle.Bold)
        Me.lblUwfOverlayExhausted.ForeColor = System.Drawing.Color.Red
        Me.lblUwfOverlayExhausted.Location = New System.Drawing.Point(233, 5)
        Me.lblUwfOverlayExhausted.Name = "lblUwfOverlayExhausted"
        Me.lblUwfOverlayExhausted.Size = New System.Drawing.Size(253, 26)
        Me.lblUwfOverlayExhausted.TabIndex = 7
        Me.lblUwfOverlayExhausted.Text = "Uwf Overlay Exhausted"
        Me.lblUwfOverlayExhausted.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblUwfOverlayExhausted.Visible = False
        '
        'timUwfOverlay
        '
        Me.timUwfOverlay.Interval = 10000
        '
        'InformationWindow
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(383, 70)
        Me.Controls.Add(Me.pnlAccountInfo)
        Me.Controls.Add(Me.lblPLCError)
        Me.Controls.Add(Me.lblLogError)
        Me.Controls.Add(Me.lblLayoutNo)
        Me.Controls.Add(Me.PanelTimeWindow)
        Me.Controls.Add(Me.labelSceneGroupTitle)
        Me.Controls.Add(Me.labelSceneTitle)
        Me.Controls.Add(Me.lblUwfOverlayExhausted)
        Me.Name = "InformationWindow"
        Me.Text = "InformatinForm"
        Me.Controls.SetChildIndex(Me.lblUwfOverlayExhausted, 0)
        Me.Controls.SetChildIndex(Me.labelSceneTitle, 0)
        Me.Controls.SetChildIndex(Me.labelSceneGroupTitle, 0)
        Me.Controls.SetChildIndex(Me.PanelTimeWindow, 0)
        Me.Controls.SetChildIndex(Me.lblLayoutNo, 0)
        Me.Controls.SetChildIndex(Me.lblLogError, 0)
        Me.Controls.SetChildIndex(Me.lblPLCError, 0)
        Me.Controls.SetChildIndex(Me.pnlAccountInfo, 0)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PanelTimeWindow As System.Windows.Forms.Panel
    Friend WithEvents labelSceneGroupTitle As System.Windows.Forms.Label
    Friend WithEvents labelSceneTitle As System.Windows.Forms.Label
    Friend WithEvents lblLayoutNo As System.Windows.Forms.Label
    Friend WithEvents lblLogError As System.Windows.Forms.Label
    Friend WithEvents timLogging As System.Windows.Forms.Timer
    Friend WithEvents lblPLCError As System.Windows.Forms.Label
    Friend WithEvents timPLCLinkError As System.Windows.Forms.Timer
    Friend WithEvents pnlAccountInfo As System.Windows.Forms.Panel
    Friend WithEvents lblUwfOverlayExhausted As System.Windows.Forms.Label
    Friend WithEvents timUwfOverlay As System.Windows.Forms.Timer
End Class
