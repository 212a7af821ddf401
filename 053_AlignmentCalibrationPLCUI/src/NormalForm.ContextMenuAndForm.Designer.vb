Partial Class NormalForm
    Inherits ProcItemForm.ProcItemForm

#Region " Windows フォーム デザイナで生成されたコード "

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()

        '
        'lblDataScaleY
        '
        Me.lblDataScaleY.StopChangeEvent = True
        Me.lblDataScaleY.TabIndex = 29
        Me.lblDataScaleY.Text = "0.000000"
        Me.lblDataScaleY.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblDataScaleY.TextIdent = ""
        Me.lblDataScaleY.TransparentBackground = True
        Me.lblDataScaleY.UnitNo = -1
        '
        'lblCenterX
        '
        Me.lblCenterX.DataIdent = ""
        Me.lblCenterX.DataType = FZ_CustomControl.DATATYPE.LREAL
        Me.lblCenterX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCenterX.Location = New System.Drawing.Point(13, 177)
        Me.lblCenterX.Name = "lblCenterX"
        Me.lblCenterX.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCenterX.RefreshWindow = Nothing
        Me.lblCenterX.Size = New System.Drawing.Size(100, 20)
        Me.lblCenterX.StopChangeEvent = True
        Me.lblCenterX.TabIndex = 24
        Me.lblCenterX.Text = "原点X："
        Me.lblCenterX.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCenterX.TextIdent = "lblCenterX"
        Me.lblCenterX.TransparentBackground = True
        Me.lblCenterX.UnitNo = -1
        '
        'lblScaleX
        '
        Me.lblScaleX.DataIdent = ""
        Me.lblScaleX.DataType = FZ_CustomControl.DATATYPE.LREAL
        Me.lblScaleX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblScaleX.Location = New System.Drawing.Point(13, 117)
        Me.lblScaleX.Name = "lblScaleX"
        Me.lblScaleX.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblScaleX.RefreshWindow = Nothing
        Me.lblScaleX.Size = New System.Drawing.Size(100, 20)
        Me.lblScaleX.StopChangeEvent = True
        Me.lblScaleX.TabIndex = 22
        Me.lblScaleX.Text = "X倍率："
        Me.lblScaleX.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblScaleX.TextIdent = "lblScaleX"
        Me.lblScaleX.TransparentBackground = True
        Me.lblScaleX.UnitNo = -1
        '
        'lblScaleY
        '
        Me.lblScaleY.DataIdent = ""
        Me.lblScaleY.DataType = FZ_CustomControl.DATATYPE.LREAL
        Me.lblScaleY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblScaleY.Location = New System.Drawing.Point(13, 147)
        Me.lblScaleY.Name = "lblScaleY"
        Me.lblScaleY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblScaleY.RefreshWindow = Nothing
        Me.lblScaleY.Size = New System.Drawing.Size(100, 20)
        Me.lblScaleY.StopChangeEvent = True
        Me.lblScaleY.TabIndex = 23
        Me.lblScaleY.Text = "Y倍率："
        Me.lblScaleY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblScaleY.TextIdent = "lblScaleY"
        Me.lblScaleY.TransparentBackground = True
        Me.lblScaleY.UnitNo = -1
        '
        'lblDataC
        '
        Me.lblDataC.DataIdent = ""
        Me.lblDataC.DataType = FZ_CustomControl.DATATYPE.LREAL
        Me.lblDataC.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDataC.Location = New System.Drawing.Point(109, 87)
        Me.lblDataC.Name = "lblDataC"
        Me.lblDataC.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDataC.RefreshWindow = Nothing
        Me.lblDataC.Size = New System.Drawing.Size(100, 20)
        Me.lblDataC.StopChangeEvent = True
        Me.lblDataC.TabIndex = 18
        Me.lblDataC.Text = "0.000000"
        Me.lblDataC.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblDataC.TextIdent = ""
        Me.lblDataC.TransparentBackground = True
        Me.lblDataC.UnitNo = -1
        '
        'lblDataB
        '
        Me.lblDataB.DataIdent = ""
        Me.lblDataB.DataType = FZ_CustomControl.DATATYPE.LREAL
        Me.lblDataB.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDataB.Location = New System.Drawing.Point(109, 57)
        Me.lblDataB.Name = "lblDataB"
        Me.lblDataB.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDataB.RefreshWindow = Nothing
        Me.lblDataB.Size = New System.Drawing.Size(100, 20)
        Me.lblDataB.StopChangeEvent = True
        Me.lblDataB.TabIndex = 17
        Me.lblDataB.Text = "0.000000"
        Me.lblDataB.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblDataB.TextIdent = ""
        Me.lblDataB.TransparentBackground = True
        Me.lblDataB.UnitNo = -1
        '
        'lblC
        '
        Me.lblC.DataIdent = ""
        Me.lblC.DataType = FZ_CustomControl.DATATYPE.LREAL
        Me.lblC.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblC.Location = New System.Drawing.Point(13, 87)
        Me.lblC.Name = "lblC"
        Me.lblC.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblC.RefreshWindow = Nothing
        Me.lblC.Size = New System.Drawing.Size(60, 20)
        Me.lblC.StopChangeEvent = True
        Me.lblC.TabIndex = 11
        Me.lblC.Text = "C："
        Me.lblC.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblC.TextIdent = "lblC"
        Me.lblC.TransparentBackground = True
        Me.lblC.UnitNo = -1
        '
        'lblA
        '
        Me.lblA.DataIdent = ""
        Me.lblA.DataType = FZ_CustomControl.DATATYPE.LREAL
        Me.lblA.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblA.Location = New System.Drawing.Point(13, 27)
        Me.lblA.Name = "lblA"
        Me.lblA.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblA.RefreshWindow = Nothing
        Me.lblA.Size = New System.Drawing.Size(60, 20)
        Me.lblA.StopChangeEvent = True
        Me.lblA.TabIndex = 5
        Me.lblA.Text = "A："
        Me.lblA.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblA.TextIdent = "lblA"
        Me.lblA.TransparentBackground = True
        Me.lblA.UnitNo = -1
        '
        'lblB
        '
        Me.lblB.DataIdent = ""
        Me.lblB.DataType = FZ_CustomControl.DATATYPE.LREAL
        Me.lblB.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblB.Location = New System.Drawing.Point(13, 57)
        Me.lblB.Name = "lblB"
        Me.lblB.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblB.RefreshWindow = Nothing
        Me.lblB.Size = New System.Drawing.Size(60, 20)
        Me.lblB.StopChangeEvent = True
        Me.lblB.TabIndex = 10
        Me.lblB.Text = "B："
        Me.lblB.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblB.TextIdent = "lblB"
        Me.lblB.TransparentBackground = True
        Me.lblB.UnitNo = -1
        '
        'ContextParamName
        '
        Me.ContextParamName.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.paramName})
        '
        'paramName
        '
        Me.paramName.Index = 0
        Me.paramName.Text = "paramName"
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
        Me.grpDataXYZWPR.ResumeLayout(False)
        Me.grpParamXYZWPR.ResumeLayout(False)
        Me.grpDataXorY.ResumeLayout(False)
        Me.grpDataXT.ResumeLayout(False)
        Me.grpDataXL.ResumeLayout(False)
        Me.grpParam7.ResumeLayout(False)
        Me.grpDataXYL.ResumeLayout(False)
        Me.grpParam1.ResumeLayout(False)
        Me.grpDataXYT.ResumeLayout(False)
        Me.grpDataUVW.ResumeLayout(False)
        Me.grpAxisKind1.ResumeLayout(False)
        Me.grpAxisSetting1.ResumeLayout(False)
        Me.grpCoordSetting1.ResumeLayout(False)
        Me.grpDataUVWR.ResumeLayout(False)
        Me.grpAxisKind2.ResumeLayout(False)
        Me.grpAxisSetting2.ResumeLayout(False)
        Me.grpCoordSetting2.ResumeLayout(False)
        Me.grpMachineSetting.ResumeLayout(False)
        Me.grpDataXYZR.ResumeLayout(False)
        Me.grpPickPlaceParamXYZR.ResumeLayout(False)
        Me.grpGripCorrectParamXYZR.ResumeLayout(False)
        Me.grpDataXYZ.ResumeLayout(False)
        Me.grpDataXY.ResumeLayout(False)
        Me.TabAddMenu.ResumeLayout(False)
        Me.grpCalibTarget.ResumeLayout(False)
        Me.grpCalibrationType.ResumeLayout(False)
        Me.tabMenu2.ResumeLayout(False)
        Me.grpDistanceSetting.ResumeLayout(False)
        Me.grpMeasureNum.ResumeLayout(False)
        Me.tabMenu3.ResumeLayout(False)
        Me.grpDisplayData.ResumeLayout(False)
        Me.grpSamplingData.ResumeLayout(False)
        Me.grpCalibData.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
