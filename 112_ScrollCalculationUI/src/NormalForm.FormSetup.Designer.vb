Imports ProcItemForm

Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart12()
        '
        'LabelEx70
        '
        Me.LabelEx70.Location = New System.Drawing.Point(155, 28)
        Me.LabelEx70.Name = "LabelEx70"
        Me.LabelEx70.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx70.RefreshWindow = Nothing
        Me.LabelEx70.Size = New System.Drawing.Size(100, 15)
        Me.LabelEx70.StopChangeEvent = True
        Me.LabelEx70.TabIndex = LOCATION_X
        Me.LabelEx70.Text = "0.0000"
        Me.LabelEx70.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx70.TextIdent = "lblAngle"
        Me.LabelEx70.TransparentBackground = True
        Me.LabelEx70.UnitNo = -1
        '
        'LabelEx71
        '
        Me.LabelEx71.DataIdent = ""
        Me.LabelEx71.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.LabelEx71.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx71.Location = New System.Drawing.Point(13, 159)
        Me.LabelEx71.Name = "LabelEx71"
        Me.LabelEx71.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx71.RefreshWindow = Nothing
        Me.LabelEx71.Size = New System.Drawing.Size(121, 20)
        Me.LabelEx71.StopChangeEvent = True
        Me.LabelEx71.TabIndex = 29
        Me.LabelEx71.Text = "R軸移動量 ："
        Me.LabelEx71.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx71.TextIdent = "MovedR"
        Me.LabelEx71.TransparentBackground = True
        Me.LabelEx71.UnitNo = -1
        '
        'LabelEx72
        '
        Me.LabelEx72.DataIdent = ""
        Me.LabelEx72.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.LabelEx72.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx72.Location = New System.Drawing.Point(13, 115)
        Me.LabelEx72.Name = "LabelEx72"
        Me.LabelEx72.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx72.RefreshWindow = Nothing
        Me.LabelEx72.Size = New System.Drawing.Size(121, 20)
        Me.LabelEx72.StopChangeEvent = True
        Me.LabelEx72.TabIndex = 27
        Me.LabelEx72.Text = "W軸移動量 ："
        Me.LabelEx72.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx72.TextIdent = "MovedW"
        Me.LabelEx72.TransparentBackground = True
        Me.LabelEx72.UnitNo = -1
        '
        'LabelEx73
        '
        Me.LabelEx73.DataIdent = ""
        Me.LabelEx73.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.LabelEx73.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx73.Location = New System.Drawing.Point(13, LOCATION_Y)
        Me.LabelEx73.Name = "LabelEx73"
        Me.LabelEx73.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx73.RefreshWindow = Nothing
        Me.LabelEx73.Size = New System.Drawing.Size(121, 20)
        Me.LabelEx73.StopChangeEvent = True
        Me.LabelEx73.TabIndex = 26
        Me.LabelEx73.Text = "V軸移動量 ："
        Me.LabelEx73.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx73.TextIdent = "MovedV"
        Me.LabelEx73.TransparentBackground = True
        Me.LabelEx73.UnitNo = -1
        '
        'LabelEx74
        '
        Me.LabelEx74.DataIdent = ""
        Me.LabelEx74.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.LabelEx74.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx74.Location = New System.Drawing.Point(13, 29)
        Me.LabelEx74.Name = "LabelEx74"
        Me.LabelEx74.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx74.RefreshWindow = Nothing
        Me.LabelEx74.Size = New System.Drawing.Size(121, 20)
        Me.LabelEx74.StopChangeEvent = True
        Me.LabelEx74.TabIndex = 25
        Me.LabelEx74.Text = "U軸移動量 ："
        Me.LabelEx74.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx74.TextIdent = "MovedU"
        Me.LabelEx74.TransparentBackground = True
        Me.LabelEx74.UnitNo = -1
        '
        'ImageButton1
        '
        Me.ImageButton1.BorderColor = System.Drawing.Color.Empty
        Me.ImageButton1.ButtonStyle = FZ_CustomControl.ButtonStyle.Command
        Me.ImageButton1.DataIdent = ""
        Me.ImageButton1.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.ImageButton1.DropDownMenu = Nothing
        Me.ImageButton1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.ImageButton1.Icon = Nothing
        Me.ImageButton1.IconDisabled = Nothing
        Me.ImageButton1.ImageDisabled = Nothing
        Me.ImageButton1.ImageEnabledOFF = Nothing
        Me.ImageButton1.ImageEnabledON = Nothing
        Me.ImageButton1.Location = New System.Drawing.Point(286, 15)
        Me.ImageButton1.Name = "ImageButton1"
        Me.ImageButton1.RefreshWindow = Nothing
        Me.ImageButton1.Size = New System.Drawing.Size(68, 25)
        Me.ImageButton1.StopChangeEvent = True
        Me.ImageButton1.TabIndex = 32
        Me.ImageButton1.Text = "計測"
        Me.ImageButton1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ImageButton1.TextIdent = "Measure"
        Me.ImageButton1.TransparentBackground = False
        Me.ImageButton1.UnitNo = -1
        '
        'LabelEx75
        '
        Me.LabelEx75.DataIdent = ""
        Me.LabelEx75.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.LabelEx75.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx75.Location = New System.Drawing.Point(26, 20)
        Me.LabelEx75.Name = "LabelEx75"
        Me.LabelEx75.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx75.RefreshWindow = Nothing
        Me.LabelEx75.Size = New System.Drawing.Size(258, 20)
        Me.LabelEx75.StopChangeEvent = True
        Me.LabelEx75.TabIndex = 31
        Me.LabelEx75.Text = "この処理項目をテスト計測する"
        Me.LabelEx75.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx75.TextIdent = "CalcInfo"
        Me.LabelEx75.TransparentBackground = True
        Me.LabelEx75.UnitNo = -1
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
        Me.grpDataXorY.ResumeLayout(False)
        Me.grpDataXT.ResumeLayout(False)
        Me.grpDataXYL.ResumeLayout(False)
        Me.grpParam1.ResumeLayout(False)
        Me.grpDataXYT.ResumeLayout(False)
        Me.grpMachineSetting.ResumeLayout(False)
        Me.grpDataXYZR.ResumeLayout(False)
        Me.grpParam2.ResumeLayout(False)
        Me.grpDataXYZ.ResumeLayout(False)
        Me.grpDataXY.ResumeLayout(False)
        Me.grpDataXL.ResumeLayout(False)
        Me.grpParam7.ResumeLayout(False)
        Me.grpDataUVW.ResumeLayout(False)
        Me.grpAxisKind1.ResumeLayout(False)
        Me.grpAxisSetting1.ResumeLayout(False)
        Me.grpCoordSetting1.ResumeLayout(False)
        Me.grpDataUVWR.ResumeLayout(False)
        Me.grpAxisKind2.ResumeLayout(False)
        Me.grpAxisSetting2.ResumeLayout(False)
        Me.grpCoordSetting2.ResumeLayout(False)
        Me.tabMenu2.ResumeLayout(False)
        Me.grpCurrentSettingXorY.ResumeLayout(False)
        Me.grpCurrentSettingXT.ResumeLayout(False)
        Me.grpMeasOffsetSetting.ResumeLayout(False)
        Me.grpStdOffsetSetting.ResumeLayout(False)
        Me.grpCurrentSettingXY.ResumeLayout(False)
        Me.grpCurrentSettingXYT.ResumeLayout(False)
        Me.grpCurrentSettingUVW.ResumeLayout(False)
        Me.grpCurrentSettingUVWR.ResumeLayout(False)
        Me.grpMeasOffsetSettingXY.ResumeLayout(False)
        Me.grpStdOffsetSettingXY.ResumeLayout(False)
        Me.grpStdSettingXY.ResumeLayout(False)
        Me.grpMeasSettingXY.ResumeLayout(False)
        Me.grpStdSetting.ResumeLayout(False)
        Me.grpMeasSetting.ResumeLayout(False)
        Me.tabJudge.ResumeLayout(False)
        Me.grpJudgeXY.ResumeLayout(False)
        Me.grpJudgeXYL.ResumeLayout(False)
        Me.grpJudgeXYT.ResumeLayout(False)
        Me.grpJudgeUVW.ResumeLayout(False)
        Me.grpJudgeUVWR.ResumeLayout(False)
        Me.tabMenu3.ResumeLayout(False)
        Me.grpOutPara.ResumeLayout(False)
        Me.grpTotalJudge.ResumeLayout(False)
        Me.GroupPanel1.ResumeLayout(False)
        Me.GroupPanel2.ResumeLayout(False)
        Me.GroupPanel3.ResumeLayout(False)
        Me.GroupPanel4.ResumeLayout(False)
        Me.GroupPanel5.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
