<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SettingForm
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
        Dim ListViewItem1 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("0")
        Me.tcNormal = New System.Windows.Forms.TabControl
        Me.tabSettingOutputData = New System.Windows.Forms.TabPage
        Me.pnlOutputDataList = New System.Windows.Forms.Panel
        Me.splDataPreview = New System.Windows.Forms.Splitter
        Me.pnlPreview = New System.Windows.Forms.Panel
        Me.vsbPreview = New System.Windows.Forms.VScrollBar
        Me.lstParallelPreview = New System.Windows.Forms.ListView
        Me.colNo = New System.Windows.Forms.ColumnHeader
        Me.col15 = New System.Windows.Forms.ColumnHeader
        Me.col14 = New System.Windows.Forms.ColumnHeader
        Me.col13 = New System.Windows.Forms.ColumnHeader
        Me.col12 = New System.Windows.Forms.ColumnHeader
        Me.col11 = New System.Windows.Forms.ColumnHeader
        Me.col10 = New System.Windows.Forms.ColumnHeader
        Me.col9 = New System.Windows.Forms.ColumnHeader
        Me.col8 = New System.Windows.Forms.ColumnHeader
        Me.col7 = New System.Windows.Forms.ColumnHeader
        Me.col6 = New System.Windows.Forms.ColumnHeader
        Me.col5 = New System.Windows.Forms.ColumnHeader
        Me.col4 = New System.Windows.Forms.ColumnHeader
        Me.col3 = New System.Windows.Forms.ColumnHeader
        Me.col2 = New System.Windows.Forms.ColumnHeader
        Me.col1 = New System.Windows.Forms.ColumnHeader
        Me.col0 = New System.Windows.Forms.ColumnHeader
        Me.colDec = New System.Windows.Forms.ColumnHeader
        Me.colHex = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.pnlPreviewRightMargin = New System.Windows.Forms.Panel
        Me.pnlPreviewLeftMargin = New System.Windows.Forms.Panel
        Me.splPreviewFooter = New System.Windows.Forms.Splitter
        Me.pnlFooter = New System.Windows.Forms.Panel
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.tcNormal.SuspendLayout()
        Me.tabSettingOutputData.SuspendLayout()
        Me.pnlPreview.SuspendLayout()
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
        Me.tcNormal.Location = New System.Drawing.Point(0, 0)
        Me.tcNormal.Name = "tcNormal"
        Me.tcNormal.SelectedIndex = 0
        Me.tcNormal.Size = New System.Drawing.Size(944, 690)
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
        Me.tabSettingOutputData.Padding = New System.Windows.Forms.Padding(3)
        Me.tabSettingOutputData.Size = New System.Drawing.Size(936, 664)
        Me.tabSettingOutputData.TabIndex = 0
        Me.tabSettingOutputData.Text = "OutputData"
        '
        'pnlOutputDataList
        '
        Me.pnlOutputDataList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlOutputDataList.Location = New System.Drawing.Point(3, 3)
        Me.pnlOutputDataList.Name = "pnlOutputDataList"
        Me.pnlOutputDataList.Size = New System.Drawing.Size(930, 407)
        Me.pnlOutputDataList.TabIndex = 4
        '
        'splDataPreview
        '
        Me.splDataPreview.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.splDataPreview.Location = New System.Drawing.Point(3, 410)
        Me.splDataPreview.Name = "splDataPreview"
        Me.splDataPreview.Size = New System.Drawing.Size(930, 3)
        Me.splDataPreview.TabIndex = 3
        Me.splDataPreview.TabStop = False
        '
        'pnlPreview
        '
        Me.pnlPreview.BackColor = System.Drawing.Color.White
        Me.pnlPreview.Controls.Add(Me.vsbPreview)
        Me.pnlPreview.Controls.Add(Me.lstParallelPreview)
        Me.pnlPreview.Controls.Add(Me.pnlPreviewRightMargin)
        Me.pnlPreview.Controls.Add(Me.pnlPreviewLeftMargin)
        Me.pnlPreview.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlPreview.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.pnlPreview.ForeColor = System.Drawing.SystemColors.Window
        Me.pnlPreview.Location = New System.Drawing.Point(3, 413)
        Me.pnlPreview.Name = "pnlPreview"
        Me.pnlPreview.Size = New System.Drawing.Size(930, 195)
        Me.pnlPreview.TabIndex = 2
        '
        'vsbPreview
        '
        Me.vsbPreview.Dock = System.Windows.Forms.DockStyle.Right
        Me.vsbPreview.Location = New System.Drawing.Point(899, 0)
        Me.vsbPreview.Name = "vsbPreview"
        Me.vsbPreview.Size = New System.Drawing.Size(20, 195)
        Me.vsbPreview.TabIndex = 3
        '
        'lstParallelPreview
        '
        Me.lstParallelPreview.BackColor = System.Drawing.Color.White
        Me.lstParallelPreview.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colNo, Me.col15, Me.col14, Me.col13, Me.col12, Me.col11, Me.col10, Me.col9, Me.col8, Me.col7, Me.col6, Me.col5, Me.col4, Me.col3, Me.col2, Me.col1, Me.col0, Me.colDec, Me.colHex, Me.ColumnHeader1})
        Me.lstParallelPreview.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstParallelPreview.Enabled = False
        Me.lstParallelPreview.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lstParallelPreview.FullRowSelect = True
        Me.lstParallelPreview.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lstParallelPreview.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem1})
        Me.lstParallelPreview.Location = New System.Drawing.Point(11, 0)
        Me.lstParallelPreview.Name = "lstParallelPreview"
        Me.lstParallelPreview.Size = New System.Drawing.Size(908, 195)
        Me.lstParallelPreview.TabIndex = 2
        Me.lstParallelPreview.UseCompatibleStateImageBehavior = False
        Me.lstParallelPreview.View = System.Windows.Forms.View.Details
        '
        'colNo
        '
        Me.colNo.Text = "出力回数"
        Me.colNo.Width = 140
        '
        'col15
        '
        Me.col15.Text = "15"
        Me.col15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.col15.Width = 26
        '
        'col14
        '
        Me.col14.Text = "14"
        Me.col14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.col14.Width = 26
        '
        'col13
        '
        Me.col13.Text = "13"
        Me.col13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.col13.Width = 26
        '
        'col12
        '
        Me.col12.Text = "12"
        Me.col12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.col12.Width = 26
        '
        'col11
        '
        Me.col11.Text = "11"
        Me.col11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.col11.Width = 26
        '
        'col10
        '
        Me.col10.Text = "10"
        Me.col10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.col10.Width = 26
        '
        'col9
        '
        Me.col9.Text = "9"
        Me.col9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.col9.Width = 26
        '
        'col8
        '
        Me.col8.Text = "8"
        Me.col8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.col8.Width = 26
        '
        'col7
        '
        Me.col7.Text = "7"
        Me.col7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.col7.Width = 26
        '
        'col6
        '
        Me.col6.Text = "6"
        Me.col6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.col6.Width = 26
        '
        'col5
        '
        Me.col5.Text = "5"
        Me.col5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.col5.Width = 26
        '
        'col4
        '
        Me.col4.Text = "4"
        Me.col4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.col4.Width = 26
        '
        'col3
        '
        Me.col3.Text = "3"
        Me.col3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.col3.Width = 26
        '
        'col2
        '
        Me.col2.Text = "2"
        Me.col2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.col2.Width = 26
        '
        'col1
        '
        Me.col1.Text = "1"
        Me.col1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.col1.Width = 26
        '
        'col0
        '
        Me.col0.Text = "0"
        Me.col0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.col0.Width = 26
        '
        'colDec
        '
        Me.colDec.Text = "値(DEC)"
        Me.colDec.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.colDec.Width = 110
        '
        'colHex
        '
        Me.colHex.Text = "値(HEX)"
        Me.colHex.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.colHex.Width = 110
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = ""
        Me.ColumnHeader1.Width = 215
        '
        'pnlPreviewRightMargin
        '
        Me.pnlPreviewRightMargin.BackColor = System.Drawing.SystemColors.Control
        Me.pnlPreviewRightMargin.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlPreviewRightMargin.Location = New System.Drawing.Point(919, 0)
        Me.pnlPreviewRightMargin.Name = "pnlPreviewRightMargin"
        Me.pnlPreviewRightMargin.Size = New System.Drawing.Size(11, 195)
        Me.pnlPreviewRightMargin.TabIndex = 1
        '
        'pnlPreviewLeftMargin
        '
        Me.pnlPreviewLeftMargin.BackColor = System.Drawing.SystemColors.Control
        Me.pnlPreviewLeftMargin.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlPreviewLeftMargin.Location = New System.Drawing.Point(0, 0)
        Me.pnlPreviewLeftMargin.Name = "pnlPreviewLeftMargin"
        Me.pnlPreviewLeftMargin.Size = New System.Drawing.Size(11, 195)
        Me.pnlPreviewLeftMargin.TabIndex = 0
        '
        'splPreviewFooter
        '
        Me.splPreviewFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.splPreviewFooter.Enabled = False
        Me.splPreviewFooter.Location = New System.Drawing.Point(3, 608)
        Me.splPreviewFooter.Name = "splPreviewFooter"
        Me.splPreviewFooter.Size = New System.Drawing.Size(930, 3)
        Me.splPreviewFooter.TabIndex = 1
        Me.splPreviewFooter.TabStop = False
        '
        'pnlFooter
        '
        Me.pnlFooter.Controls.Add(Me.btnCancel)
        Me.pnlFooter.Controls.Add(Me.btnOK)
        Me.pnlFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlFooter.Location = New System.Drawing.Point(3, 611)
        Me.pnlFooter.Name = "pnlFooter"
        Me.pnlFooter.Size = New System.Drawing.Size(930, 50)
        Me.pnlFooter.TabIndex = 0
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Location = New System.Drawing.Point(848, 6)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(80, 40)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "キャンセル"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Location = New System.Drawing.Point(760, 6)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(80, 40)
        Me.btnOK.TabIndex = 0
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 666)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(944, 22)
        Me.StatusStrip1.TabIndex = 2
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'SettingForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.tcNormal)
        Me.Name = "SettingForm"
        Me.Size = New System.Drawing.Size(944, 688)
        Me.tcNormal.ResumeLayout(False)
        Me.tabSettingOutputData.ResumeLayout(False)
        Me.pnlPreview.ResumeLayout(False)
        Me.pnlFooter.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tcNormal As System.Windows.Forms.TabControl
    Friend WithEvents tabSettingOutputData As System.Windows.Forms.TabPage
    Friend WithEvents pnlFooter As System.Windows.Forms.Panel
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents pnlPreview As System.Windows.Forms.Panel
    Friend WithEvents splPreviewFooter As System.Windows.Forms.Splitter
    Friend WithEvents pnlPreviewRightMargin As System.Windows.Forms.Panel
    Friend WithEvents pnlPreviewLeftMargin As System.Windows.Forms.Panel
    Friend WithEvents pnlOutputDataList As System.Windows.Forms.Panel
    Friend WithEvents splDataPreview As System.Windows.Forms.Splitter
    Friend WithEvents vsbPreview As System.Windows.Forms.VScrollBar
    Friend WithEvents lstParallelPreview As System.Windows.Forms.ListView
    Friend WithEvents colNo As System.Windows.Forms.ColumnHeader
    Friend WithEvents col15 As System.Windows.Forms.ColumnHeader
    Friend WithEvents col14 As System.Windows.Forms.ColumnHeader
    Friend WithEvents col13 As System.Windows.Forms.ColumnHeader
    Friend WithEvents col12 As System.Windows.Forms.ColumnHeader
    Friend WithEvents col11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents col10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents col9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents col8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents col7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents col6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents col5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents col4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents col3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents col2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents col1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents col0 As System.Windows.Forms.ColumnHeader
    Friend WithEvents colDec As System.Windows.Forms.ColumnHeader
    Friend WithEvents colHex As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip

End Class
