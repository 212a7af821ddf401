Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    '変更するには、Windows フォーム デザイナーを使用してください。
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NormalForm))
        '
        'lblCameraModelSelectWarnMsg
        '
        Me.lblCameraModelSelectWarnMsg.DataType = FZ_CustomControl.DATATYPE.string_type
        Me.lblCameraModelSelectWarnMsg.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCameraModelSelectWarnMsg.ForeColor = System.Drawing.Color.Red
        Me.lblCameraModelSelectWarnMsg.Location = New System.Drawing.Point(9, 61)
        Me.lblCameraModelSelectWarnMsg.Name = "lblCameraModelSelectWarnMsg"
        Me.lblCameraModelSelectWarnMsg.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCameraModelSelectWarnMsg.Size = New System.Drawing.Size(315, 50)
        Me.lblCameraModelSelectWarnMsg.StopChangeEvent = True
        Me.lblCameraModelSelectWarnMsg.TabIndex = 0
        Me.lblCameraModelSelectWarnMsg.Text = "カメラ機種変更警告"
        Me.lblCameraModelSelectWarnMsg.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCameraModelSelectWarnMsg.TextIdent = ""
        Me.lblCameraModelSelectWarnMsg.TransparentBackground = True
        Me.lblCameraModelSelectWarnMsg.UnitNo = -1
        '
        'tsbNormal
        '
        Me.tsbNormal.ButtonImageDisabled = CType(resources.GetObject("tsbNormal.ButtonImageDisabled"), System.Drawing.Image)
        Me.tsbNormal.ButtonImageOFF = CType(resources.GetObject("tsbNormal.ButtonImageOFF"), System.Drawing.Image)
        Me.tsbNormal.ButtonImageON = CType(resources.GetObject("tsbNormal.ButtonImageON"), System.Drawing.Image)
        Me.tsbNormal.ButtonWidth = 130
        Me.tsbNormal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.tsbNormal.Location = New System.Drawing.Point(0, 0)
        Me.tsbNormal.Name = "tsbNormal"
        Me.tsbNormal.Size = New System.Drawing.Size(1024, 30)
        Me.tsbNormal.TabIndex = 41
        '
        'clmAngle
        '
        Me.clmAngle.Text = "ColumnHeader"
        '
        'clmMeas
        '
        Me.clmMeas.Text = "ColumnHeader"
        '
        'lblClipping2
        '
        Me.lblClipping2.DataIdent = ""
        Me.lblClipping2.DataType = FZ_CustomControl.DATATYPE.string_type
        Me.lblClipping2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblClipping2.Location = New System.Drawing.Point(12, 207)
        Me.lblClipping2.Name = "lblClipping2"
        Me.lblClipping2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblClipping2.Size = New System.Drawing.Size(150, 20)
        Me.lblClipping2.StopChangeEvent = True
        Me.lblClipping2.TabIndex = 70
        Me.lblClipping2.Text = "クリッピング : "
        Me.lblClipping2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblClipping2.TextIdent = ""
        Me.lblClipping2.TransparentBackground = True
        Me.lblClipping2.UnitNo = -1
        '
        'lblClipping1
        '
        Me.lblClipping1.DataIdent = ""
        Me.lblClipping1.DataType = FZ_CustomControl.DATATYPE.string_type
        Me.lblClipping1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblClipping1.Location = New System.Drawing.Point(12, 207)
        Me.lblClipping1.Name = "lblClipping1"
        Me.lblClipping1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblClipping1.Size = New System.Drawing.Size(150, 20)
        Me.lblClipping1.StopChangeEvent = True
        Me.lblClipping1.TabIndex = 68
        Me.lblClipping1.Text = "クリッピング : "
        Me.lblClipping1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblClipping1.TextIdent = ""
        Me.lblClipping1.TransparentBackground = True
        Me.lblClipping1.UnitNo = -1
        '
        'lblClipping3
        '
        Me.lblClipping3.DataIdent = ""
        Me.lblClipping3.DataType = FZ_CustomControl.DATATYPE.string_type
        Me.lblClipping3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblClipping3.Location = New System.Drawing.Point(12, 207)
        Me.lblClipping3.Name = "lblClipping3"
        Me.lblClipping3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblClipping3.Size = New System.Drawing.Size(150, 20)
        Me.lblClipping3.StopChangeEvent = True
        Me.lblClipping3.TabIndex = 69
        Me.lblClipping3.Text = "クリッピング : "
        Me.lblClipping3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblClipping3.TextIdent = ""
        Me.lblClipping3.TransparentBackground = True
        Me.lblClipping3.UnitNo = -1
        '
        'GroupPanel1
        '
        Me.GroupPanel1.Controls.Add(Me.CameraModelSelectBox1)
        Me.GroupPanel1.Controls.Add(Me.LabelEx2)
        Me.GroupPanel1.FrameColor = System.Drawing.Color.RoyalBlue
        Me.GroupPanel1.FrameWidth = 2
        Me.GroupPanel1.Location = New System.Drawing.Point(3, 67)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(361, 120)
        Me.GroupPanel1.TextIdent = ""
        Me.GroupPanel1.TitleColor = System.Drawing.Color.Black
        Me.GroupPanel1.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.GroupPanel1.TitleText = "カメラ機種設定"
        Me.GroupPanel1.TransparentBackground = False
        '
        'CameraModelSelectBox1
        '
        Me.CameraModelSelectBox1.Location = New System.Drawing.Point(9, 23)
        Me.CameraModelSelectBox1.Name = "CameraModelSelectBox1"
        Me.CameraModelSelectBox1.Size = New System.Drawing.Size(315, 20)
        Me.CameraModelSelectBox1.TabIndex = 1
        '
        'LabelEx2
        '
        Me.LabelEx2.DataIdent = ""
        Me.LabelEx2.DataType = FZ_CustomControl.DATATYPE.string_type
        Me.LabelEx2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx2.ForeColor = System.Drawing.Color.Red
        Me.LabelEx2.Location = New System.Drawing.Point(9, 61)
        Me.LabelEx2.Name = "LabelEx2"
        Me.LabelEx2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx2.Size = New System.Drawing.Size(315, 50)
        Me.LabelEx2.StopChangeEvent = True
        Me.LabelEx2.TabIndex = 0
        Me.LabelEx2.Text = "カメラ機種変更警告"
        Me.LabelEx2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx2.TextIdent = ""
        Me.LabelEx2.TransparentBackground = True
        Me.LabelEx2.UnitNo = -1
        '
        'GroupPanel3
        '
        Me.GroupPanel3.FrameColor = System.Drawing.Color.RoyalBlue
        Me.GroupPanel3.FrameWidth = 2
        Me.GroupPanel3.Location = New System.Drawing.Point(389, 496)
        Me.GroupPanel3.Name = "GroupPanel3"
        Me.GroupPanel3.Size = New System.Drawing.Size(192, 51)
        Me.GroupPanel3.TextIdent = ""
        Me.GroupPanel3.TitleColor = System.Drawing.Color.Black
        Me.GroupPanel3.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.GroupPanel3.TitleText = "照明選択"
        Me.GroupPanel3.TransparentBackground = False
        '
        'ComboBoxEx1
        '
        Me.ComboBoxEx1.DataIdent = ""
        Me.ComboBoxEx1.DataType = FZ_CustomControl.DATATYPE.string_type
        Me.ComboBoxEx1.Items.Add("外部照明")
        Me.ComboBoxEx1.Items.Add("内部照明")
        Me.ComboBoxEx1.Location = New System.Drawing.Point(13, 18)
        Me.ComboBoxEx1.Name = "ComboBoxEx1"
        Me.ComboBoxEx1.Size = New System.Drawing.Size(164, 23)
        Me.ComboBoxEx1.TabIndex = 1
        Me.ComboBoxEx1.UnitNo = -1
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
        Me.TabPage1.ResumeLayout(False)
        Me.grpStrobeSetting.ResumeLayout(False)
        Me.grpPartial.ResumeLayout(False)
        Me.grpViewMode.ResumeLayout(False)
        Me.grpSelectView.ResumeLayout(False)
        Me.grpInformation.ResumeLayout(False)
        Me.grpSelectCamera.ResumeLayout(False)
        Me.grpCameraSetting.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.tcFilter.ResumeLayout(False)
        Me.tabSetLight.ResumeLayout(False)
        Me.grpSetInputPattern.ResumeLayout(False)
        Me.grpSetLighting.ResumeLayout(False)
        Me.grpLineBright.ResumeLayout(False)
        Me.grpLightSelect.ResumeLayout(False)
        Me.tabSetFilter.ResumeLayout(False)
        Me.tcSetFilter.ResumeLayout(False)
        Me.tabSetShape1.ResumeLayout(False)
        Me.grpViewSetting.ResumeLayout(False)
        Me.grpShape1Param.ResumeLayout(False)
        Me.tabSetShape2.ResumeLayout(False)
        Me.grpShape2Param.ResumeLayout(False)
        Me.tabSetShape3.ResumeLayout(False)
        Me.grpShape3Param.ResumeLayout(False)
        Me.tabSetTexture.ResumeLayout(False)
        Me.grpTextureParam.ResumeLayout(False)
        Me.tabSetFullLight.ResumeLayout(False)
        Me.grpFullLightParam.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.grpSetOutImage.ResumeLayout(False)
        Me.grpEnableList.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.grpLenSet3.ResumeLayout(False)
        Me.grppnlImageSetI.ResumeLayout(False)
        Me.GroupPanel9.ResumeLayout(False)
        Me.grppnlFigureSetI.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.grpDispImage.ResumeLayout(False)
        Me.grpCalib.ResumeLayout(False)
        Me.grpPointSet.ResumeLayout(False)
        Me.GroupPanel6.ResumeLayout(False)
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.grpFocusModelSet.ResumeLayout(False)
        Me.grpLightModelSet.ResumeLayout(False)
        Me.grpCameraModelSetFHV.ResumeLayout(False)
        Me.grpCameraModelSet.ResumeLayout(False)
        Me.GroupPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
