<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SettingForm
    Inherits ProcItemDialog.ProcItemSettingForm

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.tabSettingOutputData = New System.Windows.Forms.TabPage
        Me.pnlOutputDataList = New System.Windows.Forms.Panel
        Me.pnlPreview = New System.Windows.Forms.Panel
        Me.vsbPreview = New System.Windows.Forms.VScrollBar
        Me.pnlPreviewRightMargin = New System.Windows.Forms.Panel
        Me.txtPreviewData = New FZ_CustomControl.TextBoxEx
        Me.splPreviewAddressData = New System.Windows.Forms.Splitter
        Me.txtPreviewAddress = New FZ_CustomControl.TextBoxEx
        Me.splPreviewLeftMarginAddress = New System.Windows.Forms.Splitter
        Me.splPreviewDataRightMargin = New System.Windows.Forms.Splitter
        Me.pnlPreviewLeftMargin = New System.Windows.Forms.Panel
        Me.pnlFooter = New System.Windows.Forms.Panel
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.tcNormal = New System.Windows.Forms.TabControl
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.BtnSettingOutput = New System.Windows.Forms.Button
        Me.splDataPreview = New System.Windows.Forms.Splitter
        Me.tabSettingOutputData.SuspendLayout()
        Me.pnlPreview.SuspendLayout()
        Me.pnlFooter.SuspendLayout()
        Me.tcNormal.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabSettingOutputData
        '
        Me.tabSettingOutputData.BackColor = System.Drawing.Color.Transparent
        Me.tabSettingOutputData.Controls.Add(Me.splDataPreview)
        Me.tabSettingOutputData.Controls.Add(Me.pnlOutputDataList)
        Me.tabSettingOutputData.Controls.Add(Me.pnlPreview)
        Me.tabSettingOutputData.Controls.Add(Me.pnlFooter)
        Me.tabSettingOutputData.Location = New System.Drawing.Point(4, 4)
        Me.tabSettingOutputData.Name = "tabSettingOutputData"
        Me.tabSettingOutputData.Size = New System.Drawing.Size(936, 636)
        Me.tabSettingOutputData.TabIndex = 1
        Me.tabSettingOutputData.Text = "OutputData"
        Me.tabSettingOutputData.UseVisualStyleBackColor = True
        '
        'pnlOutputDataList
        '
        Me.pnlOutputDataList.BackColor = System.Drawing.SystemColors.Control
        Me.pnlOutputDataList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlOutputDataList.Location = New System.Drawing.Point(0, 0)
        Me.pnlOutputDataList.Name = "pnlOutputDataList"
        Me.pnlOutputDataList.Size = New System.Drawing.Size(936, 391)
        Me.pnlOutputDataList.TabIndex = 4
        '
        'pnlPreview
        '
        Me.pnlPreview.Controls.Add(Me.vsbPreview)
        Me.pnlPreview.Controls.Add(Me.pnlPreviewRightMargin)
        Me.pnlPreview.Controls.Add(Me.txtPreviewData)
        Me.pnlPreview.Controls.Add(Me.splPreviewAddressData)
        Me.pnlPreview.Controls.Add(Me.txtPreviewAddress)
        Me.pnlPreview.Controls.Add(Me.splPreviewLeftMarginAddress)
        Me.pnlPreview.Controls.Add(Me.splPreviewDataRightMargin)
        Me.pnlPreview.Controls.Add(Me.pnlPreviewLeftMargin)
        Me.pnlPreview.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlPreview.Location = New System.Drawing.Point(0, 391)
        Me.pnlPreview.Name = "pnlPreview"
        Me.pnlPreview.Size = New System.Drawing.Size(936, 195)
        Me.pnlPreview.TabIndex = 2
        '
        'vsbPreview
        '
        Me.vsbPreview.Dock = System.Windows.Forms.DockStyle.Right
        Me.vsbPreview.Location = New System.Drawing.Point(903, 0)
        Me.vsbPreview.Name = "vsbPreview"
        Me.vsbPreview.Size = New System.Drawing.Size(17, 195)
        Me.vsbPreview.TabIndex = 18
        '
        'pnlPreviewRightMargin
        '
        Me.pnlPreviewRightMargin.BackColor = System.Drawing.SystemColors.Control
        Me.pnlPreviewRightMargin.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlPreviewRightMargin.Location = New System.Drawing.Point(920, 0)
        Me.pnlPreviewRightMargin.Name = "pnlPreviewRightMargin"
        Me.pnlPreviewRightMargin.Size = New System.Drawing.Size(13, 195)
        Me.pnlPreviewRightMargin.TabIndex = 17
        '
        'txtPreviewData
        '
        Me.txtPreviewData.BackColor = System.Drawing.Color.White
        Me.txtPreviewData.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPreviewData.DataIdent = ""
        Me.txtPreviewData.DataType = FZ_CustomControl.DATATYPE.SINT8
        Me.txtPreviewData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtPreviewData.DoSubClass = False
        Me.txtPreviewData.Enabled = False
        Me.txtPreviewData.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtPreviewData.HideSelection = False
        Me.txtPreviewData.Location = New System.Drawing.Point(105, 0)
        Me.txtPreviewData.Multiline = True
        Me.txtPreviewData.Name = "txtPreviewData"
        Me.txtPreviewData.ReadOnly = True
        Me.txtPreviewData.RefreshWindow = Nothing
        Me.txtPreviewData.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtPreviewData.Size = New System.Drawing.Size(828, 195)
        Me.txtPreviewData.TabIndex = 16
        Me.txtPreviewData.TextIdent = ""
        Me.txtPreviewData.UnitNo = -1
        '
        'splPreviewAddressData
        '
        Me.splPreviewAddressData.Enabled = False
        Me.splPreviewAddressData.Location = New System.Drawing.Point(102, 0)
        Me.splPreviewAddressData.Name = "splPreviewAddressData"
        Me.splPreviewAddressData.Size = New System.Drawing.Size(3, 195)
        Me.splPreviewAddressData.TabIndex = 14
        Me.splPreviewAddressData.TabStop = False
        '
        'txtPreviewAddress
        '
        Me.txtPreviewAddress.BackColor = System.Drawing.Color.White
        Me.txtPreviewAddress.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPreviewAddress.DataIdent = ""
        Me.txtPreviewAddress.DataType = FZ_CustomControl.DATATYPE.SINT8
        Me.txtPreviewAddress.Dock = System.Windows.Forms.DockStyle.Left
        Me.txtPreviewAddress.DoSubClass = False
        Me.txtPreviewAddress.Enabled = False
        Me.txtPreviewAddress.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtPreviewAddress.Location = New System.Drawing.Point(10, 0)
        Me.txtPreviewAddress.Multiline = True
        Me.txtPreviewAddress.Name = "txtPreviewAddress"
        Me.txtPreviewAddress.ReadOnly = True
        Me.txtPreviewAddress.RefreshWindow = Nothing
        Me.txtPreviewAddress.Size = New System.Drawing.Size(92, 195)
        Me.txtPreviewAddress.TabIndex = 13
        Me.txtPreviewAddress.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPreviewAddress.TextIdent = ""
        Me.txtPreviewAddress.UnitNo = -1
        '
        'splPreviewLeftMarginAddress
        '
        Me.splPreviewLeftMarginAddress.Enabled = False
        Me.splPreviewLeftMarginAddress.Location = New System.Drawing.Point(7, 0)
        Me.splPreviewLeftMarginAddress.Name = "splPreviewLeftMarginAddress"
        Me.splPreviewLeftMarginAddress.Size = New System.Drawing.Size(3, 195)
        Me.splPreviewLeftMarginAddress.TabIndex = 12
        Me.splPreviewLeftMarginAddress.TabStop = False
        '
        'splPreviewDataRightMargin
        '
        Me.splPreviewDataRightMargin.Dock = System.Windows.Forms.DockStyle.Right
        Me.splPreviewDataRightMargin.Location = New System.Drawing.Point(933, 0)
        Me.splPreviewDataRightMargin.Name = "splPreviewDataRightMargin"
        Me.splPreviewDataRightMargin.Size = New System.Drawing.Size(3, 195)
        Me.splPreviewDataRightMargin.TabIndex = 11
        Me.splPreviewDataRightMargin.TabStop = False
        '
        'pnlPreviewLeftMargin
        '
        Me.pnlPreviewLeftMargin.BackColor = System.Drawing.SystemColors.Control
        Me.pnlPreviewLeftMargin.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlPreviewLeftMargin.Location = New System.Drawing.Point(0, 0)
        Me.pnlPreviewLeftMargin.Name = "pnlPreviewLeftMargin"
        Me.pnlPreviewLeftMargin.Size = New System.Drawing.Size(7, 195)
        Me.pnlPreviewLeftMargin.TabIndex = 0
        '
        'pnlFooter
        '
        Me.pnlFooter.BackColor = System.Drawing.SystemColors.Control
        Me.pnlFooter.Controls.Add(Me.btnCancel)
        Me.pnlFooter.Controls.Add(Me.btnOK)
        Me.pnlFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlFooter.Location = New System.Drawing.Point(0, 586)
        Me.pnlFooter.Name = "pnlFooter"
        Me.pnlFooter.Size = New System.Drawing.Size(936, 50)
        Me.pnlFooter.TabIndex = 0
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Location = New System.Drawing.Point(848, 6)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(80, 40)
        Me.btnCancel.TabIndex = 5
        Me.btnCancel.Text = "キャンセル"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Location = New System.Drawing.Point(762, 6)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(80, 40)
        Me.btnOK.TabIndex = 4
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'tcNormal
        '
        Me.tcNormal.Alignment = System.Windows.Forms.TabAlignment.Bottom
        Me.tcNormal.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tcNormal.Controls.Add(Me.tabSettingOutputData)
        Me.tcNormal.Location = New System.Drawing.Point(0, 27)
        Me.tcNormal.Margin = New System.Windows.Forms.Padding(0)
        Me.tcNormal.Multiline = True
        Me.tcNormal.Name = "tcNormal"
        Me.tcNormal.SelectedIndex = 0
        Me.tcNormal.Size = New System.Drawing.Size(944, 662)
        Me.tcNormal.TabIndex = 1
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 666)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(944, 22)
        Me.StatusStrip1.TabIndex = 2
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'BtnSettingOutput
        '
        Me.BtnSettingOutput.Location = New System.Drawing.Point(14, 5)
        Me.BtnSettingOutput.Name = "BtnSettingOutput"
        Me.BtnSettingOutput.Size = New System.Drawing.Size(120, 20)
        Me.BtnSettingOutput.TabIndex = 6
        Me.BtnSettingOutput.Text = "出力設定"
        Me.BtnSettingOutput.UseVisualStyleBackColor = True
        '
        'splDataPreview
        '
        Me.splDataPreview.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.splDataPreview.Location = New System.Drawing.Point(0, 388)
        Me.splDataPreview.Name = "splDataPreview"
        Me.splDataPreview.Size = New System.Drawing.Size(936, 3)
        Me.splDataPreview.TabIndex = 5
        Me.splDataPreview.TabStop = False
        '
        'SettingForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.Controls.Add(Me.BtnSettingOutput)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.tcNormal)
        Me.Name = "SettingForm"
        Me.Size = New System.Drawing.Size(944, 688)
        Me.tabSettingOutputData.ResumeLayout(False)
        Me.pnlPreview.ResumeLayout(False)
        Me.pnlPreview.PerformLayout()
        Me.pnlFooter.ResumeLayout(False)
        Me.tcNormal.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tabSettingOutputData As System.Windows.Forms.TabPage
    Friend WithEvents pnlOutputDataList As System.Windows.Forms.Panel
    Friend WithEvents pnlPreview As System.Windows.Forms.Panel
    Friend WithEvents pnlPreviewLeftMargin As System.Windows.Forms.Panel
    Friend WithEvents pnlFooter As System.Windows.Forms.Panel
    Friend WithEvents tcNormal As System.Windows.Forms.TabControl
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents splPreviewDataRightMargin As System.Windows.Forms.Splitter
    Friend WithEvents splPreviewLeftMarginAddress As System.Windows.Forms.Splitter
    Friend WithEvents splPreviewAddressData As System.Windows.Forms.Splitter
    Friend WithEvents txtPreviewAddress As FZ_CustomControl.TextBoxEx
    Friend WithEvents txtPreviewData As FZ_CustomControl.TextBoxEx
    Friend WithEvents vsbPreview As System.Windows.Forms.VScrollBar
    Friend WithEvents pnlPreviewRightMargin As System.Windows.Forms.Panel
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents BtnSettingOutput As System.Windows.Forms.Button
    Friend WithEvents splDataPreview As System.Windows.Forms.Splitter
End Class
