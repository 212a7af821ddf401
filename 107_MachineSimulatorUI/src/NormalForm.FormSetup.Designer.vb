Partial Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart9()

        '
        'grpCurrentSettingUVW
        '
        Me.grpCurrentSettingUVW.Controls.Add(Me.valCurrentAxisW1)
        Me.grpCurrentSettingUVW.Controls.Add(Me.valCurrentAxisV1)
        Me.grpCurrentSettingUVW.Controls.Add(Me.valCurrentAxisU1)
        Me.grpCurrentSettingUVW.Controls.Add(Me.LabelEx16)
        Me.grpCurrentSettingUVW.Controls.Add(Me.LabelEx19)
        Me.grpCurrentSettingUVW.Controls.Add(Me.LabelEx20)
        Me.grpCurrentSettingUVW.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpCurrentSettingUVW.FrameWidth = 2
        Me.grpCurrentSettingUVW.Location = New System.Drawing.Point(13, 95)
        Me.grpCurrentSettingUVW.Name = "grpCurrentSettingUVW"
        Me.grpCurrentSettingUVW.Size = New System.Drawing.Size(341, 120)
        Me.grpCurrentSettingUVW.TextIdent = "grpCurrentSetting"
        Me.grpCurrentSettingUVW.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpCurrentSettingUVW.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpCurrentSettingUVW.TitleText = "現在の軸位置"
        Me.grpCurrentSettingUVW.TransparentBackground = False
        '
        'valCurrentAxisW1
        '
        Me.valCurrentAxisW1.AdjustMode = FZ_CustomControl.ARRAYSTYLE.NUM
        Me.valCurrentAxisW1.DataIdent = "currentPosW"
        Me.valCurrentAxisW1.DataType = FZ_CustomControl.DATATYPE.DOUBLE
        Me.valCurrentAxisW1.DecimalDigits = 4
        Me.valCurrentAxisW1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.valCurrentAxisW1.Interval = 100
        Me.valCurrentAxisW1.Location = New System.Drawing.Point(140, 85)
        Me.valCurrentAxisW1.MaxValue = 99999.999899999996
        Me.valCurrentAxisW1.MinValue = -99999.999899999996
        Me.valCurrentAxisW1.Name = "valCurrentAxisW1"
        Me.valCurrentAxisW1.PushChange = 1.0
        Me.valCurrentAxisW1.PushMargin = 500
        Me.valCurrentAxisW1.RefreshWindow = Me.imgMain
        Me.valCurrentAxisW1.Size = New System.Drawing.Size(180, 25)
        Me.valCurrentAxisW1.StopChangeEvent = True
        Me.valCurrentAxisW1.TabIndex = 30
        Me.valCurrentAxisW1.Text = "ValueSetControl1"
        Me.valCurrentAxisW1.TextIdent = ""
        Me.valCurrentAxisW1.TransparentBackground = True
        Me.valCurrentAxisW1.UnitNo = -1
        Me.valCurrentAxisW1.Value = 0.0R
        '
        'valCurrentAxisV1
        '
        Me.valCurrentAxisV1.AdjustMode = FZ_CustomControl.ARRAYSTYLE.NUM
        Me.valCurrentAxisV1.DataIdent = "currentPosV"
        Me.valCurrentAxisV1.DataType = FZ_CustomControl.DATATYPE.DOUBLE
        Me.valCurrentAxisV1.DecimalDigits = 4
        Me.valCurrentAxisV1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.valCurrentAxisV1.Interval = 100
        Me.valCurrentAxisV1.Location = New System.Drawing.Point(140, 55)
        Me.valCurrentAxisV1.MaxValue = 99999.999899999996
        Me.valCurrentAxisV1.MinValue = -99999.999899999996
        Me.valCurrentAxisV1.Name = "valCurrentAxisV1"
        Me.valCurrentAxisV1.PushChange = 1.0
        Me.valCurrentAxisV1.PushMargin = 500
        Me.valCurrentAxisV1.RefreshWindow = Me.imgMain
        Me.valCurrentAxisV1.Size = New System.Drawing.Size(180, 25)
        Me.valCurrentAxisV1.StopChangeEvent = True
        Me.valCurrentAxisV1.TabIndex = 29
        Me.valCurrentAxisV1.Text = "ValueSetControl1"
        Me.valCurrentAxisV1.TextIdent = ""
        Me.valCurrentAxisV1.TransparentBackground = True
        Me.valCurrentAxisV1.UnitNo = -1
        Me.valCurrentAxisV1.Value = 0.0R
        '
        'valCurrentAxisU1
        '
        Me.valCurrentAxisU1.AdjustMode = FZ_CustomControl.ARRAYSTYLE.NUM
        Me.valCurrentAxisU1.DataIdent = "currentPosU"
        Me.valCurrentAxisU1.DataType = FZ_CustomControl.DATATYPE.DOUBLE
        Me.valCurrentAxisU1.DecimalDigits = 4
        Me.valCurrentAxisU1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.valCurrentAxisU1.Interval = 100
        Me.valCurrentAxisU1.Location = New System.Drawing.Point(140, 25)
        Me.valCurrentAxisU1.MaxValue = 99999.999899999996
        Me.valCurrentAxisU1.MinValue = -99999.999899999996
        Me.valCurrentAxisU1.Name = "valCurrentAxisU1"
        Me.valCurrentAxisU1.PushChange = 1.0
        Me.valCurrentAxisU1.PushMargin = 500
        Me.valCurrentAxisU1.RefreshWindow = Me.imgMain
        Me.valCurrentAxisU1.Size = New System.Drawing.Size(180, 25)
        Me.valCurrentAxisU1.StopChangeEvent = True
        Me.valCurrentAxisU1.TabIndex = 28
        Me.valCurrentAxisU1.Text = "ValueSetControl1"
        Me.valCurrentAxisU1.TextIdent = ""
        Me.valCurrentAxisU1.TransparentBackground = True
        Me.valCurrentAxisU1.UnitNo = -1
        Me.valCurrentAxisU1.Value = 0.0R
        '
        'LabelEx16
        '
        Me.LabelEx16.DataIdent = ""
        Me.LabelEx16.DataType = FZ_CustomControl.DATATYPE.NON
        Me.LabelEx16.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx16.Location = New System.Drawing.Point(13, 90)
        Me.LabelEx16.Name = "LabelEx16"
        Me.LabelEx16.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx16.RefreshWindow = Nothing
        Me.LabelEx16.Size = New System.Drawing.Size(100, 20)
        Me.LabelEx16.StopChangeEvent = True
        Me.LabelEx16.TabIndex = 27
        Me.LabelEx16.Text = "W軸 :"
        Me.LabelEx16.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx16.TextIdent = "lblAxisW"
        Me.LabelEx16.TransparentBackground = True
        Me.LabelEx16.UnitNo = -1
        '
        'LabelEx19
        '
        Me.LabelEx19.DataIdent = ""
        Me.LabelEx19.DataType = FZ_CustomControl.DATATYPE.NON
        Me.LabelEx19.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx19.Location = New System.Drawing.Point(13, 60)
        Me.LabelEx19.Name = "LabelEx19"
        Me.LabelEx19.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx19.RefreshWindow = Nothing
        Me.LabelEx19.Size = New System.Drawing.Size(100, 20)
        Me.LabelEx19.StopChangeEvent = True
        Me.LabelEx19.TabIndex = 26
        Me.LabelEx19.Text = "V軸 :"
        Me.LabelEx19.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx19.TextIdent = "lblAxisV"
        Me.LabelEx19.TransparentBackground = True
        Me.LabelEx19.UnitNo = -1
        '
        'LabelEx20
        '
        Me.LabelEx20.DataIdent = ""
        Me.LabelEx20.DataType = FZ_CustomControl.DATATYPE.NON
        Me.LabelEx20.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx20.Location = New System.Drawing.Point(13, 30)
        Me.LabelEx20.Name = "LabelEx20"
        Me.LabelEx20.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx20.RefreshWindow = Nothing
        Me.LabelEx20.Size = New System.Drawing.Size(100, 20)
        Me.LabelEx20.StopChangeEvent = True
        Me.LabelEx20.TabIndex = 25
        Me.LabelEx20.Text = "U軸 :"
        Me.LabelEx20.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx20.TextIdent = "lblAxisU"
        Me.LabelEx20.TransparentBackground = True
        Me.LabelEx20.UnitNo = -1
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
        Me.tabMenu0.ResumeLayout(False)
        Me.grpDataXYZWPR.ResumeLayout(False)
        Me.grpParamXYZWPR.ResumeLayout(False)
        Me.grpMachineSetting.ResumeLayout(False)
        Me.grpDataXYZR.ResumeLayout(False)
        Me.grpPickPlaceParamXYZR.ResumeLayout(False)
        Me.grpParam2.ResumeLayout(False)
        Me.grpDataXYZ.ResumeLayout(False)
        Me.grpDataUVW.ResumeLayout(False)
        Me.grpAxisKind1.ResumeLayout(False)
        Me.grpAxisSetting1.ResumeLayout(False)
        Me.grpCoordSetting1.ResumeLayout(False)
        Me.grpDataUVWR.ResumeLayout(False)
        Me.grpAxisKind2.ResumeLayout(False)
        Me.grpAxisSetting2.ResumeLayout(False)
        Me.grpCoordSetting2.ResumeLayout(False)
        Me.grpDataXT.ResumeLayout(False)
        Me.grpDataXY.ResumeLayout(False)
        Me.grpDataXorY.ResumeLayout(False)
        Me.grpDataXL.ResumeLayout(False)
        Me.grpParam7.ResumeLayout(False)
        Me.grpDataXYT.ResumeLayout(False)
        Me.grpDataXYL.ResumeLayout(False)
        Me.grpParam1.ResumeLayout(False)
        Me.tabMenu1.ResumeLayout(False)
        Me.grpStageAxisSetting.ResumeLayout(False)
        Me.grpOriginPos.ResumeLayout(False)
        Me.tabMenu2.ResumeLayout(False)
        Me.grpXorYSetting.ResumeLayout(False)
        Me.grpCurrentSettingXorY.ResumeLayout(False)
        Me.grpCurrentSettingXT.ResumeLayout(False)
        Me.grpCurrentSettingXYT.ResumeLayout(False)
        Me.grpCurrentSettingUVWR.ResumeLayout(False)
        Me.grpXYSetting.ResumeLayout(False)
        Me.grpUVWSetting.ResumeLayout(False)
        Me.grpPic.ResumeLayout(False)
        Me.grpUVWRSetting.ResumeLayout(False)
        Me.grpXTSetting.ResumeLayout(False)
        Me.grpXYTSetting.ResumeLayout(False)
        Me.grpCurrentSettingXY.ResumeLayout(False)
        Me.grpCurrentSettingUVW.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub
End Class
