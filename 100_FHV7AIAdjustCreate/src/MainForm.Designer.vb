<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
    Inherits FZ_PanDAForm.FZ_PanDAForm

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
        Me.components = New System.ComponentModel.Container()
        Dim ThemeDefault1 As FHV7AI_Common.ThemeDefault = New FHV7AI_Common.ThemeDefault()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.CommonHeader1 = New FHV7AI_Common.CommonHeader()
        Me.ThemeComponent1 = New FHV7AI_Common.ThemeComponent(Me.components)
        Me.pnlProgram = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.pnlProgram3 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel()
        Me.NButton3 = New FHV7AI_Common.NButton()
        Me.NLabel4 = New FHV7AI_Common.NLabel()
        Me.pnlProgram2 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.NButton2 = New FHV7AI_Common.NButton()
        Me.NLabel3 = New FHV7AI_Common.NLabel()
        Me.pnlProgram1 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.NButton1 = New FHV7AI_Common.NButton()
        Me.NLabel2 = New FHV7AI_Common.NLabel()
        Me.NLabel1 = New FHV7AI_Common.NLabel()
        Me.pnlSettingName = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel7 = New System.Windows.Forms.TableLayoutPanel()
        Me.NLabel5 = New FHV7AI_Common.NLabel()
        Me.tbJobName = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnOSK = New FHV7AI_Common.NButton()
        Me.NToolTip1 = New FHV7AI_Common.NToolTip()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.pnlProgram.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.pnlProgram3.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        Me.pnlProgram2.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.pnlProgram1.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.pnlSettingName.SuspendLayout()
        Me.TableLayoutPanel7.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.CommonHeader1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.pnlProgram, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.pnlSettingName, 0, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 3
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1264, 761)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'CommonHeader1
        '
        Me.CommonHeader1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CommonHeader1.GuideRtf = Nothing
        Me.CommonHeader1.GuideText = Nothing
        Me.CommonHeader1.Job = "0.〇〇〇〇"
        Me.CommonHeader1.JobSwitchEnabled = "False"
        Me.CommonHeader1.Location = New System.Drawing.Point(0, 0)
        Me.CommonHeader1.Margin = New System.Windows.Forms.Padding(0)
        Me.CommonHeader1.Mode = "調整"
        Me.CommonHeader1.Name = "CommonHeader1"
        Me.CommonHeader1.Program = "XXXXX"
        Me.CommonHeader1.SaveEnabled = "False"
        Me.CommonHeader1.Size = New System.Drawing.Size(1264, 120)
        Me.CommonHeader1.SystemConfigEnabled = "False"
        Me.CommonHeader1.TabIndex = 0
        Me.CommonHeader1.Theme = Me.ThemeComponent1
        '
        'ThemeComponent1
        '
        Me.ThemeComponent1.Theme = ThemeDefault1
        '
        'pnlProgram
        '
        Me.pnlProgram.Controls.Add(Me.TableLayoutPanel2)
        Me.pnlProgram.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlProgram.Location = New System.Drawing.Point(16, 256)
        Me.pnlProgram.Margin = New System.Windows.Forms.Padding(16)
        Me.pnlProgram.Name = "pnlProgram"
        Me.pnlProgram.Size = New System.Drawing.Size(1232, 489)
        Me.pnlProgram.TabIndex = 1
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.TableLayoutPanel3, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.NLabel1, 0, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 64.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(1232, 489)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 3
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel3.Controls.Add(Me.pnlProgram3, 2, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.pnlProgram2, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.pnlProgram1, 0, 0)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(3, 67)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 1
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(1226, 419)
        Me.TableLayoutPanel3.TabIndex = 0
        '
        'pnlProgram3
        '
        Me.pnlProgram3.Controls.Add(Me.TableLayoutPanel6)
        Me.pnlProgram3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlProgram3.Location = New System.Drawing.Point(824, 8)
        Me.pnlProgram3.Margin = New System.Windows.Forms.Padding(8)
        Me.pnlProgram3.Name = "pnlProgram3"
        Me.pnlProgram3.Size = New System.Drawing.Size(394, 403)
        Me.pnlProgram3.TabIndex = 2
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.ColumnCount = 1
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel6.Controls.Add(Me.NButton3, 0, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.NLabel4, 0, 0)
        Me.TableLayoutPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 2
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 64.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(394, 403)
        Me.TableLayoutPanel6.TabIndex = 1
        '
        'NButton3
        '
        Me.NButton3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NButton3.Font = New System.Drawing.Font("Meiryo UI", 19.0!)
        Me.NButton3.FontSize = FHV7AI_Common.NButton.FontSizeEnum.Large
        Me.NButton3.ForeColor = System.Drawing.Color.Black
        Me.NButton3.Image = CType(resources.GetObject("NButton3.Image"), System.Drawing.Image)
        Me.NButton3.Location = New System.Drawing.Point(30, 94)
        Me.NButton3.Margin = New System.Windows.Forms.Padding(30)
        Me.NButton3.Name = "NButton3"
        Me.NButton3.NormalColor = System.Drawing.Color.Empty
        Me.NButton3.NormalTextColor = System.Drawing.Color.Empty
        Me.NButton3.Padding = New System.Windows.Forms.Padding(10, 20, 10, 20)
        Me.NButton3.Size = New System.Drawing.Size(334, 279)
        Me.NButton3.State = False
        Me.NButton3.TabIndex = 5
        Me.NButton3.Text = "欠陥の有無により  OK/NGを判別します"
        Me.NButton3.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.NButton3.Theme = Nothing
        Me.NButton3.UseVisualStyleBackColor = False
        '
        'NLabel4
        '
        Me.NLabel4.AutoSize = True
        Me.NLabel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NLabel4.Font = New System.Drawing.Font("Meiryo UI", 19.0!)
        Me.NLabel4.FontSize = FHV7AI_Common.NLabel.FontSizeEnum.Large
        Me.NLabel4.ForeColor = System.Drawing.Color.White
        Me.NLabel4.Location = New System.Drawing.Point(3, 0)
        Me.NLabel4.Name = "NLabel4"
        Me.NLabel4.Size = New System.Drawing.Size(388, 64)
        Me.NLabel4.TabIndex = 4
        Me.NLabel4.Text = "AI欠陥検出"
        Me.NLabel4.TextColor = System.Drawing.Color.Empty
        Me.NLabel4.Theme = Nothing
        '
        'pnlProgram2
        '
        Me.pnlProgram2.Controls.Add(Me.TableLayoutPanel5)
        Me.pnlProgram2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlProgram2.Location = New System.Drawing.Point(416, 8)
        Me.pnlProgram2.Margin = New System.Windows.Forms.Padding(8)
        Me.pnlProgram2.Name = "pnlProgram2"
        Me.pnlProgram2.Size = New System.Drawing.Size(392, 403)
        Me.pnlProgram2.TabIndex = 1
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.ColumnCount = 1
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.NButton2, 0, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.NLabel3, 0, 0)
        Me.TableLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 2
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 64.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(392, 403)
        Me.TableLayoutPanel5.TabIndex = 1
        '
        'NButton2
        '
        Me.NButton2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NButton2.Font = New System.Drawing.Font("Meiryo UI", 19.0!)
        Me.NButton2.FontSize = FHV7AI_Common.NButton.FontSizeEnum.Large
        Me.NButton2.ForeColor = System.Drawing.Color.Black
        Me.NButton2.Image = CType(resources.GetObject("NButton2.Image"), System.Drawing.Image)
        Me.NButton2.Location = New System.Drawing.Point(30, 94)
        Me.NButton2.Margin = New System.Windows.Forms.Padding(30)
        Me.NButton2.Name = "NButton2"
        Me.NButton2.NormalColor = System.Drawing.Color.Empty
        Me.NButton2.NormalTextColor = System.Drawing.Color.Empty
        Me.NButton2.Padding = New System.Windows.Forms.Padding(10, 20, 10, 20)
        Me.NButton2.Size = New System.Drawing.Size(332, 279)
        Me.NButton2.State = False
        Me.NButton2.TabIndex = 4
        Me.NButton2.Text = "検査対象の品種により OK/NGを判別します"
        Me.NButton2.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.NButton2.Theme = Nothing
        Me.NButton2.UseVisualStyleBackColor = False
        '
        'NLabel3
        '
        Me.NLabel3.AutoSize = True
        Me.NLabel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NLabel3.Font = New System.Drawing.Font("Meiryo UI", 19.0!)
        Me.NLabel3.FontSize = FHV7AI_Common.NLabel.FontSizeEnum.Large
        Me.NLabel3.ForeColor = System.Drawing.Color.White
        Me.NLabel3.Location = New System.Drawing.Point(3, 0)
        Me.NLabel3.Name = "NLabel3"
        Me.NLabel3.Size = New System.Drawing.Size(386, 64)
        Me.NLabel3.TabIndex = 3
        Me.NLabel3.Text = "AI表裏・方向判別"
        Me.NLabel3.TextColor = System.Drawing.Color.Empty
        Me.NLabel3.Theme = Nothing
        '
        'pnlProgram1
        '
        Me.pnlProgram1.Controls.Add(Me.TableLayoutPanel4)
        Me.pnlProgram1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlProgram1.Location = New System.Drawing.Point(8, 8)
        Me.pnlProgram1.Margin = New System.Windows.Forms.Padding(8)
        Me.pnlProgram1.Name = "pnlProgram1"
        Me.pnlProgram1.Size = New System.Drawing.Size(392, 403)
        Me.pnlProgram1.TabIndex = 0
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 1
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.NButton1, 0, 1)
        Me.TableLayoutPanel4.Controls.Add(Me.NLabel2, 0, 0)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 2
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 64.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(392, 403)
        Me.TableLayoutPanel4.TabIndex = 2
        '
        'NButton1
        '
        Me.NButton1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NButton1.Font = New System.Drawing.Font("Meiryo UI", 19.0!)
        Me.NButton1.FontSize = FHV7AI_Common.NButton.FontSizeEnum.Large
        Me.NButton1.ForeColor = System.Drawing.Color.Black
        Me.NButton1.Image = CType(resources.GetObject("NButton1.Image"), System.Drawing.Image)
        Me.NButton1.Location = New System.Drawing.Point(30, 94)
        Me.NButton1.Margin = New System.Windows.Forms.Padding(30)
        Me.NButton1.Name = "NButton1"
        Me.NButton1.NormalColor = System.Drawing.Color.Empty
        Me.NButton1.NormalTextColor = System.Drawing.Color.Empty
        Me.NButton1.Padding = New System.Windows.Forms.Padding(10, 20, 10, 20)
        Me.NButton1.Size = New System.Drawing.Size(332, 279)
        Me.NButton1.State = False
        Me.NButton1.TabIndex = 5
        Me.NButton1.Text = "検査対象の有無により OK/NGを判別します"
        Me.NButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.NButton1.Theme = Nothing
        Me.NButton1.UseVisualStyleBackColor = False
        '
        'NLabel2
        '
        Me.NLabel2.AutoSize = True
        Me.NLabel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NLabel2.Font = New System.Drawing.Font("Meiryo UI", 19.0!)
        Me.NLabel2.FontSize = FHV7AI_Common.NLabel.FontSizeEnum.Large
        Me.NLabel2.ForeColor = System.Drawing.Color.White
        Me.NLabel2.Location = New System.Drawing.Point(3, 0)
        Me.NLabel2.Name = "NLabel2"
        Me.NLabel2.Size = New System.Drawing.Size(386, 64)
        Me.NLabel2.TabIndex = 3
        Me.NLabel2.Text = "AI有無判別"
        Me.NLabel2.TextColor = System.Drawing.Color.Empty
        Me.NLabel2.Theme = Nothing
        '
        'NLabel1
        '
        Me.NLabel1.AutoSize = True
        Me.NLabel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NLabel1.Font = New System.Drawing.Font("Meiryo UI", 19.0!)
        Me.NLabel1.FontSize = FHV7AI_Common.NLabel.FontSizeEnum.Large
        Me.NLabel1.ForeColor = System.Drawing.Color.White
        Me.NLabel1.Location = New System.Drawing.Point(3, 0)
        Me.NLabel1.Name = "NLabel1"
        Me.NLabel1.Size = New System.Drawing.Size(1226, 64)
        Me.NLabel1.TabIndex = 1
        Me.NLabel1.Text = "検査の種類"
        Me.NLabel1.TextColor = System.Drawing.Color.Empty
        Me.NLabel1.Theme = Nothing
        '
        'pnlSettingName
        '
        Me.pnlSettingName.Controls.Add(Me.TableLayoutPanel7)
        Me.pnlSettingName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlSettingName.Location = New System.Drawing.Point(16, 136)
        Me.pnlSettingName.Margin = New System.Windows.Forms.Padding(16)
        Me.pnlSettingName.Name = "pnlSettingName"
        Me.pnlSettingName.Size = New System.Drawing.Size(1232, 88)
        Me.pnlSettingName.TabIndex = 2
        '
        'TableLayoutPanel7
        '
        Me.TableLayoutPanel7.ColumnCount = 3
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.TableLayoutPanel7.Controls.Add(Me.NLabel5, 0, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.tbJobName, 1, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.Panel1, 2, 0)
        Me.TableLayoutPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel7.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel7.Name = "TableLayoutPanel7"
        Me.TableLayoutPanel7.RowCount = 1
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel7.Size = New System.Drawing.Size(1232, 88)
        Me.TableLayoutPanel7.TabIndex = 0
        '
        'NLabel5
        '
        Me.NLabel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NLabel5.Font = New System.Drawing.Font("Meiryo UI", 19.0!)
        Me.NLabel5.FontSize = FHV7AI_Common.NLabel.FontSizeEnum.Large
        Me.NLabel5.ForeColor = System.Drawing.Color.White
        Me.NLabel5.Location = New System.Drawing.Point(3, 0)
        Me.NLabel5.Name = "NLabel5"
        Me.NLabel5.Size = New System.Drawing.Size(194, 88)
        Me.NLabel5.TabIndex = 0
        Me.NLabel5.Text = "設定名"
        Me.NLabel5.TextColor = System.Drawing.Color.Empty
        Me.NLabel5.Theme = Nothing
        '
        'tbJobName
        '
        Me.tbJobName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbJobName.Font = New System.Drawing.Font("Meiryo UI", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tbJobName.Location = New System.Drawing.Point(232, 32)
        Me.tbJobName.Margin = New System.Windows.Forms.Padding(32, 32, 4, 32)
        Me.tbJobName.MaxLength = 100
        Me.tbJobName.Name = "tbJobName"
        Me.tbJobName.Size = New System.Drawing.Size(916, 34)
        Me.tbJobName.TabIndex = 1
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnOSK)
        Me.Panel1.Location = New System.Drawing.Point(1155, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(4, 20, 16, 12)
        Me.Panel1.Size = New System.Drawing.Size(74, 82)
        Me.Panel1.TabIndex = 2
        '
        'btnOSK
        '
        Me.btnOSK.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnOSK.Font = New System.Drawing.Font("Meiryo UI", 11.0!)
        Me.btnOSK.FontSize = FHV7AI_Common.NButton.FontSizeEnum.Normal
        Me.btnOSK.ForeColor = System.Drawing.Color.Black
        Me.btnOSK.Image = CType(resources.GetObject("btnOSK.Image"), System.Drawing.Image)
        Me.btnOSK.Location = New System.Drawing.Point(4, 20)
        Me.btnOSK.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOSK.Name = "btnOSK"
        Me.btnOSK.NormalColor = System.Drawing.Color.Empty
        Me.btnOSK.NormalTextColor = System.Drawing.Color.Empty
        Me.btnOSK.Size = New System.Drawing.Size(54, 50)
        Me.btnOSK.State = False
        Me.btnOSK.TabIndex = 1
        Me.btnOSK.Theme = Me.ThemeComponent1
        Me.btnOSK.UseVisualStyleBackColor = False
        '
        'NToolTip1
        '
        Me.NToolTip1.Font = Nothing
        Me.NToolTip1.IsBalloon = True
        Me.NToolTip1.OwnerDraw = True
        '
        'MainForm
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1264, 761)
        Me.ControlBox = False
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "MainForm"
        Me.Text = "Form1"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.pnlProgram.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.pnlProgram3.ResumeLayout(False)
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.TableLayoutPanel6.PerformLayout()
        Me.pnlProgram2.ResumeLayout(False)
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel5.PerformLayout()
        Me.pnlProgram1.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.pnlSettingName.ResumeLayout(False)
        Me.TableLayoutPanel7.ResumeLayout(False)
        Me.TableLayoutPanel7.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents CommonHeader1 As FHV7AI_Common.CommonHeader
    Friend WithEvents ThemeComponent1 As FHV7AI_Common.ThemeComponent
    Friend WithEvents pnlProgram As Panel
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel3 As TableLayoutPanel
    Friend WithEvents pnlProgram3 As Panel
    Friend WithEvents TableLayoutPanel6 As TableLayoutPanel
    Friend WithEvents pnlProgram2 As Panel
    Friend WithEvents TableLayoutPanel5 As TableLayoutPanel
    Friend WithEvents pnlProgram1 As Panel
    Friend WithEvents NLabel1 As FHV7AI_Common.NLabel
    Friend WithEvents NLabel4 As FHV7AI_Common.NLabel
    Friend WithEvents NLabel3 As FHV7AI_Common.NLabel
    Friend WithEvents NButton3 As FHV7AI_Common.NButton
    Friend WithEvents NButton2 As FHV7AI_Common.NButton
    Friend WithEvents TableLayoutPanel4 As TableLayoutPanel
    Friend WithEvents NLabel2 As FHV7AI_Common.NLabel
    Friend WithEvents pnlSettingName As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel7 As TableLayoutPanel
    Friend WithEvents NLabel5 As FHV7AI_Common.NLabel
    Friend WithEvents tbJobName As TextBox
    Friend WithEvents NButton1 As FHV7AI_Common.NButton
    Friend WithEvents Panel1 As Panel
    Friend WithEvents btnOSK As FHV7AI_Common.NButton
    Friend WithEvents NToolTip1 As FHV7AI_Common.NToolTip
End Class
