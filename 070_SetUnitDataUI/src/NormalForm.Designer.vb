<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NormalForm
    Inherits ProcItemForm.ProcItemForm

#Region " エフゼロ用 Windows フォーム デザイナ生成コード "

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    Friend WithEvents tsbNormal As FZ_CustomControl.TabSwitchButtons
    Friend WithEvents tcNormal As System.Windows.Forms.TabControl
    Friend WithEvents tabMenu1 As System.Windows.Forms.TabPage
    Friend WithEvents btnOK As FZ_CustomControl.ImageButton
    Friend WithEvents btnCancel As FZ_CustomControl.ImageButton
    Friend WithEvents grpDataSet As FZ_CustomControl.GroupPanel
    Friend WithEvents lblSetData As FZ_CustomControl.LabelEx
    Friend WithEvents numDataNo As FZ_CustomControl.NumericBox
    Friend WithEvents lblDataNo As FZ_CustomControl.LabelEx
    Friend WithEvents lblUnit As FZ_CustomControl.LabelEx
    Friend WithEvents calcboxSetData As FZ_CustomControl.CalculationBox
    Friend WithEvents UnitDataListView1 As UnitDataControl.UnitDataListView
    Friend WithEvents valSetNum As FZ_CustomControl.ValueSetControl
    Friend WithEvents lblSetNumber As FZ_CustomControl.LabelEx
    Friend WithEvents lstParam As System.Windows.Forms.ListView
    Friend WithEvents cmbUnit As FZ_CustomControl.ComboBoxEx
#End Region

#Region " Windows フォーム デザイナで生成されたコード "
    
    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NormalForm))
        Me.tsbNormal = New FZ_CustomControl.TabSwitchButtons
        Me.tcNormal = New System.Windows.Forms.TabControl
        Me.tabMenu1 = New System.Windows.Forms.TabPage
        Me.UnitDataListView1 = New UnitDataControl.UnitDataListView
        Me.grpDataSet = New FZ_CustomControl.GroupPanel
        Me.cmbUnit = New FZ_CustomControl.ComboBoxEx
        Me.valSetNum = New FZ_CustomControl.ValueSetControl
        Me.lblSetNumber = New FZ_CustomControl.LabelEx
        Me.lstParam = New System.Windows.Forms.ListView
        Me.calcboxSetData = New FZ_CustomControl.CalculationBox
        Me.lblSetData = New FZ_CustomControl.LabelEx
        Me.numDataNo = New FZ_CustomControl.NumericBox
        Me.lblDataNo = New FZ_CustomControl.LabelEx
        Me.lblUnit = New FZ_CustomControl.LabelEx
        Me.btnCancel = New FZ_CustomControl.ImageButton
        Me.btnOK = New FZ_CustomControl.ImageButton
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
        Me.tabMenu1.Controls.Add(Me.UnitDataListView1)
        Me.tabMenu1.Controls.Add(Me.grpDataSet)
        Me.tabMenu1.Controls.Add(Me.btnCancel)
        Me.tabMenu1.Controls.Add(Me.btnOK)
        Me.tabMenu1.Location = New System.Drawing.Point(4, 23)
        Me.tabMenu1.Name = "tabMenu1"
        Me.tabMenu1.Size = New System.Drawing.Size(1016, 701)
        Me.tabMenu1.Text = "パラメータ設定"
        '
        'UnitDataListView1
        '
        Me.UnitDataListView1.IdentVisible = False
        Me.UnitDataListView1.Location = New System.Drawing.Point(383, 15)
        Me.UnitDataListView1.Name = "UnitDataListView1"
        Me.UnitDataListView1.SearchType = UnitDataControl.UnitDataListView.SEARCH_TYPE.Unit
        Me.UnitDataListView1.SelectedIndex = -1
        Me.UnitDataListView1.SelectedUnitDataIdent = ""
        Me.UnitDataListView1.SelectedUnitDataNo = -1
        Me.UnitDataListView1.Size = New System.Drawing.Size(622, 626)
        Me.UnitDataListView1.SymbolDispFlg = False
        Me.UnitDataListView1.TabIndex = 11
        Me.UnitDataListView1.UnitIdent = ""
        '
        'grpDataSet
        '
        Me.grpDataSet.Controls.Add(Me.cmbUnit)
        Me.grpDataSet.Controls.Add(Me.valSetNum)
        Me.grpDataSet.Controls.Add(Me.lblSetNumber)
        Me.grpDataSet.Controls.Add(Me.lstParam)
        Me.grpDataSet.Controls.Add(Me.calcboxSetData)
        Me.grpDataSet.Controls.Add(Me.lblSetData)
        Me.grpDataSet.Controls.Add(Me.numDataNo)
        Me.grpDataSet.Controls.Add(Me.lblDataNo)
        Me.grpDataSet.Controls.Add(Me.lblUnit)
        Me.grpDataSet.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDataSet.FrameWidth = 2
        Me.grpDataSet.Location = New System.Drawing.Point(13, 15)
        Me.grpDataSet.Name = "grpDataSet"
        Me.grpDataSet.Size = New System.Drawing.Size(360, 454)
        Me.grpDataSet.TextIdent = ""
        Me.grpDataSet.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpDataSet.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpDataSet.TitleText = "データ設定"
        Me.grpDataSet.TransparentBackground = False
        '
        'cmbUnit
        '
        Me.cmbUnit.DataIdent = ""
        Me.cmbUnit.DataType = FZ_CustomControl.DATATYPE.SYSTEM
        Me.cmbUnit.Location = New System.Drawing.Point(143, 352)
        Me.cmbUnit.Name = "cmbUnit"
        Me.cmbUnit.RefreshWindow = Nothing
        Me.cmbUnit.Size = New System.Drawing.Size(207, 23)
        Me.cmbUnit.TabIndex = 15
        Me.cmbUnit.UnitNo = -1
        '
        'valSetNum
        '
        Me.valSetNum.AdjustMode = FZ_CustomControl.ARRAYSTYLE.NORMAL
        Me.valSetNum.DataIdent = "SetNum"
        Me.valSetNum.DataType = FZ_CustomControl.DATATYPE.DATAMEMORY
        Me.valSetNum.DecimalDigits = 0
        Me.valSetNum.Interval = 100
        Me.valSetNum.Location = New System.Drawing.Point(160, 25)
        Me.valSetNum.MaxValue = 16
        Me.valSetNum.MinValue = 1
        Me.valSetNum.Name = "valSetNum"
        Me.valSetNum.PushChange = 1
        Me.valSetNum.PushMargin = 500
        Me.valSetNum.RefreshWindow = Nothing
        Me.valSetNum.Size = New System.Drawing.Size(190, 25)
        Me.valSetNum.StopChangeEvent = True
        Me.valSetNum.TabIndex = 13
        Me.valSetNum.Text = "ValueSetControl1"
        Me.valSetNum.TextIdent = ""
        Me.valSetNum.TransparentBackground = True
        Me.valSetNum.UnitNo = -1
        Me.valSetNum.Value = 3
        '
        'lblSetNumber
        '
        Me.lblSetNumber.DataIdent = ""
        Me.lblSetNumber.DataType = FZ_CustomControl.DATATYPE.SYSTEM
        Me.lblSetNumber.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblSetNumber.Location = New System.Drawing.Point(8, 29)
        Me.lblSetNumber.Name = "lblSetNumber"
        Me.lblSetNumber.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSetNumber.RefreshWindow = Nothing
        Me.lblSetNumber.Size = New System.Drawing.Size(122, 16)
        Me.lblSetNumber.StopChangeEvent = True
        Me.lblSetNumber.TabIndex = 12
        Me.lblSetNumber.Text = "設定数 : "
        Me.lblSetNumber.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSetNumber.TextIdent = "SetNumber"
        Me.lblSetNumber.TransparentBackground = True
        Me.lblSetNumber.UnitNo = -1
        '
        'lstParam
        '
        Me.lstParam.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lstParam.FullRowSelect = True
        Me.lstParam.Location = New System.Drawing.Point(8, 59)
        Me.lstParam.Name = "lstParam"
        Me.lstParam.Size = New System.Drawing.Size(342, 285)
        Me.lstParam.TabIndex = 11
        Me.lstParam.View = System.Windows.Forms.View.Details
        '
        'calcboxSetData
        '
        Me.calcboxSetData.CalculateStr = ""
        Me.calcboxSetData.DataIdent = ""
        Me.calcboxSetData.DataType = FZ_CustomControl.DATATYPE.SYSTEM
        Me.calcboxSetData.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calcboxSetData.Location = New System.Drawing.Point(143, 420)
        Me.calcboxSetData.MaxLength = 256
        Me.calcboxSetData.Name = "calcboxSetData"
        Me.calcboxSetData.RefreshWindow = Nothing
        Me.calcboxSetData.Size = New System.Drawing.Size(207, 20)
        Me.calcboxSetData.StopChangeEvent = True
        Me.calcboxSetData.TabIndex = 9
        Me.calcboxSetData.TextIdent = ""
        Me.calcboxSetData.TransparentBackground = True
        Me.calcboxSetData.UnitNo = -1
        '
        'lblSetData
        '
        Me.lblSetData.DataIdent = ""
        Me.lblSetData.DataType = FZ_CustomControl.DATATYPE.SYSTEM
        Me.lblSetData.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblSetData.Location = New System.Drawing.Point(8, 424)
        Me.lblSetData.Name = "lblSetData"
        Me.lblSetData.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSetData.RefreshWindow = Nothing
        Me.lblSetData.Size = New System.Drawing.Size(124, 17)
        Me.lblSetData.StopChangeEvent = True
        Me.lblSetData.TabIndex = 8
        Me.lblSetData.Text = "設定データ :"
        Me.lblSetData.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSetData.TextIdent = ""
        Me.lblSetData.TransparentBackground = True
        Me.lblSetData.UnitNo = -1
        '
        'numDataNo
        '
        Me.numDataNo.BackColor = System.Drawing.SystemColors.Window
        Me.numDataNo.DataIdent = ""
        Me.numDataNo.DataType = FZ_CustomControl.DATATYPE.SYSTEM
        Me.numDataNo.DecimalDigits = 0
        Me.numDataNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.numDataNo.Location = New System.Drawing.Point(143, 386)
        Me.numDataNo.MaxValue = 99999
        Me.numDataNo.Measurement = 0
        Me.numDataNo.MinValue = 0
        Me.numDataNo.Name = "numDataNo"
        Me.numDataNo.RefreshWindow = Nothing
        Me.numDataNo.Size = New System.Drawing.Size(207, 20)
        Me.numDataNo.StopChangeEvent = True
        Me.numDataNo.TabIndex = 2
        Me.numDataNo.TextIdent = ""
        Me.numDataNo.TransparentBackground = False
        Me.numDataNo.UnitNo = -1
        Me.numDataNo.Value = 0
        '
        'lblDataNo
        '
        Me.lblDataNo.DataIdent = ""
        Me.lblDataNo.DataType = FZ_CustomControl.DATATYPE.SYSTEM
        Me.lblDataNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblDataNo.Location = New System.Drawing.Point(8, 392)
        Me.lblDataNo.Name = "lblDataNo"
        Me.lblDataNo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDataNo.RefreshWindow = Nothing
        Me.lblDataNo.Size = New System.Drawing.Size(176, 16)
        Me.lblDataNo.StopChangeEvent = True
        Me.lblDataNo.TabIndex = 4
        Me.lblDataNo.Text = "対象データNo :"
        Me.lblDataNo.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDataNo.TextIdent = ""
        Me.lblDataNo.TransparentBackground = True
        Me.lblDataNo.UnitNo = -1
        '
        'lblUnit
        '
        Me.lblUnit.DataIdent = ""
        Me.lblUnit.DataType = FZ_CustomControl.DATATYPE.SYSTEM
        Me.lblUnit.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblUnit.Location = New System.Drawing.Point(8, 359)
        Me.lblUnit.Name = "lblUnit"
        Me.lblUnit.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblUnit.RefreshWindow = Nothing
        Me.lblUnit.Size = New System.Drawing.Size(122, 16)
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
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.Text
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.SYSTEM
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
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.Text
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = FZ_CustomControl.DATATYPE.SYSTEM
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

#End Region

End Class
