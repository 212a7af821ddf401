Partial Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    '''<summary>
    '''デザイナーサポートに必要なメソッドです。
    '''このメソッドの内容をコード エディタで変更しないでください。
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        'btnSampling
        '
        Me.btnSampling.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnSampling.Location = New System.Drawing.Point(9, 205)
        Me.btnSampling.Name = "btnSampling"
        Me.btnSampling.Size = New System.Drawing.Size(222, 40)
        Me.btnSampling.StopChangeEvent = True
        Me.btnSampling.TabIndex = 37
        Me.btnSampling.Text = "サンプリング計測"
        Me.btnSampling.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSampling.TextIdent = "btnSampling"
        Me.btnSampling.TransparentBackground = False
        Me.btnSampling.UnitNo = -1
        Me.btnSampling.Visible = False
        '
        'btnModel
        '
        Me.btnModel.BorderColor = System.Drawing.Color.Empty
        Me.btnModel.ButtonStyle = FZ_CustomControl.ButtonStyle.Radio
        Me.btnModel.DataIdent = ""
        Me.btnModel.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.btnModel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnModel.Location = New System.Drawing.Point(8, 159)
        Me.btnModel.Name = "btnModel"
        Me.btnModel.Size = New System.Drawing.Size(109, 40)
        Me.btnModel.StopChangeEvent = True
        Me.btnModel.TabIndex = 36
        Me.btnModel.Text = "モデル登録"
        Me.btnModel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnModel.TextIdent = "btnModel"
        Me.btnModel.TransparentBackground = False
        Me.btnModel.UnitNo = -1
        Me.btnModel.Visible = False
        '
        'lstPointSet
        '
        Me.lstPointSet.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lstPointSet.Location = New System.Drawing.Point(8, 23)
        Me.lstPointSet.Name = "lstPointSet"
        Me.lstPointSet.Size = New System.Drawing.Size(323, 130)
        Me.lstPointSet.TabIndex = 30
        Me.lstPointSet.View = System.Windows.Forms.View.Details
        '
        'cmbOriginPoint
        '
        Me.cmbOriginPoint.DataIdent = ""
        Me.cmbOriginPoint.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.cmbOriginPoint.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.cmbOriginPoint.Location = New System.Drawing.Point(131, 73)
        Me.cmbOriginPoint.Name = "cmbOriginPoint"
        Me.cmbOriginPoint.Size = New System.Drawing.Size(100, 20)
        Me.cmbOriginPoint.TabIndex = 35
        Me.cmbOriginPoint.UnitNo = -1
        '
        'cmbPoint
        '
        Me.cmbPoint.DataIdent = ""
        Me.cmbPoint.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.cmbPoint.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.cmbPoint.Location = New System.Drawing.Point(131, 38)
        Me.cmbPoint.Name = "cmbPoint"
        Me.cmbPoint.Size = New System.Drawing.Size(100, 20)
        Me.cmbPoint.TabIndex = 34
        Me.cmbPoint.UnitNo = -1
        '
        'btnEdit
        '
        Me.btnEdit.BorderColor = System.Drawing.Color.Empty
        Me.btnEdit.ButtonStyle = FZ_CustomControl.ButtonStyle.Radio
        Me.btnEdit.DataIdent = ""
        Me.btnEdit.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.btnEdit.Enabled = False
        Me.btnEdit.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnEdit.Location = New System.Drawing.Point(257, 160)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(74, 40)
        Me.btnEdit.StopChangeEvent = True
        Me.btnEdit.TabIndex = 33
        Me.btnEdit.Text = "編集"
        Me.btnEdit.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnEdit.TextIdent = ""
        Me.btnEdit.TransparentBackground = False
        Me.btnEdit.UnitNo = -1
        '
        'btnMakeCalib
        '
        Me.btnMakeCalib.BorderColor = System.Drawing.Color.Empty
        Me.btnMakeCalib.ButtonStyle = FZ_CustomControl.ButtonStyle.Radio
        Me.btnMakeCalib.DataIdent = ""
        Me.btnMakeCalib.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.btnMakeCalib.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnMakeCalib.Location = New System.Drawing.Point(9, 251)
        Me.btnMakeCalib.Name = "btnMakeCalib"
        Me.btnMakeCalib.Size = New System.Drawing.Size(323, 40)
        Me.btnMakeCalib.StopChangeEvent = True
        Me.btnMakeCalib.TabIndex = 32
        Me.btnMakeCalib.Text = "キャリブレーションパラメータを作成"
        Me.btnMakeCalib.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnMakeCalib.TextIdent = ""
        Me.btnMakeCalib.TransparentBackground = False
        Me.btnMakeCalib.UnitNo = -1
        '
        'btnDelete
        '
        Me.btnDelete.BorderColor = System.Drawing.Color.Empty
        Me.btnDelete.ButtonStyle = FZ_CustomControl.ButtonStyle.Radio
        Me.btnDelete.DataIdent = ""
        Me.btnDelete.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.btnDelete.Enabled = False
        Me.btnDelete.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnDelete.Location = New System.Drawing.Point(257, 206)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(74, 39)
        Me.btnDelete.StopChangeEvent = True
        Me.btnDelete.TabIndex = 31
        Me.btnDelete.Text = "削除"
        Me.btnDelete.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnDelete.TextIdent = ""
        Me.btnDelete.TransparentBackground = False
        Me.btnDelete.UnitNo = -1
        '
        'numBai
        '
        Me.numBai.BackColor = System.Drawing.SystemColors.Window
        Me.numBai.DataIdent = ""
        Me.numBai.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.numBai.DecimalDigits = 5
        Me.numBai.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.numBai.Location = New System.Drawing.Point(131, 111)
        Me.numBai.MaxValue = 9.99999
        Me.numBai.Measurement = 1.0R
        Me.numBai.MinValue = 0.00001
        Me.numBai.Name = "numBai"
        Me.numBai.Size = New System.Drawing.Size(100, 20)
        Me.numBai.StopChangeEvent = True
        Me.numBai.TabIndex = 29
        Me.numBai.TextIdent = ""
        Me.numBai.TransparentBackground = False
        Me.numBai.UnitNo = -1
        Me.numBai.Value = 1.0R
        '
        'lblBai
        '
        Me.lblBai.DataIdent = ""
        Me.lblBai.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblBai.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblBai.Location = New System.Drawing.Point(17, 113)
        Me.lblBai.Name = "lblBai"
        Me.lblBai.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblBai.Size = New System.Drawing.Size(108, 16)
        Me.lblBai.StopChangeEvent = True
        Me.lblBai.TabIndex = 25
        Me.lblBai.Text = "倍率："
        Me.lblBai.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblBai.TextIdent = ""
        Me.lblBai.TransparentBackground = True
        Me.lblBai.UnitNo = -1
        '
        'lblOriginPoint
        '
        Me.lblOriginPoint.DataIdent = ""
        Me.lblOriginPoint.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblOriginPoint.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblOriginPoint.Location = New System.Drawing.Point(17, 77)
        Me.lblOriginPoint.Name = "lblOriginPoint"
        Me.lblOriginPoint.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblOriginPoint.Size = New System.Drawing.Size(108, 16)
        Me.lblOriginPoint.StopChangeEvent = True
        Me.lblOriginPoint.TabIndex = 24
        Me.lblOriginPoint.Text = "原点座標："
        Me.lblOriginPoint.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblOriginPoint.TextIdent = ""
        Me.lblOriginPoint.TransparentBackground = True
        Me.lblOriginPoint.UnitNo = -1
        '
        'lblPintMemo
        '
        Me.lblPintMemo.DataIdent = ""
        Me.lblPintMemo.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblPintMemo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblPintMemo.Location = New System.Drawing.Point(8, 168)
        Me.lblPintMemo.Name = "lblPintMemo"
        Me.lblPintMemo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblPintMemo.Size = New System.Drawing.Size(253, 16)
        Me.lblPintMemo.StopChangeEvent = True
        Me.lblPintMemo.TabIndex = 23
        Me.lblPintMemo.Text = "画像をクリックすると点が追加されます"
        Me.lblPintMemo.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblPintMemo.TextIdent = "PointClickMes"
        Me.lblPintMemo.TransparentBackground = True
        Me.lblPintMemo.UnitNo = -1
        '
        'lblPoint
        '
        Me.lblPoint.DataIdent = ""
        Me.lblPoint.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblPoint.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblPoint.Location = New System.Drawing.Point(17, 42)
        Me.lblPoint.Name = "lblPoint"
        Me.lblPoint.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblPoint.Size = New System.Drawing.Size(108, 16)
        Me.lblPoint.StopChangeEvent = True
        Me.lblPoint.TabIndex = 23
        Me.lblPoint.Text = "座標系："
        Me.lblPoint.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblPoint.TextIdent = ""
        Me.lblPoint.TransparentBackground = True
        Me.lblPoint.UnitNo = -1
        '
        'GroupPanel6
        '
        Me.GroupPanel6.Controls.Add(Me.rdoVal)
        Me.GroupPanel6.Controls.Add(Me.rdoPoint)
        Me.GroupPanel6.Controls.Add(Me.rdoSampling)
        Me.GroupPanel6.FrameColor = System.Drawing.Color.RoyalBlue
        Me.GroupPanel6.FrameWidth = 2
        Me.GroupPanel6.Location = New System.Drawing.Point(3, 67)
        Me.GroupPanel6.Name = "GroupPanel6"
        Me.GroupPanel6.Size = New System.Drawing.Size(361, 81)
        Me.GroupPanel6.TextIdent = ""
        Me.GroupPanel6.TitleColor = System.Drawing.SystemColors.WindowText
        Me.GroupPanel6.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.GroupPanel6.TitleText = "キャリブレーション指定方法"
        Me.GroupPanel6.TransparentBackground = False
        '
        'rdoVal
        '
        Me.rdoVal.Checked = True
        Me.rdoVal.DataIdent = ""
        Me.rdoVal.DataType = FZ_CustomControl.DATATYPE.DOUBLE
        Me.rdoVal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoVal.Location = New System.Drawing.Point(199, 23)
        Me.rdoVal.Name = "rdoVal"
        Me.rdoVal.Size = New System.Drawing.Size(124, 22)
        Me.rdoVal.TabIndex = 29
        Me.rdoVal.TabStop = False
        Me.rdoVal.Text = "数値指定"
        Me.rdoVal.TextIdent = ""
        Me.rdoVal.TransparentBackground = True
        Me.rdoVal.UnitNo = -1
        Me.rdoVal.Value = 0
        '
        'rdoPoint
        '
        Me.rdoPoint.Checked = True
        Me.rdoPoint.DataIdent = ""
        Me.rdoPoint.DataType = FZ_CustomControl.DATATYPE.DOUBLE
        Me.rdoPoint.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoPoint.Location = New System.Drawing.Point(15, 23)
        Me.rdoPoint.Name = "rdoPoint"
        Me.rdoPoint.Size = New System.Drawing.Size(148, 22)
        Me.rdoPoint.TabIndex = 4
        Me.rdoPoint.TabStop = False
        Me.rdoPoint.Text = "点指定"
        Me.rdoPoint.TextIdent = ""
        Me.rdoPoint.TransparentBackground = True
        Me.rdoPoint.UnitNo = -1
        Me.rdoPoint.Value = 0
        '
        'rdoSampling
        '
        Me.rdoSampling.Checked = True
        Me.rdoSampling.DataIdent = ""
        Me.rdoSampling.DataType = FZ_CustomControl.DATATYPE.DOUBLE
        Me.rdoSampling.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoSampling.Location = New System.Drawing.Point(15, 47)
        Me.rdoSampling.Name = "rdoSampling"
        Me.rdoSampling.Size = New System.Drawing.Size(148, 22)
        Me.rdoSampling.TabIndex = 28
        Me.rdoSampling.TabStop = False
        Me.rdoSampling.Text = "サンプリング"
        Me.rdoSampling.TextIdent = "Sampling"
        Me.rdoSampling.TransparentBackground = True
        Me.rdoSampling.UnitNo = -1
        Me.rdoSampling.Value = 0
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.grppnlImageSetF)
        Me.TabPage7.Controls.Add(Me.grppnlFigureSetF)
        Me.TabPage7.Location = New System.Drawing.Point(4, 23)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Size = New System.Drawing.Size(1016, 710)
        Me.TabPage7.Text = "レンズ調整"
        '
        'grppnlImageSetF
        '
        Me.grppnlImageSetF.FrameColor = System.Drawing.SystemColors.Control
        Me.grppnlImageSetF.FrameWidth = 0
        Me.grppnlImageSetF.Location = New System.Drawing.Point(3, 67)
        Me.grppnlImageSetF.Name = "grppnlImageSetF"
        Me.grppnlImageSetF.Size = New System.Drawing.Size(369, 585)
        Me.grppnlImageSetF.TextIdent = ""
        Me.grppnlImageSetF.TitleColor = System.Drawing.SystemColors.Control
        Me.grppnlImageSetF.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grppnlImageSetF.TitleText = ""
        Me.grppnlImageSetF.TransparentBackground = False
        '
        'grppnlFigureSetF
        '
        Me.grppnlFigureSetF.FrameColor = System.Drawing.SystemColors.Control
        Me.grppnlFigureSetF.FrameWidth = 0
        Me.grppnlFigureSetF.Location = New System.Drawing.Point(3, 68)
        Me.grppnlFigureSetF.Name = "grppnlFigureSetF"
        Me.grppnlFigureSetF.Size = New System.Drawing.Size(369, 585)
        Me.grppnlFigureSetF.TextIdent = ""
        Me.grppnlFigureSetF.TitleColor = System.Drawing.SystemColors.Control
        Me.grppnlFigureSetF.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grppnlFigureSetF.TitleText = ""
        Me.grppnlFigureSetF.TransparentBackground = True
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.grpFocusModelSet)
        Me.TabPage6.Controls.Add(Me.grpLightModelSet)
        Me.TabPage6.Controls.Add(Me.grpCameraModelSetFHV)
        Me.TabPage6.Controls.Add(Me.grpCameraModelSet)
        Me.TabPage6.Location = New System.Drawing.Point(4, 23)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(1016, 710)
        Me.TabPage6.Text = "カメラ選択"
        '
        'grpFocusModelSet
        '
        Me.grpFocusModelSet.Controls.Add(Me.cmbLensModel)
        Me.grpFocusModelSet.Controls.Add(Me.FocusNonCont)
        Me.grpFocusModelSet.Controls.Add(Me.FocusSerial)
        Me.grpFocusModelSet.Controls.Add(Me.FocusType)
        Me.grpFocusModelSet.Controls.Add(Me.FocusTitel)
        Me.grpFocusModelSet.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpFocusModelSet.FrameWidth = 2
        Me.grpFocusModelSet.Location = New System.Drawing.Point(3, 405)
        Me.grpFocusModelSet.Name = "grpFocusModelSet"
        Me.grpFocusModelSet.Size = New System.Drawing.Size(341, 100)
        Me.grpFocusModelSet.TextIdent = ""
        Me.grpFocusModelSet.TitleColor = System.Drawing.Color.Black
        Me.grpFocusModelSet.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpFocusModelSet.TitleText = "フォーカス機種"
        Me.grpFocusModelSet.TransparentBackground = False
        '
        'cmbLensModel
        '
        Me.cmbLensModel.DataIdent = ""
        Me.cmbLensModel.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.cmbLensModel.Location = New System.Drawing.Point(148, 24)
        Me.cmbLensModel.Name = "cmbLensModel"
        Me.cmbLensModel.Size = New System.Drawing.Size(152, 23)
        Me.cmbLensModel.TabIndex = 10
        Me.cmbLensModel.TabStop = False
        Me.cmbLensModel.UnitNo = -1
        '
        'FocusNonCont
        '
        Me.FocusNonCont.DataIdent = ""
        Me.FocusNonCont.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.FocusNonCont.Location = New System.Drawing.Point(71, 46)
        Me.FocusNonCont.Name = "FocusNonCont"
        Me.FocusNonCont.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.FocusNonCont.Size = New System.Drawing.Size(267, 24)
        Me.FocusNonCont.StopChangeEvent = True
        Me.FocusNonCont.TabIndex = 9
        Me.FocusNonCont.Text = "調整可能なレンズが接続されていません"
        Me.FocusNonCont.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.FocusNonCont.TextIdent = ""
        Me.FocusNonCont.TransparentBackground = True
        Me.FocusNonCont.UnitNo = -1
        Me.FocusNonCont.Visible = False
        '
        'FocusSerial
        '
        Me.FocusSerial.DataIdent = ""
        Me.FocusSerial.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.FocusSerial.Location = New System.Drawing.Point(71, 71)
        Me.FocusSerial.Name = "FocusSerial"
        Me.FocusSerial.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.FocusSerial.Size = New System.Drawing.Size(202, 26)
        Me.FocusSerial.StopChangeEvent = True
        Me.FocusSerial.TabIndex = 8
        Me.FocusSerial.Text = "SerialNo.  012345XY"
        Me.FocusSerial.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.FocusSerial.TextIdent = ""
        Me.FocusSerial.TransparentBackground = True
        Me.FocusSerial.UnitNo = -1
        '
        'FocusType
        '
        Me.FocusType.DataIdent = ""
        Me.FocusType.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.FocusType.Location = New System.Drawing.Point(71, 46)
        Me.FocusType.Name = "FocusType"
        Me.FocusType.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.FocusType.Size = New System.Drawing.Size(188, 24)
        Me.FocusType.StopChangeEvent = True
        Me.FocusType.TabIndex = 1
        Me.FocusType.Text = "LabelEx6"
        Me.FocusType.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.FocusType.TextIdent = ""
        Me.FocusType.TransparentBackground = True
        Me.FocusType.UnitNo = -1
        '
        'FocusTitel
        '
        Me.FocusTitel.DataIdent = ""
        Me.FocusTitel.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.FocusTitel.Location = New System.Drawing.Point(19, 24)
        Me.FocusTitel.Name = "FocusTitel"
        Me.FocusTitel.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.FocusTitel.Size = New System.Drawing.Size(74, 24)
        Me.FocusTitel.StopChangeEvent = True
        Me.FocusTitel.TabIndex = 0
        Me.FocusTitel.Text = "型式："
        Me.FocusTitel.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.FocusTitel.TextIdent = ""
        Me.FocusTitel.TransparentBackground = True
        Me.FocusTitel.UnitNo = -1
        '
        'grpLightModelSet
        '
        Me.grpLightModelSet.Controls.Add(Me.cmbInternalLightModel)
        Me.grpLightModelSet.Controls.Add(Me.LightSerialIn)
        Me.grpLightModelSet.Controls.Add(Me.LightTypeIn)
        Me.grpLightModelSet.Controls.Add(Me.LightTypeOut)
        Me.grpLightModelSet.Controls.Add(Me.LabelEx5)
        Me.grpLightModelSet.Controls.Add(Me.LabelEx4)
        Me.grpLightModelSet.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpLightModelSet.FrameWidth = 2
        Me.grpLightModelSet.Location = New System.Drawing.Point(3, 307)
        Me.grpLightModelSet.Name = "grpLightModelSet"
        Me.grpLightModelSet.Size = New System.Drawing.Size(341, 92)
        Me.grpLightModelSet.TextIdent = ""
        Me.grpLightModelSet.TitleColor = System.Drawing.Color.Black
        Me.grpLightModelSet.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpLightModelSet.TitleText = "照明機種"
        Me.grpLightModelSet.TransparentBackground = False
        '
        'cmbInternalLightModel
        '
        Me.cmbInternalLightModel.DataIdent = ""
        Me.cmbInternalLightModel.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.cmbInternalLightModel.Location = New System.Drawing.Point(148, 20)
        Me.cmbInternalLightModel.Name = "cmbInternalLightModel"
        Me.cmbInternalLightModel.Size = New System.Drawing.Size(152, 23)
        Me.cmbInternalLightModel.TabIndex = 7
        Me.cmbInternalLightModel.TabStop = False
        Me.cmbInternalLightModel.UnitNo = -1
        '
        'LightSerialIn
        '
        Me.LightSerialIn.DataIdent = ""
        Me.LightSerialIn.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.LightSerialIn.Location = New System.Drawing.Point(71, 64)
        Me.LightSerialIn.Name = "LightSerialIn"
        Me.LightSerialIn.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LightSerialIn.Size = New System.Drawing.Size(202, 24)
        Me.LightSerialIn.StopChangeEvent = True
        Me.LightSerialIn.TabIndex = 6
        Me.LightSerialIn.Text = "SerialNo.  012345XY"
        Me.LightSerialIn.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LightSerialIn.TextIdent = ""
        Me.LightSerialIn.TransparentBackground = True
        Me.LightSerialIn.UnitNo = -1
        '
        'LightTypeIn
        '
        Me.LightTypeIn.DataIdent = ""
        Me.LightTypeIn.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.LightTypeIn.Location = New System.Drawing.Point(71, 40)
        Me.LightTypeIn.Name = "LightTypeIn"
        Me.LightTypeIn.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LightTypeIn.Size = New System.Drawing.Size(242, 26)
        Me.LightTypeIn.StopChangeEvent = True
        Me.LightTypeIn.TabIndex = 5
        Me.LightTypeIn.Text = "LabelEx5"
        Me.LightTypeIn.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LightTypeIn.TextIdent = ""
        Me.LightTypeIn.TransparentBackground = True
        Me.LightTypeIn.UnitNo = -1
        '
        'LightTypeOut
        '
        Me.LightTypeOut.DataIdent = ""
        Me.LightTypeOut.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.LightTypeOut.Location = New System.Drawing.Point(107, 94)
        Me.LightTypeOut.Name = "LightTypeOut"
        Me.LightTypeOut.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LightTypeOut.Size = New System.Drawing.Size(217, 26)
        Me.LightTypeOut.StopChangeEvent = True
        Me.LightTypeOut.TabIndex = 4
        Me.LightTypeOut.Text = "LabelEx5"
        Me.LightTypeOut.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LightTypeOut.TextIdent = ""
        Me.LightTypeOut.TransparentBackground = True
        Me.LightTypeOut.UnitNo = -1
        Me.LightTypeOut.Visible = False
        '
        'LabelEx5
        '
        Me.LabelEx5.DataIdent = ""
        Me.LabelEx5.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.LabelEx5.Location = New System.Drawing.Point(19, 94)
        Me.LabelEx5.Name = "LabelEx5"
        Me.LabelEx5.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx5.Size = New System.Drawing.Size(74, 24)
        Me.LabelEx5.StopChangeEvent = True
        Me.LabelEx5.TabIndex = 3
        Me.LabelEx5.Text = "型式："
        Me.LabelEx5.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx5.TextIdent = ""
        Me.LabelEx5.TransparentBackground = True
        Me.LabelEx5.UnitNo = -1
        Me.LabelEx5.Visible = False
        '
        'LabelEx4
        '
        Me.LabelEx4.DataIdent = ""
        Me.LabelEx4.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.LabelEx4.Location = New System.Drawing.Point(19, 20)
        Me.LabelEx4.Name = "LabelEx4"
        Me.LabelEx4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx4.Size = New System.Drawing.Size(80, 26)
        Me.LabelEx4.StopChangeEvent = True
        Me.LabelEx4.TabIndex = 0
        Me.LabelEx4.Text = "型式："
        Me.LabelEx4.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx4.TextIdent = ""
        Me.LabelEx4.TransparentBackground = True
        Me.LabelEx4.UnitNo = -1
        '
        'grpCameraModelSetFHV
        '
        Me.grpCameraModelSetFHV.Controls.Add(Me.lblCameraSerial)
        Me.grpCameraModelSetFHV.Controls.Add(Me.cmbCameraModel)
        Me.grpCameraModelSetFHV.Controls.Add(Me.CameraType)
        Me.grpCameraModelSetFHV.Controls.Add(Me.LabelEx3)
        Me.grpCameraModelSetFHV.Controls.Add(Me.LabelEx6)
        Me.grpCameraModelSetFHV.Controls.Add(Me.CameraModelSelectBox2)
        Me.grpCameraModelSetFHV.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpCameraModelSetFHV.FrameWidth = 2
        Me.grpCameraModelSetFHV.Location = New System.Drawing.Point(3, 193)
        Me.grpCameraModelSetFHV.Name = "grpCameraModelSetFHV"
        Me.grpCameraModelSetFHV.Size = New System.Drawing.Size(341, 108)
        Me.grpCameraModelSetFHV.TextIdent = ""
        Me.grpCameraModelSetFHV.TitleColor = System.Drawing.Color.Black
        Me.grpCameraModelSetFHV.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpCameraModelSetFHV.TitleText = "カメラ機種"
        Me.grpCameraModelSetFHV.TransparentBackground = False
        '
        'lblCameraSerial
        '
        Me.lblCameraSerial.DataIdent = ""
        Me.lblCameraSerial.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblCameraSerial.Location = New System.Drawing.Point(71, 80)
        Me.lblCameraSerial.Name = "lblCameraSerial"
        Me.lblCameraSerial.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCameraSerial.Size = New System.Drawing.Size(202, 25)
        Me.lblCameraSerial.StopChangeEvent = True
        Me.lblCameraSerial.TabIndex = 8
        Me.lblCameraSerial.Text = "SerialNo.  012345XY"
        Me.lblCameraSerial.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCameraSerial.TextIdent = ""
        Me.lblCameraSerial.TransparentBackground = True
        Me.lblCameraSerial.UnitNo = -1
        '
        'cmbCameraModel
        '
        Me.cmbCameraModel.DataIdent = ""
        Me.cmbCameraModel.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.cmbCameraModel.Location = New System.Drawing.Point(148, 30)
        Me.cmbCameraModel.Name = "cmbCameraModel"
        Me.cmbCameraModel.Size = New System.Drawing.Size(152, 23)
        Me.cmbCameraModel.TabIndex = 11
        Me.cmbCameraModel.TabStop = False
        Me.cmbCameraModel.UnitNo = -1
        '
        'CameraType
        '
        Me.CameraType.DataIdent = ""
        Me.CameraType.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.CameraType.Location = New System.Drawing.Point(71, 49)
        Me.CameraType.Name = "CameraType"
        Me.CameraType.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.CameraType.Size = New System.Drawing.Size(199, 26)
        Me.CameraType.StopChangeEvent = True
        Me.CameraType.TabIndex = 10
        Me.CameraType.Text = "CAMERA　TYPE"
        Me.CameraType.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CameraType.TextIdent = ""
        Me.CameraType.TransparentBackground = True
        Me.CameraType.UnitNo = -1
        '
        'LabelEx3
        '
        Me.LabelEx3.DataIdent = ""
        Me.LabelEx3.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.LabelEx3.Location = New System.Drawing.Point(19, 30)
        Me.LabelEx3.Name = "LabelEx3"
        Me.LabelEx3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx3.Size = New System.Drawing.Size(101, 20)
        Me.LabelEx3.StopChangeEvent = True
        Me.LabelEx3.TabIndex = 9
        Me.LabelEx3.Text = "カメラ："
        Me.LabelEx3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx3.TextIdent = ""
        Me.LabelEx3.TransparentBackground = True
        Me.LabelEx3.UnitNo = -1
        '
        'LabelEx6
        '
        Me.LabelEx6.DataIdent = ""
        Me.LabelEx6.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.LabelEx6.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx6.ForeColor = System.Drawing.Color.Red
        Me.LabelEx6.Location = New System.Drawing.Point(9, 84)
        Me.LabelEx6.Name = "LabelEx6"
        Me.LabelEx6.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx6.Size = New System.Drawing.Size(315, 50)
        Me.LabelEx6.StopChangeEvent = True
        Me.LabelEx6.TabIndex = 8
        Me.LabelEx6.Text = "カメラ機種変更警告"
        Me.LabelEx6.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx6.TextIdent = ""
        Me.LabelEx6.TransparentBackground = True
        Me.LabelEx6.UnitNo = -1
        Me.LabelEx6.Visible = False
        '
        'CameraModelSelectBox2
        '
        Me.CameraModelSelectBox2.Location = New System.Drawing.Point(9, 23)
        Me.CameraModelSelectBox2.Name = "CameraModelSelectBox2"
        Me.CameraModelSelectBox2.Size = New System.Drawing.Size(315, 20)
        Me.CameraModelSelectBox2.TabIndex = 0
        Me.CameraModelSelectBox2.Visible = False
        '
        'grpCameraModelSet
        '
        Me.grpCameraModelSet.Controls.Add(Me.ctlCameraModelSelect0)
        Me.grpCameraModelSet.Controls.Add(Me.lblCameraModelSelectWarnMsg)
        Me.grpCameraModelSet.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpCameraModelSet.FrameWidth = 2
        Me.grpCameraModelSet.Location = New System.Drawing.Point(3, 67)
        Me.grpCameraModelSet.Name = "grpCameraModelSet"
        Me.grpCameraModelSet.Size = New System.Drawing.Size(361, 120)
        Me.grpCameraModelSet.TextIdent = ""
        Me.grpCameraModelSet.TitleColor = System.Drawing.Color.Black
        Me.grpCameraModelSet.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpCameraModelSet.TitleText = "カメラ機種設定"
        Me.grpCameraModelSet.TransparentBackground = False
        '
        'ctlCameraModelSelect0
        '
        Me.ctlCameraModelSelect0.Location = New System.Drawing.Point(9, 23)
        Me.ctlCameraModelSelect0.Name = "ctlCameraModelSelect0"
        Me.ctlCameraModelSelect0.Size = New System.Drawing.Size(315, 20)
        Me.ctlCameraModelSelect0.TabIndex = 1
        '
        'lblCameraModelSelectWarnMsg
        '
        Me.lblCameraModelSelectWarnMsg.DataIdent = ""
    End Sub
End Class
