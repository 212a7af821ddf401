<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    'Form は dispose をオーバーライドしてコンポーネントの一覧をクリーンアップします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NormalForm))
        Me.tsbNormal = New FZ_CustomControl.TabSwitchButtons()
        Me.tcNormal = New System.Windows.Forms.TabControl()
        Me.tabMenu1 = New System.Windows.Forms.TabPage()
        Me.grpDataSet = New FZ_CustomControl.GroupPanel()
        Me.valGetNum = New FZ_CustomControl.ValueSetControl()
        Me.numDataNo = New FZ_CustomControl.NumericBox()
        Me.LabelEx1 = New FZ_CustomControl.LabelEx()
        Me.cmbUnit = New FZ_CustomControl.ComboBoxEx()
        Me.lblDataNo = New FZ_CustomControl.LabelEx()
        Me.cmbScene = New FZ_CustomControl.ComboBoxEx()
        Me.lstParam = New System.Windows.Forms.ListView()
        Me.lblScene = New FZ_CustomControl.LabelEx()
        Me.lblUnit = New FZ_CustomControl.LabelEx()
        Me.UnitDataListView1 = New UnitDataControl.UnitDataListView()
        Me.btnHelp = New FZ_CustomControl.ImageButton()
        Me.btnCancel = New FZ_CustomControl.ImageButton()
        Me.btnOK = New FZ_CustomControl.ImageButton()
        Me.tcNormal.SuspendLayout()
        Me.tabMenu1.SuspendLayout()
        Me.grpDataSet.SuspendLayout()
        Me.SuspendLayout()
        '
        'tsbNormal
        '
        Me.tsbNormal.ButtonImageDisabled = CType(resources.GetObject("tsbNormal.ButtonImageDisabled"), System.Drawing.Image)
        Me.tsbNormal.ButtonImageOFF = CType(resources.GetObject("tsbNormal.ButtonImageOFF"), System.Drawing.Image)
        Me.tsbNormal.ButtonImageON = CType(resources.GetObject("tsbNormal.ButtonImageON"), System.Drawing.Image)
        Me.tsbNormal.ButtonWidth = 120
        Me.tsbNormal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.tsbNormal.Location = New System.Drawing.Point(0, 0)
        Me.tsbNormal.Name = "tsbNormal"
        Me.tsbNormal.Size = New System.Drawing.Size(1024, 40)
        Me.tsbNormal.TabControl = Nothing
        Me.tsbNormal.TabIndex = 0
        '
        'tcNormal
        '
        Me.tcNormal.Controls.Add(Me.tabMenu1)
        Me.tcNormal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.tcNormal.Location = New System.Drawing.Point(0, 16)
        Me.tcNormal.Name = "tcNormal"
        Me.tcNormal.SelectedIndex = 0
        Me.tcNormal.Size = New System.Drawing.Size(1024, 728)
        Me.tcNormal.TabIndex = 1
        '
        'tabMenu1
        '
        Me.tabMenu1.Controls.Add(Me.grpDataSet)
        Me.tabMenu1.Controls.Add(Me.UnitDataListView1)
        Me.tabMenu1.Controls.Add(Me.btnHelp)
        Me.tabMenu1.Controls.Add(Me.btnCancel)
        Me.tabMenu1.Controls.Add(Me.btnOK)
        Me.tabMenu1.Location = New System.Drawing.Point(4, 23)
        Me.tabMenu1.Name = "tabMenu1"
        Me.tabMenu1.Size = New System.Drawing.Size(1016, 701)
        Me.tabMenu1.Text = "パラメータ設定"
        '
        'grpDataSet
        '
        Me.grpDataSet.Controls.Add(Me.valGetNum)
        Me.grpDataSet.Controls.Add(Me.numDataNo)
        Me.grpDataSet.Controls.Add(Me.LabelEx1)
        Me.grpDataSet.Controls.Add(Me.cmbUnit)
        Me.grpDataSet.Controls.Add(Me.lblDataNo)
        Me.grpDataSet.Controls.Add(Me.cmbScene)
        Me.grpDataSet.Controls.Add(Me.lstParam)
        Me.grpDataSet.Controls.Add(Me.lblScene)
        Me.grpDataSet.Controls.Add(Me.lblUnit)
        Me.grpDataSet.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDataSet.FrameWidth = 2
        Me.grpDataSet.Location = New System.Drawing.Point(11, 7)
        Me.grpDataSet.Name = "grpDataSet"
        Me.grpDataSet.Size = New System.Drawing.Size(360, 454)
        Me.grpDataSet.TextIdent = "Setting"
        Me.grpDataSet.TitleColor = System.Drawing.Color.Black
        Me.grpDataSet.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpDataSet.TitleText = "データ設定"
        Me.grpDataSet.TransparentBackground = False
        '
        'valGetNum
        '
        Me.valGetNum.AdjustMode = FZ_CustomControl.ARRAYSTYLE.Scene
        Me.valGetNum.DataIdent = "GetNum"
        Me.valGetNum.DataType = FZ_CustomControl.DATATYPE.NUMBER
        Me.valGetNum.DecimalDigits = 0
        Me.valGetNum.Interval = 100
        Me.valGetNum.Location = New System.Drawing.Point(160, 25)
        Me.valGetNum.MaxValue = 16.0R
        Me.valGetNum.MinValue = 1.0R
        Me.valGetNum.Name = "valGetNum"
        Me.valGetNum.PushChange = 1.0R
        Me.valGetNum.PushMargin = 500
        Me.valGetNum.RefreshWindow = Nothing
        Me.valGetNum.Size = New System.Drawing.Size(190, 25)
        Me.valGetNum.StopChangeEvent = True
        Me.valGetNum.TabIndex = 8
        Me.valGetNum.Text = "ValueSetControl1"
        Me.valGetNum.TextIdent = ""
        Me.valGetNum.TransparentBackground = True
        Me.valGetNum.UnitNo = -1
        Me.valGetNum.Value = 3.0R
        '
        'numDataNo
        '
        Me.numDataNo.BackColor = System.Drawing.SystemColors.Window
        Me.numDataNo.DataIdent = ""
        Me.numDataNo.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.numDataNo.DecimalDigits = 0
        Me.numDataNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.numDataNo.Location = New System.Drawing.Point(143, 420)
        Me.numDataNo.MaxValue = 99999.0R
        Me.numDataNo.Measurement = 0.0R
        Me.numDataNo.MinValue = 0.0R
        Me.numDataNo.Name = "numDataNo"
        Me.numDataNo.RefreshWindow = Nothing
        Me.numDataNo.Size = New System.Drawing.Size(207, 20)
        Me.numDataNo.StopChangeEvent = True
        Me.numDataNo.TabIndex = 2
        Me.numDataNo.TextIdent = ""
        Me.numDataNo.TransparentBackground = False
        Me.numDataNo.UnitNo = -1
        Me.numDataNo.Value = 0.0R
        '
        'LabelEx1
        '
        Me.LabelEx1.DataIdent = ""
        Me.LabelEx1.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.LabelEx1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx1.Location = New System.Drawing.Point(8, 29)
        Me.LabelEx1.Name = "LabelEx1"
        Me.LabelEx1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx1.RefreshWindow = Nothing
        Me.LabelEx1.Size = New System.Drawing.Size(122, 16)
        Me.LabelEx1.StopChangeEvent = True
        Me.LabelEx1.TabIndex = 7
        Me.LabelEx1.Text = "取得数 : "
        Me.LabelEx1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx1.TextIdent = "GetNumber"
        Me.LabelEx1.TransparentBackground = True
        Me.LabelEx1.UnitNo = -1
        '
        'cmbUnit
        '
        Me.cmbUnit.DataIdent = ""
        Me.cmbUnit.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.cmbUnit.Location = New System.Drawing.Point(143, 386)
        Me.cmbUnit.Name = "cmbUnit"
        Me.cmbUnit.RefreshWindow = Nothing
        Me.cmbUnit.Size = New System.Drawing.Size(207, 23)
        Me.cmbUnit.TabIndex = 5
        Me.cmbUnit.UnitNo = -1
        '
        'lblDataNo
        '
        Me.lblDataNo.DataIdent = ""
        Me.lblDataNo.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblDataNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblDataNo.Location = New System.Drawing.Point(8, 424)
        Me.lblDataNo.Name = "lblDataNo"
        Me.lblDataNo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDataNo.RefreshWindow = Nothing
        Me.lblDataNo.Size = New System.Drawing.Size(122, 16)
        Me.lblDataNo.StopChangeEvent = True
        Me.lblDataNo.TabIndex = 4
        Me.lblDataNo.Text = "対象データNo :"
        Me.lblDataNo.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDataNo.TextIdent = "TargetNo"
        Me.lblDataNo.TransparentBackground = True
        Me.lblDataNo.UnitNo = -1
        '
        'cmbScene
        '
        Me.cmbScene.DataIdent = ""
        Me.cmbScene.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.cmbScene.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.cmbScene.Items.AddRange(New Object() {"-", "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31"})
        Me.cmbScene.Location = New System.Drawing.Point(143, 355)
        Me.cmbScene.Name = "cmbScene"
        Me.cmbScene.RefreshWindow = Nothing
        Me.cmbScene.Size = New System.Drawing.Size(207, 20)
        Me.cmbScene.TabIndex = 7
        Me.cmbScene.UnitNo = -1
        '
        'lstParam
        '
        Me.lstParam.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lstParam.FullRowSelect = True
        Me.lstParam.Location = New System.Drawing.Point(8, 59)
        Me.lstParam.Name = "lstParam"
        Me.lstParam.Size = New System.Drawing.Size(342, 285)
        Me.lstParam.TabIndex = 0
        Me.lstParam.View = System.Windows.Forms.View.Details
        '
        'lblScene
        '
        Me.lblScene.DataIdent = ""
        Me.lblScene.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblScene.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblScene.Location = New System.Drawing.Point(8, 359)
        Me.lblScene.Name = "lblScene"
        Me.lblScene.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblScene.RefreshWindow = Nothing
        Me.lblScene.Size = New System.Drawing.Size(122, 16)
        Me.lblScene.StopChangeEvent = True
        Me.lblScene.TabIndex = 6
        Me.lblScene.Text = "対象シーン :"
        Me.lblScene.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblScene.TextIdent = "TargetScene"
        Me.lblScene.TransparentBackground = True
        Me.lblScene.UnitNo = -1
        '
        'lblUnit
        '
        Me.lblUnit.DataIdent = ""
        Me.lblUnit.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblUnit.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblUnit.Location = New System.Drawing.Point(8, 392)
        Me.lblUnit.Name = "lblUnit"
        Me.lblUnit.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblUnit.RefreshWindow = Nothing
        Me.lblUnit.Size = New System.Drawing.Size(122, 16)
        Me.lblUnit.StopChangeEvent = True
        Me.lblUnit.TabIndex = 1
        Me.lblUnit.Text = "対象ユニット :"
        Me.lblUnit.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblUnit.TextIdent = "TargetUnit"
        Me.lblUnit.TransparentBackground = True
        Me.lblUnit.UnitNo = -1
        '
        'UnitDataListView1
        '
        Me.UnitDataListView1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.UnitDataListView1.IdentVisible = False
        Me.UnitDataListView1.Location = New System.Drawing.Point(383, 15)
        Me.UnitDataListView1.Name = "UnitDataListView1"
        Me.UnitDataListView1.SearchType = UnitDataControl.UnitDataListView.SEARCH_TYPE.DATA
        Me.UnitDataListView1.SelectedIndex = -1
        Me.UnitDataListView1.SelectedUnitDataIdent = ""
        Me.UnitDataListView1.SelectedUnitDataNo = -1
        Me.UnitDataListView1.Size = New System.Drawing.Size(622, 626)
        Me.UnitDataListView1.TabIndex = 11
        Me.UnitDataListView1.UnitIdent = ""
        '
        'btnHelp
        '
        Me.btnHelp.BorderColor = System.Drawing.Color.Empty
        Me.btnHelp.ButtonStyle = FZ_CustomControl.ButtonStyle.TRANSFER
        Me.btnHelp.DataIdent = ""
        Me.btnHelp.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.btnHelp.DropDownMenu = Nothing
        Me.btnHelp.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnHelp.Icon = Nothing
        Me.btnHelp.IconDisabled = Nothing
        Me.btnHelp.ImageDisabled = Nothing
        Me.btnHelp.ImageEnabledOFF = Nothing
        Me.btnHelp.ImageEnabledON = Nothing
        Me.btnHelp.Location = New System.Drawing.Point(3, 659)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.RefreshWindow = Nothing
        Me.btnHelp.Size = New System.Drawing.Size(80, 40)
        Me.btnHelp.StopChangeEvent = True
        Me.btnHelp.TabIndex = 4
        Me.btnHelp.Text = "ヘルプ"
        Me.btnHelp.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnHelp.TextIdent = ""
        Me.btnHelp.TransparentBackground = False
        Me.btnHelp.UnitNo = -1
        '
        'btnCancel
        '
        Me.btnCancel.BorderColor = System.Drawing.Color.Empty
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.TRANSFER
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.btnCancel.DropDownMenu = Nothing
        Me.btnCancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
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
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.TRANSFER
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.btnOK.DropDownMenu = Nothing
        Me.btnOK.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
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
        Me.grpDataSet.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tsbNormal As FZ_CustomControl.TabSwitchButtons
    Friend WithEvents tcNormal As System.Windows.Forms.TabControl
    Friend WithEvents tabMenu1 As System.Windows.Forms.TabPage
    Friend WithEvents btnOK As FZ_CustomControl.ImageButton
    Friend WithEvents btnCancel As FZ_CustomControl.ImageButton
    Friend WithEvents btnHelp As FZ_CustomControl.ImageButton
    Friend WithEvents UnitDataListView1 As UnitDataControl.UnitDataListView
    Friend WithEvents grpDataSet As FZ_CustomControl.GroupPanel
    Friend WithEvents valGetNum As FZ_CustomControl.ValueSetControl
    Friend WithEvents numDataNo As FZ_CustomControl.NumericBox
    Friend WithEvents LabelEx1 As FZ_CustomControl.LabelEx
    Friend WithEvents cmbUnit As FZ_CustomControl.ComboBoxEx
    Friend WithEvents lblDataNo As FZ_CustomControl.LabelEx
    Friend WithEvents cmbScene As FZ_CustomControl.ComboBoxEx
    Friend WithEvents lstParam As System.Windows.Forms.ListView
    Friend WithEvents lblScene As FZ_CustomControl.LabelEx
    Friend WithEvents lblUnit As FZ_CustomControl.LabelEx

End Class
