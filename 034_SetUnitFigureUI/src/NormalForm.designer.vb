<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NormalForm))
        Me.tsbNormal = New FZ_CustomControl.TabSwitchButtons
        Me.tcNormal = New System.Windows.Forms.TabControl
        Me.tabMenu1 = New System.Windows.Forms.TabPage
        Me.grpSetTargetData = New FZ_CustomControl.GroupPanel
        Me.listSetTargetData = New System.Windows.Forms.ListView
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader
        Me.imgMain = New FZ_CustomControl.SetupImageWindow
        Me.grpDataSet = New FZ_CustomControl.GroupPanel
        Me.cmbFigureNo = New FZ_CustomControl.ComboBoxEx
        Me.listTarget = New System.Windows.Forms.ListView
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.listSetData = New System.Windows.Forms.ListView
        Me.title = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.btnEdit = New FZ_CustomControl.ImageButton
        Me.UnitcmbUnit = New FZ_CustomControl.UnitComboBox
        Me.lblRegistNo = New FZ_CustomControl.LabelEx
        Me.lblUnit = New FZ_CustomControl.LabelEx
        Me.btnCancel = New FZ_CustomControl.ImageButton
        Me.btnOK = New FZ_CustomControl.ImageButton
        Me.menuItem0 = New System.Windows.Forms.MenuItem
        Me.menuItem1 = New System.Windows.Forms.MenuItem
        Me.menuItem2 = New System.Windows.Forms.MenuItem
        Me.menuItem3 = New System.Windows.Forms.MenuItem
        Me.menuItem4 = New System.Windows.Forms.MenuItem
        Me.menuItem5 = New System.Windows.Forms.MenuItem
        Me.menuItem6 = New System.Windows.Forms.MenuItem
        Me.menuItem7 = New System.Windows.Forms.MenuItem
        Me.cmFigure = New System.Windows.Forms.ContextMenu
        Me.ContextAreaEnabled = New System.Windows.Forms.ContextMenu
        Me.paramName = New System.Windows.Forms.MenuItem
        Me.imgMainToolStrip = New FZ_CustomControl.SetupImageWindowToolStrip
        Me.tcNormal.SuspendLayout()
        Me.tabMenu1.SuspendLayout()
        Me.grpSetTargetData.SuspendLayout()
        Me.grpDataSet.SuspendLayout()
        Me.SuspendLayout()
        '
        'tsbNormal
        '
        Me.tsbNormal.ButtonImageDisabled = CType(resources.GetObject("tsbNormal.ButtonImageDisabled"), System.Drawing.Image)
        Me.tsbNormal.ButtonImageOFF = CType(resources.GetObject("tsbNormal.ButtonImageOFF"), System.Drawing.Image)
        Me.tsbNormal.ButtonImageON = CType(resources.GetObject("tsbNormal.ButtonImageON"), System.Drawing.Image)
        Me.tsbNormal.ButtonWidth = 126
        Me.tsbNormal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.tsbNormal.Location = New System.Drawing.Point(0, 0)
        Me.tsbNormal.Name = "tsbNormal"
        Me.tsbNormal.Size = New System.Drawing.Size(1024, 40)
        Me.tsbNormal.TabControl = Nothing
        Me.tsbNormal.TabIndex = 0
        '
        'tcNormal
        '
        Me.tcNormal.Controls.Add(Me.tabMenu1)
        Me.tcNormal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.tcNormal.Location = New System.Drawing.Point(0, 16)
        Me.tcNormal.Name = "tcNormal"
        Me.tcNormal.SelectedIndex = 0
        Me.tcNormal.Size = New System.Drawing.Size(1024, 728)
        Me.tcNormal.TabIndex = 1
        '
        'tabMenu1
        '
        Me.tabMenu1.Controls.Add(Me.imgMainToolStrip)
        Me.tabMenu1.Controls.Add(Me.grpSetTargetData)
        Me.tabMenu1.Controls.Add(Me.grpDataSet)
        Me.tabMenu1.Controls.Add(Me.btnCancel)
        Me.tabMenu1.Controls.Add(Me.btnOK)
        Me.tabMenu1.Controls.Add(Me.imgMain)
        Me.tabMenu1.Location = New System.Drawing.Point(4, 23)
        Me.tabMenu1.Name = "tabMenu1"
        Me.tabMenu1.Size = New System.Drawing.Size(1016, 701)
        Me.tabMenu1.TabIndex = 0
        Me.tabMenu1.Text = "パラメータ設定"
        '
        'grpSetTargetData
        '
        Me.grpSetTargetData.Controls.Add(Me.listSetTargetData)
        Me.grpSetTargetData.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpSetTargetData.FrameWidth = 2
        Me.grpSetTargetData.Location = New System.Drawing.Point(13, 5)
        Me.grpSetTargetData.Name = "grpSetTargetData"
        Me.grpSetTargetData.Size = New System.Drawing.Size(342, 188)
        Me.grpSetTargetData.TabIndex = 0
        Me.grpSetTargetData.TextIdent = ""
        Me.grpSetTargetData.TitleColor = System.Drawing.Color.Black
        Me.grpSetTargetData.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpSetTargetData.TitleText = "設定対象データ"
        Me.grpSetTargetData.TransparentBackground = False
        '
        'listSetTargetData
        '
        Me.listSetTargetData.CheckBoxes = True
        Me.listSetTargetData.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6})
        Me.listSetTargetData.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.listSetTargetData.FullRowSelect = True
        Me.listSetTargetData.Location = New System.Drawing.Point(9, 18)
        Me.listSetTargetData.Name = "listSetTargetData"
        Me.listSetTargetData.Size = New System.Drawing.Size(320, 165)
        Me.listSetTargetData.TabIndex = 20
        Me.listSetTargetData.UseCompatibleStateImageBehavior = False
        Me.listSetTargetData.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "No"
        Me.ColumnHeader4.Width = 35
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "対象ユニット"
        Me.ColumnHeader5.Width = 145
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "登録図形No"
        Me.ColumnHeader6.Width = 135
        '
        'imgMain
        '
        Me.imgMain.BackColor = System.Drawing.Color.Black
        Me.imgMain.CurrentCursorState = FZ_CustomControl.CursorState.Pointer
        Me.imgMain.DrawColor = System.Drawing.Color.Green
        Me.imgMain.DrawWidth = 2
        Me.imgMain.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.imgMain.FrameColor = System.Drawing.Color.LightBlue
        Me.imgMain.FrameVisible = False
        Me.imgMain.FrameWidth = CType(2, UInteger)
        Me.imgMain.HandMode = False
        Me.imgMain.IgnoreHandMode = False
        Me.imgMain.Image = Nothing
        Me.imgMain.ImageGraphic = Nothing
        Me.imgMain.Location = New System.Drawing.Point(373, 15)
        Me.imgMain.magnification = 1
        Me.imgMain.Name = "imgMain"
        Me.imgMain.origin = New System.Drawing.Point(0, 0)
        Me.imgMain.Size = New System.Drawing.Size(640, 480)
        Me.imgMain.subNo = 0
        Me.imgMain.TabIndex = 5
        Me.imgMain.throughDisp = False
        Me.imgMain.TransparentBackground = True
        Me.imgMain.unitNo = -1
        Me.imgMain.ZoomPosX = 0
        Me.imgMain.ZoomPosY = 0
        Me.imgMain.ZoomRate = 100
        '
        'grpDataSet
        '
        Me.grpDataSet.Controls.Add(Me.cmbFigureNo)
        Me.grpDataSet.Controls.Add(Me.listTarget)
        Me.grpDataSet.Controls.Add(Me.listSetData)
        Me.grpDataSet.Controls.Add(Me.btnEdit)
        Me.grpDataSet.Controls.Add(Me.UnitcmbUnit)
        Me.grpDataSet.Controls.Add(Me.lblRegistNo)
        Me.grpDataSet.Controls.Add(Me.lblUnit)
        Me.grpDataSet.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDataSet.FrameWidth = 2
        Me.grpDataSet.Location = New System.Drawing.Point(13, 194)
        Me.grpDataSet.Name = "grpDataSet"
        Me.grpDataSet.Size = New System.Drawing.Size(342, 460)
        Me.grpDataSet.TabIndex = 7
        Me.grpDataSet.TextIdent = ""
        Me.grpDataSet.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpDataSet.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpDataSet.TitleText = "データ設定"
        Me.grpDataSet.TransparentBackground = False
        '
        'cmbFigureNo
        '
        Me.cmbFigureNo.DataIdent = "registFigureNo"
        Me.cmbFigureNo.DataType = FZ_CustomControl.DATATYPE.INTEGER
        Me.cmbFigureNo.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmbFigureNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbFigureNo.Location = New System.Drawing.Point(139, 51)
        Me.cmbFigureNo.Name = "cmbFigureNo"
        Me.cmbFigureNo.RefreshWindow = Me.imgMain
        Me.cmbFigureNo.Size = New System.Drawing.Size(190, 21)
        Me.cmbFigureNo.TabIndex = 20
        Me.cmbFigureNo.UnitNo = -1
        '
        'listTarget
        '
        Me.listTarget.CheckBoxes = True
        Me.listTarget.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader2, Me.ColumnHeader3})
        Me.listTarget.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.listTarget.FullRowSelect = True
        Me.listTarget.Location = New System.Drawing.Point(9, 78)
        Me.listTarget.Name = "listTarget"
        Me.listTarget.Size = New System.Drawing.Size(320, 165)
        Me.listTarget.TabIndex = 19
        Me.listTarget.UseCompatibleStateImageBehavior = False
        Me.listTarget.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "No"
        Me.ColumnHeader2.Width = 35
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "対象図形"
        Me.ColumnHeader3.Width = 280
        '
        'listSetData
        '
        Me.listSetData.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.title, Me.ColumnHeader1})
        Me.listSetData.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.listSetData.FullRowSelect = True
        Me.listSetData.Location = New System.Drawing.Point(9, 247)
        Me.listSetData.Name = "listSetData"
        Me.listSetData.Size = New System.Drawing.Size(320, 165)
        Me.listSetData.TabIndex = 15
        Me.listSetData.UseCompatibleStateImageBehavior = False
        Me.listSetData.View = System.Windows.Forms.View.Details
        '
        'title
        '
        Me.title.Text = "データ名"
        Me.title.Width = 95
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "設定値"
        Me.ColumnHeader1.Width = 220
        '
        'btnEdit
        '
        Me.btnEdit.BorderColor = System.Drawing.Color.Empty
        Me.btnEdit.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnEdit.DataIdent = "edit"
        Me.btnEdit.DataType = FZ_CustomControl.DATATYPE.INTEGER
        Me.btnEdit.DropDownMenu = Nothing
        Me.btnEdit.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnEdit.Icon = Nothing
        Me.btnEdit.IconDisabled = Nothing
        Me.btnEdit.ImageDisabled = Nothing
        Me.btnEdit.ImageEnabledOFF = Nothing
        Me.btnEdit.ImageEnabledON = Nothing
        Me.btnEdit.Location = New System.Drawing.Point(249, 414)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.RefreshWindow = Nothing
        Me.btnEdit.Size = New System.Drawing.Size(80, 40)
        Me.btnEdit.StopChangeEvent = True
        Me.btnEdit.TabIndex = 17
        Me.btnEdit.Text = "編集"
        Me.btnEdit.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnEdit.TextIdent = ""
        Me.btnEdit.TransparentBackground = False
        Me.btnEdit.UnitNo = -1
        '
        'UnitcmbUnit
        '
        Me.UnitcmbUnit.DataIdent = "targetUnitNo"
        Me.UnitcmbUnit.DataType = FZ_CustomControl.DATATYPE.INTEGER
        Me.UnitcmbUnit.FilterCategories = Nothing
        Me.UnitcmbUnit.FilterCategory = 0
        Me.UnitcmbUnit.FilterItemName = ""
        Me.UnitcmbUnit.ItemNo = -1
        Me.UnitcmbUnit.Location = New System.Drawing.Point(139, 25)
        Me.UnitcmbUnit.MaxUnitNo = 9999
        Me.UnitcmbUnit.MinUnitNo = 0
        Me.UnitcmbUnit.Name = "UnitcmbUnit"
        Me.UnitcmbUnit.NothingString = "<なし>"
        Me.UnitcmbUnit.RefreshEnabled = True
        Me.UnitcmbUnit.RefreshWindow = Nothing
        Me.UnitcmbUnit.Size = New System.Drawing.Size(190, 22)
        Me.UnitcmbUnit.StopChangeEvent = True
        Me.UnitcmbUnit.SupportNothing = False
        Me.UnitcmbUnit.TabIndex = 10
        Me.UnitcmbUnit.TextIdent = ""
        Me.UnitcmbUnit.TransparentBackground = True
        Me.UnitcmbUnit.UnitNo = -1
        '
        'lblRegistNo
        '
        Me.lblRegistNo.DataIdent = ""
        Me.lblRegistNo.DataType = FZ_CustomControl.DATATYPE.UNKNOWN
        Me.lblRegistNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblRegistNo.Location = New System.Drawing.Point(9, 54)
        Me.lblRegistNo.Name = "lblRegistNo"
        Me.lblRegistNo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRegistNo.RefreshWindow = Nothing
        Me.lblRegistNo.Size = New System.Drawing.Size(124, 16)
        Me.lblRegistNo.StopChangeEvent = True
        Me.lblRegistNo.TabIndex = 4
        Me.lblRegistNo.Text = "登録図形No :"
        Me.lblRegistNo.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRegistNo.TextIdent = ""
        Me.lblRegistNo.TransparentBackground = True
        Me.lblRegistNo.UnitNo = -1
        '
        'lblUnit
        '
        Me.lblUnit.DataIdent = ""
        Me.lblUnit.DataType = FZ_CustomControl.DATATYPE.UNKNOWN
        Me.lblUnit.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblUnit.Location = New System.Drawing.Point(9, 27)
        Me.lblUnit.Name = "lblUnit"
        Me.lblUnit.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblUnit.RefreshWindow = Nothing
        Me.lblUnit.Size = New System.Drawing.Size(124, 19)
        Me.lblUnit.StopChangeEvent = True
        Me.lblUnit.TabIndex = 1
        Me.lblUnit.Text = "対象ユニット :"
        Me.lblUnit.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblUnit.TextIdent = ""
        Me.lblUnit.TransparentBackground = True
        Me.lblUnit.UnitNo = -1
        '
        'btnCancel
        '
        Me.btnCancel.BorderColor = System.Drawing.Color.Empty
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.UNKNOWN
        Me.btnCancel.DropDownMenu = Nothing
        Me.btnCancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnCancel.Icon = Nothing
        Me.btnCancel.IconDisabled = Nothing
        Me.btnCancel.ImageDisabled = Nothing
        Me.btnCancel.ImageEnabledOFF = Nothing
        Me.btnCancel.ImageEnabledON = Nothing
        Me.btnCancel.Location = New System.Drawing.Point(287, 659)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.RefreshWindow = Nothing
        Me.btnCancel.Size = New System.Drawing.Size(80, 40)
        Me.btnCancel.StopChangeEvent = True
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "キャンセル"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancel.TextIdent = ""
        Me.btnCancel.TransparentBackground = False
        Me.btnCancel.UnitNo = -1
        '
        'btnOK
        '
        Me.btnOK.BorderColor = System.Drawing.Color.Empty
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = FZ_CustomControl.DATATYPE.UNKNOWN
        Me.btnOK.DropDownMenu = Nothing
        Me.btnOK.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnOK.Icon = Nothing
        Me.btnOK.IconDisabled = Nothing
        Me.btnOK.ImageDisabled = Nothing
        Me.btnOK.ImageEnabledOFF = Nothing
        Me.btnOK.ImageEnabledON = Nothing
        Me.btnOK.Location = New System.Drawing.Point(201, 659)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.RefreshWindow = Nothing
        Me.btnOK.Size = New System.Drawing.Size(80, 40)
        Me.btnOK.StopChangeEvent = True
        Me.btnOK.TabIndex = 2
        Me.btnOK.Text = "OK"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnOK.TextIdent = ""
        Me.btnOK.TransparentBackground = False
        Me.btnOK.UnitNo = -1
        '
        'menuItem0
        '
        Me.menuItem0.Index = -1
        Me.menuItem0.Text = ""
        '
        'menuItem1
        '
        Me.menuItem1.Index = -1
        Me.menuItem1.Text = ""
        '
        'menuItem2
        '
        Me.menuItem2.Index = -1
        Me.menuItem2.Text = ""
        '
        'menuItem3
        '
        Me.menuItem3.Index = -1
        Me.menuItem3.Text = ""
        '
        'menuItem4
        '
        Me.menuItem4.Index = -1
        Me.menuItem4.Text = ""
        '
        'menuItem5
        '
        Me.menuItem5.Index = -1
        Me.menuItem5.Text = ""
        '
        'menuItem6
        '
        Me.menuItem6.Index = -1
        Me.menuItem6.Text = ""
        '
        'menuItem7
        '
        Me.menuItem7.Index = -1
        Me.menuItem7.Text = ""
        '
        'ContextAreaEnabled
        '
        Me.ContextAreaEnabled.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.paramName})
        '
        'paramName
        '
        Me.paramName.Index = 0
        Me.paramName.Text = "paramName"
        '
        'imgMainToolStrip
        '
        Me.imgMainToolStrip.DataIdent = ""
        Me.imgMainToolStrip.DataType = FZ_CustomControl.DATATYPE.UNKNOWN
        Me.imgMainToolStrip.HandMode = False
        Me.imgMainToolStrip.ImageWindow = Me.imgMain
        Me.imgMainToolStrip.Location = New System.Drawing.Point(373, 495)
        Me.imgMainToolStrip.Margin = New System.Windows.Forms.Padding(48, 24, 48, 24)
        Me.imgMainToolStrip.MoveLength = 20
        Me.imgMainToolStrip.MoveMode = False
        Me.imgMainToolStrip.Name = "imgMainToolStrip"
        Me.imgMainToolStrip.RefreshWindow = Nothing
        Me.imgMainToolStrip.Size = New System.Drawing.Size(640, 31)
        Me.imgMainToolStrip.StopChangeEvent = True
        Me.imgMainToolStrip.TabIndex = 8
        Me.imgMainToolStrip.TextIdent = ""
        Me.imgMainToolStrip.ThumbnailVisible = False
        Me.imgMainToolStrip.TransparentBackground = True
        Me.imgMainToolStrip.UnitNo = -1
        Me.imgMainToolStrip.ZoomMax = 16
        Me.imgMainToolStrip.ZoomMin = 0.01
        Me.imgMainToolStrip.ZoomRatio = 0.1
        '
        'NormalForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(1022, 743)
        Me.ControlBox = False
        Me.Controls.Add(Me.tcNormal)
        Me.Controls.Add(Me.tsbNormal)
        Me.Name = "NormalForm"
        Me.tcNormal.ResumeLayout(False)
        Me.tabMenu1.ResumeLayout(False)
        Me.grpSetTargetData.ResumeLayout(False)
        Me.grpDataSet.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tsbNormal As FZ_CustomControl.TabSwitchButtons
    Friend WithEvents tcNormal As System.Windows.Forms.TabControl
    Friend WithEvents tabMenu1 As System.Windows.Forms.TabPage
    Friend WithEvents btnOK As FZ_CustomControl.ImageButton
    Friend WithEvents btnCancel As FZ_CustomControl.ImageButton
    Friend WithEvents grpDataSet As FZ_CustomControl.GroupPanel
    Friend WithEvents lblRegistNo As FZ_CustomControl.LabelEx
    Friend WithEvents lblUnit As FZ_CustomControl.LabelEx
    Friend WithEvents UnitcmbUnit As FZ_CustomControl.UnitComboBox
    Friend WithEvents listSetData As System.Windows.Forms.ListView
    Friend WithEvents title As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnEdit As FZ_CustomControl.ImageButton
    Friend WithEvents listTarget As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents imgMain As FZ_CustomControl.SetupImageWindow
    Friend WithEvents cmbFigureNo As FZ_CustomControl.ComboBoxEx
    Friend WithEvents grpSetTargetData As FZ_CustomControl.GroupPanel
    Friend WithEvents listSetTargetData As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Private WithEvents ContextFigure As System.Windows.Forms.ContextMenu
    Friend WithEvents menuItem0 As System.Windows.Forms.MenuItem
    Friend WithEvents menuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents menuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents menuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents menuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents menuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents menuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents menuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents cmFigure As System.Windows.Forms.ContextMenu
    Friend WithEvents ContextAreaEnabled As System.Windows.Forms.ContextMenu
    Friend WithEvents paramName As System.Windows.Forms.MenuItem
    Friend WithEvents imgMainToolStrip As FZ_CustomControl.SetupImageWindowToolStrip
End Class
