<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class SettingForm
    Inherits ProcItemDialog.ProcItemSettingForm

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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.tcNormal = New System.Windows.Forms.TabControl()
        Me.tabSettingOutputData = New System.Windows.Forms.TabPage()
        Me.pnlOutputDataList = New System.Windows.Forms.Panel()
        Me.lblTotalByte = New System.Windows.Forms.Label()
        Me.splDataPreview = New System.Windows.Forms.Splitter()
        Me.pnlPreview = New System.Windows.Forms.Panel()
        Me.pnlPreviewString = New System.Windows.Forms.Panel()
        Me.vsbPreviewString = New System.Windows.Forms.VScrollBar()
        Me.txtPreviewString = New FZ_CustomControl.TextBoxEx()
        Me.pnlPreviewBinary = New System.Windows.Forms.Panel()
        Me.vsbPreviewBinary = New System.Windows.Forms.VScrollBar()
        Me.txtPreviewData = New FZ_CustomControl.TextBoxEx()
        Me.txtPreviewAddress = New FZ_CustomControl.TextBoxEx()
        Me.splPreviewDataRightMargin = New System.Windows.Forms.Splitter()
        Me.pnlPreviewRightMargin = New System.Windows.Forms.Panel()
        Me.splPreviewLeftMarginData = New System.Windows.Forms.Splitter()
        Me.pnlPreviewLeftMargin = New System.Windows.Forms.Panel()
        Me.splPreviewFooter = New System.Windows.Forms.Splitter()
        Me.pnlFooter = New System.Windows.Forms.Panel()
        Me.Btn_Can = New System.Windows.Forms.Button()
        Me.Btn_Ok = New System.Windows.Forms.Button()
        Me.BtnSettingOutput = New System.Windows.Forms.Button()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lgFileName = New System.Windows.Forms.TextBox()
        Me.btnLogFile = New System.Windows.Forms.Button()
        Me.chkAddHeader = New FZ_CustomControl.CheckBoxEx()
        Me.lblFileName = New System.Windows.Forms.Label()
        Me.tcNormal.SuspendLayout()
        Me.tabSettingOutputData.SuspendLayout()
        Me.pnlOutputDataList.SuspendLayout()
        Me.pnlPreview.SuspendLayout()
        Me.pnlPreviewString.SuspendLayout()
        Me.pnlPreviewBinary.SuspendLayout()
        Me.pnlFooter.SuspendLayout()
        Me.SuspendLayout()
        '
        'tcNormal
        '
        Me.tcNormal.Alignment = System.Windows.Forms.TabAlignment.Bottom
        Me.tcNormal.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tcNormal.Controls.Add(Me.tabSettingOutputData)
        Me.tcNormal.ItemSize = New System.Drawing.Size(80, 18)
        Me.tcNormal.Location = New System.Drawing.Point(0, 26)
        Me.tcNormal.Margin = New System.Windows.Forms.Padding(0)
        Me.tcNormal.Name = "tcNormal"
        Me.tcNormal.Padding = New System.Drawing.Point(0, 0)
        Me.tcNormal.SelectedIndex = 0
        Me.tcNormal.Size = New System.Drawing.Size(944, 662)
        Me.tcNormal.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.tcNormal.TabIndex = 0
        '
        'tabSettingOutputData
        '
        Me.tabSettingOutputData.BackColor = System.Drawing.SystemColors.Control
        Me.tabSettingOutputData.Controls.Add(Me.pnlOutputDataList)
        Me.tabSettingOutputData.Controls.Add(Me.splDataPreview)
        Me.tabSettingOutputData.Controls.Add(Me.pnlPreview)
        Me.tabSettingOutputData.Controls.Add(Me.splPreviewFooter)
        Me.tabSettingOutputData.Controls.Add(Me.pnlFooter)
        Me.tabSettingOutputData.Location = New System.Drawing.Point(4, 4)
        Me.tabSettingOutputData.Name = "tabSettingOutputData"
        Me.tabSettingOutputData.Size = New System.Drawing.Size(936, 636)
        Me.tabSettingOutputData.TabIndex = 1
        Me.tabSettingOutputData.Text = "出力データ　"
        '
        'pnlOutputDataList
        '
        Me.pnlOutputDataList.BackColor = System.Drawing.SystemColors.Control
        Me.pnlOutputDataList.Controls.Add(Me.lblTotalByte)
        Me.pnlOutputDataList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlOutputDataList.Location = New System.Drawing.Point(0, 0)
        Me.pnlOutputDataList.Name = "pnlOutputDataList"
        Me.pnlOutputDataList.Size = New System.Drawing.Size(936, 385)
        Me.pnlOutputDataList.TabIndex = 4
        '
        'lblTotalByte
        '
        Me.lblTotalByte.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTotalByte.AutoSize = True
        Me.lblTotalByte.Location = New System.Drawing.Point(863, 357)
        Me.lblTotalByte.Name = "lblTotalByte"
        Me.lblTotalByte.Size = New System.Drawing.Size(38, 12)
        Me.lblTotalByte.TabIndex = 1
        Me.lblTotalByte.Text = "Label1"
        '
        'splDataPreview
        '
        Me.splDataPreview.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.splDataPreview.Location = New System.Drawing.Point(0, 385)
        Me.splDataPreview.Name = "splDataPreview"
        Me.splDataPreview.Size = New System.Drawing.Size(936, 3)
        Me.splDataPreview.TabIndex = 3
        Me.splDataPreview.TabStop = False
        '
        'pnlPreview
        '
        Me.pnlPreview.Controls.Add(Me.pnlPreviewString)
        Me.pnlPreview.Controls.Add(Me.pnlPreviewBinary)
        Me.pnlPreview.Controls.Add(Me.splPreviewDataRightMargin)
        Me.pnlPreview.Controls.Add(Me.pnlPreviewRightMargin)
        Me.pnlPreview.Controls.Add(Me.splPreviewLeftMarginData)
        Me.pnlPreview.Controls.Add(Me.pnlPreviewLeftMargin)
        Me.pnlPreview.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlPreview.Location = New System.Drawing.Point(0, 388)
        Me.pnlPreview.Name = "pnlPreview"
        Me.pnlPreview.Size = New System.Drawing.Size(936, 195)
        Me.pnlPreview.TabIndex = 2
        '
        'pnlPreviewString
        '
        Me.pnlPreviewString.Controls.Add(Me.vsbPreviewString)
        Me.pnlPreviewString.Controls.Add(Me.txtPreviewString)
        Me.pnlPreviewString.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlPreviewString.Location = New System.Drawing.Point(10, 0)
        Me.pnlPreviewString.Name = "pnlPreviewString"
        Me.pnlPreviewString.Size = New System.Drawing.Size(450, 195)
        Me.pnlPreviewString.TabIndex = 5
        '
        'vsbPreviewString
        '
        Me.vsbPreviewString.Dock = System.Windows.Forms.DockStyle.Right
        Me.vsbPreviewString.Location = New System.Drawing.Point(433, 0)
        Me.vsbPreviewString.Name = "vsbPreviewString"
        Me.vsbPreviewString.Size = New System.Drawing.Size(17, 195)
        Me.vsbPreviewString.TabIndex = 1
        '
        'txtPreviewString
        '
        Me.txtPreviewString.BackColor = System.Drawing.Color.White
        Me.txtPreviewString.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPreviewString.DataIdent = ""
        Me.txtPreviewString.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.txtPreviewString.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtPreviewString.DoSubClass = False
        Me.txtPreviewString.Enabled = False
        Me.txtPreviewString.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtPreviewString.HideSelection = False
        Me.txtPreviewString.Location = New System.Drawing.Point(0, 0)
        Me.txtPreviewString.Multiline = True
        Me.txtPreviewString.Name = "txtPreviewString"
        Me.txtPreviewString.ReadOnly = True
        Me.txtPreviewString.RefreshWindow = Nothing
        Me.txtPreviewString.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtPreviewString.Size = New System.Drawing.Size(450, 195)
        Me.txtPreviewString.TabIndex = 0
        Me.txtPreviewString.TextIdent = ""
        Me.txtPreviewString.UnitNo = -1
        '
        'pnlPreviewBinary
        '
        Me.pnlPreviewBinary.Controls.Add(Me.vsbPreviewBinary)
        Me.pnlPreviewBinary.Controls.Add(Me.txtPreviewData)
        Me.pnlPreviewBinary.Controls.Add(Me.txtPreviewAddress)
        Me.pnlPreviewBinary.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlPreviewBinary.Location = New System.Drawing.Point(460, 0)
        Me.pnlPreviewBinary.Name = "pnlPreviewBinary"
        Me.pnlPreviewBinary.Size = New System.Drawing.Size(460, 195)
        Me.pnlPreviewBinary.TabIndex = 4
        '
        'vsbPreviewBinary
        '
        Me.vsbPreviewBinary.Dock = System.Windows.Forms.DockStyle.Right
        Me.vsbPreviewBinary.Location = New System.Drawing.Point(443, 0)
        Me.vsbPreviewBinary.Name = "vsbPreviewBinary"
        Me.vsbPreviewBinary.Size = New System.Drawing.Size(17, 195)
        Me.vsbPreviewBinary.TabIndex = 4
        '
        'txtPreviewData
        '
        Me.txtPreviewData.BackColor = System.Drawing.Color.White
        Me.txtPreviewData.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPreviewData.DataIdent = ""
        Me.txtPreviewData.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.txtPreviewData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtPreviewData.DoSubClass = False
        Me.txtPreviewData.Enabled = False
        Me.txtPreviewData.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtPreviewData.HideSelection = False
        Me.txtPreviewData.Location = New System.Drawing.Point(75, 0)
        Me.txtPreviewData.Multiline = True
        Me.txtPreviewData.Name = "txtPreviewData"
        Me.txtPreviewData.ReadOnly = True
        Me.txtPreviewData.RefreshWindow = Nothing
        Me.txtPreviewData.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtPreviewData.Size = New System.Drawing.Size(385, 195)
        Me.txtPreviewData.TabIndex = 3
        Me.txtPreviewData.TextIdent = ""
        Me.txtPreviewData.UnitNo = -1
        '
        'txtPreviewAddress
        '
        Me.txtPreviewAddress.BackColor = System.Drawing.Color.White
        Me.txtPreviewAddress.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPreviewAddress.DataIdent = ""
        Me.txtPreviewAddress.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.txtPreviewAddress.Dock = System.Windows.Forms.DockStyle.Left
        Me.txtPreviewAddress.DoSubClass = False
        Me.txtPreviewAddress.Enabled = False
        Me.txtPreviewAddress.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtPreviewAddress.Location = New System.Drawing.Point(0, 0)
        Me.txtPreviewAddress.Multiline = True
        Me.txtPreviewAddress.Name = "txtPreviewAddress"
        Me.txtPreviewAddress.ReadOnly = True
        Me.txtPreviewAddress.RefreshWindow = Nothing
        Me.txtPreviewAddress.Size = New System.Drawing.Size(75, 195)
        Me.txtPreviewAddress.TabIndex = 2
        Me.txtPreviewAddress.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPreviewAddress.TextIdent = ""
        Me.txtPreviewAddress.UnitNo = -1
        '
        'splPreviewDataRightMargin
        '
        Me.splPreviewDataRightMargin.Dock = System.Windows.Forms.DockStyle.Right
        Me.splPreviewDataRightMargin.Enabled = False
        Me.splPreviewDataRightMargin.Location = New System.Drawing.Point(920, 0)
        Me.splPreviewDataRightMargin.Name = "splPreviewDataRightMargin"
        Me.splPreviewDataRightMargin.Size = New System.Drawing.Size(3, 195)
        Me.splPreviewDataRightMargin.TabIndex = 3
        Me.splPreviewDataRightMargin.TabStop = False
        '
        'pnlPreviewRightMargin
        '
        Me.pnlPreviewRightMargin.BackColor = System.Drawing.SystemColors.Control
        Me.pnlPreviewRightMargin.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlPreviewRightMargin.Location = New System.Drawing.Point(923, 0)
        Me.pnlPreviewRightMargin.Name = "pnlPreviewRightMargin"
        Me.pnlPreviewRightMargin.Size = New System.Drawing.Size(13, 195)
        Me.pnlPreviewRightMargin.TabIndex = 2
        '
        'splPreviewLeftMarginData
        '
        Me.splPreviewLeftMarginData.Enabled = False
        Me.splPreviewLeftMarginData.Location = New System.Drawing.Point(7, 0)
        Me.splPreviewLeftMarginData.Name = "splPreviewLeftMarginData"
        Me.splPreviewLeftMarginData.Size = New System.Drawing.Size(3, 195)
        Me.splPreviewLeftMarginData.TabIndex = 1
        Me.splPreviewLeftMarginData.TabStop = False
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
        'splPreviewFooter
        '
        Me.splPreviewFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.splPreviewFooter.Enabled = False
        Me.splPreviewFooter.Location = New System.Drawing.Point(0, 583)
        Me.splPreviewFooter.Name = "splPreviewFooter"
        Me.splPreviewFooter.Size = New System.Drawing.Size(936, 3)
        Me.splPreviewFooter.TabIndex = 1
        Me.splPreviewFooter.TabStop = False
        '
        'pnlFooter
        '
        Me.pnlFooter.Controls.Add(Me.Btn_Can)
        Me.pnlFooter.Controls.Add(Me.Btn_Ok)
        Me.pnlFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlFooter.Location = New System.Drawing.Point(0, 586)
        Me.pnlFooter.Name = "pnlFooter"
        Me.pnlFooter.Size = New System.Drawing.Size(936, 50)
        Me.pnlFooter.TabIndex = 0
        '
        'Btn_Can
        '
        Me.Btn_Can.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Btn_Can.Location = New System.Drawing.Point(844, 3)
        Me.Btn_Can.Name = "Btn_Can"
        Me.Btn_Can.Size = New System.Drawing.Size(80, 40)
        Me.Btn_Can.TabIndex = 16
        Me.Btn_Can.Text = "キャンセル"
        Me.Btn_Can.UseVisualStyleBackColor = True
        '
        'Btn_Ok
        '
        Me.Btn_Ok.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Btn_Ok.Location = New System.Drawing.Point(756, 3)
        Me.Btn_Ok.Name = "Btn_Ok"
        Me.Btn_Ok.Size = New System.Drawing.Size(80, 40)
        Me.Btn_Ok.TabIndex = 15
        Me.Btn_Ok.Text = "OK"
        Me.Btn_Ok.UseVisualStyleBackColor = True
        '
        'BtnSettingOutput
        '
        Me.BtnSettingOutput.Location = New System.Drawing.Point(14, 3)
        Me.BtnSettingOutput.Name = "BtnSettingOutput"
        Me.BtnSettingOutput.Size = New System.Drawing.Size(120, 20)
        Me.BtnSettingOutput.TabIndex = 5
        Me.BtnSettingOutput.Text = "出力設定"
        Me.BtnSettingOutput.UseVisualStyleBackColor = True
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 666)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(944, 22)
        Me.StatusStrip1.TabIndex = 1
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(162, 20, 50, 10)
        Me.Panel1.Size = New System.Drawing.Size(830, 52)
        Me.Panel1.TabIndex = 3
        '
        'lgFileName
        '
        Me.lgFileName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lgFileName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lgFileName.Location = New System.Drawing.Point(162, 20)
        Me.lgFileName.Name = "lgFileName"
        Me.lgFileName.ReadOnly = True
        Me.lgFileName.Size = New System.Drawing.Size(618, 19)
        Me.lgFileName.TabIndex = 0
        '
        'btnLogFile
        '
        Me.btnLogFile.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnLogFile.Location = New System.Drawing.Point(780, 20)
        Me.btnLogFile.Name = "btnLogFile"
        Me.btnLogFile.Size = New System.Drawing.Size(27, 23)
        Me.btnLogFile.TabIndex = 1
        Me.btnLogFile.Text = "..."
        Me.btnLogFile.UseVisualStyleBackColor = True
        '
        'chkAddHeader
        '
        Me.chkAddHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkAddHeader.DataIdent = ""
        Me.chkAddHeader.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.chkAddHeader.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkAddHeader.Location = New System.Drawing.Point(42, 58)
        Me.chkAddHeader.Name = "chkAddHeader"
        Me.chkAddHeader.RefreshWindow = Nothing
        Me.chkAddHeader.Size = New System.Drawing.Size(774, 21)
        Me.chkAddHeader.TabIndex = 2
        Me.chkAddHeader.Text = "AddHeader"
        Me.chkAddHeader.TextIdent = ""
        Me.chkAddHeader.UnitNo = -1
        Me.chkAddHeader.UseVisualStyleBackColor = True
        Me.chkAddHeader.ValueOff = 0
        Me.chkAddHeader.ValueOn = 1
        '
        'lblFileName
        '
        Me.lblFileName.Location = New System.Drawing.Point(12, 24)
        Me.lblFileName.Name = "lblFileName"
        Me.lblFileName.Size = New System.Drawing.Size(150, 23)
        Me.lblFileName.TabIndex = 0
        '
        'SettingForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Controls.Add(Me.BtnSettingOutput)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.tcNormal)
        Me.Name = "SettingForm"
        Me.Size = New System.Drawing.Size(944, 688)
        Me.tcNormal.ResumeLayout(False)
        Me.tabSettingOutputData.ResumeLayout(False)
        Me.pnlOutputDataList.ResumeLayout(False)
        Me.pnlOutputDataList.PerformLayout()
        Me.pnlPreview.ResumeLayout(False)
        Me.pnlPreviewString.ResumeLayout(False)
        Me.pnlPreviewString.PerformLayout()
        Me.pnlPreviewBinary.ResumeLayout(False)
        Me.pnlPreviewBinary.PerformLayout()
        Me.pnlFooter.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tcNormal As System.Windows.Forms.TabControl
    Friend WithEvents tabSettingOutputData As System.Windows.Forms.TabPage
    Friend WithEvents pnlFooter As System.Windows.Forms.Panel
    Friend WithEvents pnlPreview As System.Windows.Forms.Panel
    Friend WithEvents splPreviewFooter As System.Windows.Forms.Splitter
    Friend WithEvents pnlOutputDataList As System.Windows.Forms.Panel
    Friend WithEvents splDataPreview As System.Windows.Forms.Splitter
    Friend WithEvents splPreviewDataRightMargin As System.Windows.Forms.Splitter
    Friend WithEvents pnlPreviewRightMargin As System.Windows.Forms.Panel
    Friend WithEvents splPreviewLeftMarginData As System.Windows.Forms.Splitter
    Friend WithEvents pnlPreviewLeftMargin As System.Windows.Forms.Panel
    Friend WithEvents pnlPreviewString As System.Windows.Forms.Panel
    Friend WithEvents pnlPreviewBinary As System.Windows.Forms.Panel
    Friend WithEvents txtPreviewData As FZ_CustomControl.TextBoxEx
    Friend WithEvents txtPreviewAddress As FZ_CustomControl.TextBoxEx
    Friend WithEvents txtPreviewString As FZ_CustomControl.TextBoxEx
    Friend WithEvents vsbPreviewString As System.Windows.Forms.VScrollBar
    Friend WithEvents vsbPreviewBinary As System.Windows.Forms.VScrollBar
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents BtnSettingOutput As System.Windows.Forms.Button
    Friend WithEvents Btn_Can As System.Windows.Forms.Button
    Friend WithEvents Btn_Ok As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lgFileName As System.Windows.Forms.TextBox
    Friend WithEvents btnLogFile As System.Windows.Forms.Button
    Friend WithEvents chkAddHeader As FZ_CustomControl.CheckBoxEx
    Friend WithEvents lblFileName As System.Windows.Forms.Label
    Friend WithEvents lblTotalByte As System.Windows.Forms.Label
End Class
