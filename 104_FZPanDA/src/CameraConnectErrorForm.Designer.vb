<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CameraConnectErrorForm
    Inherits FZ_FormBase.FZ_FormBase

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
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle1 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle7 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle8 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle9 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle10 = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle2 = New System.Windows.Forms.DataGridViewCellStyle()
        Me.lblErrorMessage = New System.Windows.Forms.Label()
        Me.dgvErrorDetail = New System.Windows.Forms.DataGridView()
        Me.colCause = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCH0 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCH1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCH2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCH3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCH4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCH5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCH6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCH7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnOK = New FZ_CustomControl.ImageButton()
        Me.btnErrorDetail = New FZ_CustomControl.ImageButton()
        Me.dgvErrorDetail_CXP = New System.Windows.Forms.DataGridView()
        Me.colCamera = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colConnection = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colMajority = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col8B10B = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colCommandCRC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colStreamCRC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dgvErrorDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvErrorDetail_CXP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblErrorMessage
        '
        Me.lblErrorMessage.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblErrorMessage.Location = New System.Drawing.Point(12, 17)
        Me.lblErrorMessage.Name = "lblErrorMessage"
        Me.lblErrorMessage.Size = New System.Drawing.Size(443, 75)
        Me.lblErrorMessage.TabIndex = 17
        Me.lblErrorMessage.Text = "ライン0" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "カメラの接続状態に異常が検知されました。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "電源をOFFし、カ" & _
            "メラの接続状態を確認してください。"
        '
        'dgvErrorDetail
        '
        Me.dgvErrorDetail.AllowUserToAddRows = False
        Me.dgvErrorDetail.AllowUserToDeleteRows = False
        Me.dgvErrorDetail.AllowUserToResizeColumns = False
        Me.dgvErrorDetail.AllowUserToResizeRows = False
        Me.dgvErrorDetail.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgvErrorDetail.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgvErrorDetail.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colCause, Me.colCH0, Me.colCH1, Me.colCH2, Me.colCH3, Me.colCH4, Me.colCH5, Me.colCH6, Me.colCH7})
        Me.dgvErrorDetail.Enabled = False
        Me.dgvErrorDetail.Location = New System.Drawing.Point(15, 149)
        Me.dgvErrorDetail.Name = "dgvErrorDetail"
        Me.dgvErrorDetail.ReadOnly = True
        Me.dgvErrorDetail.RowHeadersVisible = False
        Me.dgvErrorDetail.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dgvErrorDetail.RowTemplate.Height = 21
        Me.dgvErrorDetail.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.dgvErrorDetail.Size = New System.Drawing.Size(440, 86)
        Me.dgvErrorDetail.TabIndex = 19
        '
        'colCause
        '
        Me.colCause.HeaderText = ""
        Me.colCause.Name = "colCause"
        Me.colCause.ReadOnly = True
        Me.colCause.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colCause.Width = 119
        '
        'colCH0
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colCH0.DefaultCellStyle = DataGridViewCellStyle4
        Me.colCH0.HeaderText = "CH0"
        Me.colCH0.Name = "colCH0"
        Me.colCH0.ReadOnly = True
        Me.colCH0.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colCH0.Width = 40
        '
        'colCH1
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colCH1.DefaultCellStyle = DataGridViewCellStyle3
        Me.colCH1.HeaderText = "CH1"
        Me.colCH1.Name = "colCH1"
        Me.colCH1.ReadOnly = True
        Me.colCH1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colCH1.Width = 40
        '
        'colCH2
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colCH2.DefaultCellStyle = DataGridViewCellStyle5
        Me.colCH2.HeaderText = "CH2"
        Me.colCH2.Name = "colCH2"
        Me.colCH2.ReadOnly = True
        Me.colCH2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colCH2.Width = 40
        '
        'colCH3
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colCH3.DefaultCellStyle = DataGridViewCellStyle6
        Me.colCH3.HeaderText = "CH3"
        Me.colCH3.Name = "colCH3"
        Me.colCH3.ReadOnly = True
        Me.colCH3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colCH3.Width = 40
        '
        'colCH4
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colCH4.DefaultCellStyle = DataGridViewCellStyle11
        Me.colCH4.HeaderText = "CH4"
        Me.colCH4.Name = "colCH4"
        Me.colCH4.ReadOnly = True
        Me.colCH4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colCH4.Width = 40
        '
        'colCH5
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colCH5.DefaultCellStyle = DataGridViewCellStyle12
        Me.colCH5.HeaderText = "CH5"
        Me.colCH5.Name = "colCH5"
        Me.colCH5.ReadOnly = True
        Me.colCH5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colCH5.Width = 40
        '
        'colCH6
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colCH6.DefaultCellStyle = DataGridViewCellStyle13
        Me.colCH6.HeaderText = "CH6"
        Me.colCH6.Name = "colCH6"
        Me.colCH6.ReadOnly = True
        Me.colCH6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colCH6.Width = 40
        '
        'colCH7
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colCH7.DefaultCellStyle = DataGridViewCellStyle14
        Me.colCH7.HeaderText = "CH7"
        Me.colCH7.Name = "colCH7"
        Me.colCH7.ReadOnly = True
        Me.colCH7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colCH7.Width = 40
        '
        'btnOK
        '
        Me.btnOK.BorderColor = System.Drawing.Color.Empty
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.Rise
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = FZ_CustomControl.DATATYPE.DATA_NONE
        Me.btnOK.DropDownMenu = Nothing
        Me.btnOK.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnOK.Icon = Nothing
        Me.btnOK.IconDisabled = Nothing
        Me.btnOK.ImageDisabled = Nothing
        Me.btnOK.ImageEnabledOFF = Nothing
        Me.btnOK.ImageEnabledON = Nothing
        Me.btnOK.Location = New System.Drawing.Point(375, 95)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.RefreshWindow = Nothing
        Me.btnOK.Size = New System.Drawing.Size(80, 40)
        Me.btnOK.StopChangeEvent = True
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "OK"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnOK.TextIdent = ""
        Me.btnOK.TransparentBackground = True
        Me.btnOK.UnitNo = -1
        '
        'btnErrorDetail
        '
        Me.btnErrorDetail.BorderColor = System.Drawing.Color.Empty
        Me.btnErrorDetail.ButtonStyle = FZ_CustomControl.ButtonStyle.Rise
        Me.btnErrorDetail.DataIdent = ""
        Me.btnErrorDetail.DataType = FZ_CustomControl.DATATYPE.DATA_NONE
        Me.btnErrorDetail.DropDownMenu = Nothing
        Me.btnErrorDetail.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnErrorDetail.Icon = My.Resources.Resources.Expansion
        Me.btnErrorDetail.IconDisabled = Nothing
        Me.btnErrorDetail.ImageDisabled = Nothing
        Me.btnErrorDetail.ImageEnabledOFF = Nothing
        Me.btnErrorDetail.ImageEnabledON = Nothing
        Me.btnErrorDetail.Location = New System.Drawing.Point(15, 95)
        Me.btnErrorDetail.Name = "btnErrorDetail"
        Me.btnErrorDetail.RefreshWindow = Nothing
        Me.btnErrorDetail.Size = New System.Drawing.Size(80, 40)
        Me.btnErrorDetail.StopChangeEvent = True
        Me.btnErrorDetail.TabIndex = 0
        Me.btnErrorDetail.Text = "詳細"
        Me.btnErrorDetail.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnErrorDetail.TextIdent = ""
        Me.btnErrorDetail.TransparentBackground = True
        Me.btnErrorDetail.UnitNo = -1
        '
        'dgvErrorDetail_CXP
        '
        Me.dgvErrorDetail_CXP.AllowUserToAddRows = False
        Me.dgvErrorDetail_CXP.AllowUserToDeleteRows = False
        Me.dgvErrorDetail_CXP.AllowUserToResizeColumns = False
        Me.dgvErrorDetail_CXP.AllowUserToResizeRows = False
        Me.dgvErrorDetail_CXP.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle15.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvErrorDetail_CXP.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle15
        Me.dgvErrorDetail_CXP.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgvErrorDetail_CXP.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colCamera, Me.colConnection, Me.colMajority, Me.col8B10B, Me.colCommandCRC, Me.colStreamCRC})
        Me.dgvErrorDetail_CXP.Location = New System.Drawing.Point(15, 149)
        Me.dgvErrorDetail_CXP.Name = "dgvErrorDetail_CXP"
        Me.dgvErrorDetail_CXP.ReadOnly = True
        Me.dgvErrorDetail_CXP.RowHeadersVisible = False
        Me.dgvErrorDetail_CXP.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dgvErrorDetail_CXP.RowTemplate.Height = 21
        Me.dgvErrorDetail_CXP.RowTemplate.ReadOnly = True
        Me.dgvErrorDetail_CXP.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgvErrorDetail_CXP.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgvErrorDetail_CXP.ShowCellErrors = False
        Me.dgvErrorDetail_CXP.ShowCellToolTips = False
        Me.dgvErrorDetail_CXP.ShowEditingIcon = False
        Me.dgvErrorDetail_CXP.ShowRowErrors = False
        Me.dgvErrorDetail_CXP.Size = New System.Drawing.Size(440, 169)
        Me.dgvErrorDetail_CXP.TabIndex = 20
        '
        'colCamera
        '
        Me.colCamera.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.colCamera.DefaultCellStyle = DataGridViewCellStyle1
        Me.colCamera.HeaderText = ""
        Me.colCamera.MinimumWidth = 50
        Me.colCamera.Name = "colCamera"
        Me.colCamera.ReadOnly = True
        Me.colCamera.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'colConnection
        '
        Me.colConnection.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colConnection.DefaultCellStyle = DataGridViewCellStyle7
        Me.colConnection.HeaderText = ""
        Me.colConnection.MinimumWidth = 30
        Me.colConnection.Name = "colConnection"
        Me.colConnection.ReadOnly = True
        Me.colConnection.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colConnection.Width = 30
        '
        'colMajority
        '
        Me.colMajority.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colMajority.DefaultCellStyle = DataGridViewCellStyle8
        Me.colMajority.HeaderText = "Majority"
        Me.colMajority.Name = "colMajority"
        Me.colMajority.ReadOnly = True
        Me.colMajority.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colMajority.Width = 69
        '
        'col8B10B
        '
        Me.col8B10B.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.col8B10B.DefaultCellStyle = DataGridViewCellStyle9
        Me.col8B10B.HeaderText = "8B/10B"
        Me.col8B10B.Name = "col8B10B"
        Me.col8B10B.ReadOnly = True
        Me.col8B10B.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.col8B10B.Width = 55
        '
        'colCommandCRC
        '
        Me.colCommandCRC.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colCommandCRC.DefaultCellStyle = DataGridViewCellStyle10
        Me.colCommandCRC.HeaderText = "CommandCRC"
        Me.colCommandCRC.Name = "colCommandCRC"
        Me.colCommandCRC.ReadOnly = True
        Me.colCommandCRC.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colCommandCRC.Width = 83
        '
        'colStreamCRC
        '
        Me.colStreamCRC.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colStreamCRC.DefaultCellStyle = DataGridViewCellStyle2
        Me.colStreamCRC.HeaderText = "StreamCRC"
        Me.colStreamCRC.Name = "colStreamCRC"
        Me.colStreamCRC.ReadOnly = True
        Me.colStreamCRC.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colStreamCRC.Width = 76
        '
        'CameraConnectErrorForm
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(472, 330)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnErrorDetail)
        Me.Controls.Add(Me.lblErrorMessage)
        Me.Controls.Add(Me.dgvErrorDetail_CXP)
        Me.Controls.Add(Me.dgvErrorDetail)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.Name = "CameraConnectErrorForm"
        Me.Text = "CameraConnectErrorForm"
        CType(Me.dgvErrorDetail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvErrorDetail_CXP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnErrorDetail As FZ_CustomControl.ImageButton
    Friend WithEvents btnOK As FZ_CustomControl.ImageButton
    Friend WithEvents lblErrorMessage As System.Windows.Forms.Label
    Friend WithEvents dgvErrorDetail As System.Windows.Forms.DataGridView
    Friend WithEvents dgvErrorDetail_CXP As System.Windows.Forms.DataGridView
    Friend WithEvents colCause As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCH0 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCH1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCH2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCH3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCH4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCH5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCH6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCH7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCamera As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colConnection As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colMajority As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents col8B10B As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colCommandCRC As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colStreamCRC As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
