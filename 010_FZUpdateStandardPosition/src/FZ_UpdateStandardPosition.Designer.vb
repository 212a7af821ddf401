<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FZ_UpdateStandardPosition
    Inherits FZ_PanDAForm.FZ_PanDAForm

    '/// フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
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
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.btnCancel = New FZ_CustomControl.ImageButton
        Me.btnOK = New FZ_CustomControl.ImageButton
        Me.btnStdPosCalc = New FZ_CustomControl.ImageButton
        Me.btnCheckRotation = New FZ_CustomControl.ImageButton
        Me.lstStdPos = New System.Windows.Forms.ListView
        Me.grpUnitSetting = New FZ_CustomControl.GroupPanel
        Me.numCurrentPage = New FZ_CustomControl.ValueSetControl
        Me.lblProcessRatio = New FZ_CustomControl.LabelEx
        Me.btnRR = New FZ_CustomControl.ImageButton
        Me.lblProcName = New FZ_CustomControl.LabelEx
        Me.lblNo = New FZ_CustomControl.LabelEx
        Me.stStdPosSet = New FZ_CustomControl.StandardSet
        Me.imgMain = New FZ_CustomControl.SetupImageWindow
        Me.btnLL = New FZ_CustomControl.ImageButton
        Me.zoomMain = New FZ_CustomControl.ZoomBrowser
        Me.grpUnitSetting.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.BorderColor = System.Drawing.Color.Empty
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.XP
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.T_NONE
        Me.btnCancel.DropDownMenu = Nothing
        Me.btnCancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnCancel.Icon = Nothing
        Me.btnCancel.IconDisabled = Nothing
        Me.btnCancel.ImageDisabled = Nothing
        Me.btnCancel.ImageEnabledOFF = Nothing
        Me.btnCancel.ImageEnabledON = Nothing
        Me.btnCancel.Location = New System.Drawing.Point(291, 700)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.RefreshWindow = Nothing
        Me.btnCancel.Size = New System.Drawing.Size(80, 40)
        Me.btnCancel.StopChangeEvent = True
        Me.btnCancel.TabIndex = 5
        Me.btnCancel.Text = "キャンセル"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancel.TextIdent = "Cancel"
        Me.btnCancel.TransparentBackground = False
        Me.btnCancel.UnitNo = -1
        '
        'btnOK
        '
        Me.btnOK.BorderColor = System.Drawing.Color.Empty
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.XP
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = FZ_CustomControl.DATATYPE.T_NONE
        Me.btnOK.DropDownMenu = Nothing
        Me.btnOK.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnOK.Icon = Nothing
        Me.btnOK.IconDisabled = Nothing
        Me.btnOK.ImageDisabled = Nothing
        Me.btnOK.ImageEnabledOFF = Nothing
        Me.btnOK.ImageEnabledON = Nothing
        Me.btnOK.Location = New System.Drawing.Point(205, 700)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.RefreshWindow = Nothing
        Me.btnOK.Size = New System.Drawing.Size(80, 40)
        Me.btnOK.StopChangeEvent = True
        Me.btnOK.TabIndex = 4
        Me.btnOK.Text = "OK"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnOK.TextIdent = "OK"
        Me.btnOK.TransparentBackground = False
        Me.btnOK.UnitNo = -1
        '
        'btnStdPosCalc
        '
        Me.btnStdPosCalc.BorderColor = System.Drawing.Color.Empty
        Me.btnStdPosCalc.ButtonStyle = FZ_CustomControl.ButtonStyle.XP
        Me.btnStdPosCalc.DataIdent = ""
        Me.btnStdPosCalc.DataType = FZ_CustomControl.DATATYPE.T_NONE
        Me.btnStdPosCalc.DropDownMenu = Nothing
        Me.btnStdPosCalc.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnStdPosCalc.Icon = Nothing
        Me.btnStdPosCalc.IconDisabled = Nothing
        Me.btnStdPosCalc.ImageDisabled = Nothing
        Me.btnStdPosCalc.ImageEnabledOFF = Nothing
        Me.btnStdPosCalc.ImageEnabledON = Nothing
        Me.btnStdPosCalc.Location = New System.Drawing.Point(238, 17)
        Me.btnStdPosCalc.Name = "btnStdPosCalc"
        Me.btnStdPosCalc.RefreshWindow = Nothing
        Me.btnStdPosCalc.Size = New System.Drawing.Size(110, 40)
        Me.btnStdPosCalc.StopChangeEvent = True
        Me.btnStdPosCalc.TabIndex = 9
        Me.btnStdPosCalc.Text = "基準計測"
        Me.btnStdPosCalc.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnStdPosCalc.TextIdent = "stdPosCalc"
        Me.btnStdPosCalc.TransparentBackground = False
        Me.btnStdPosCalc.UnitNo = -1
        '
        'btnCheckRotation
        '
        Me.btnCheckRotation.BorderColor = System.Drawing.Color.Empty
        Me.btnCheckRotation.ButtonStyle = FZ_CustomControl.ButtonStyle.XP
        Me.btnCheckRotation.DataIdent = ""
        Me.btnCheckRotation.DataType = FZ_CustomControl.DATATYPE.T_NONE
        Me.btnCheckRotation.DropDownMenu = Nothing
        Me.btnCheckRotation.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnCheckRotation.Icon = Nothing
        Me.btnCheckRotation.IconDisabled = Nothing
        Me.btnCheckRotation.ImageDisabled = Nothing
        Me.btnCheckRotation.ImageEnabledOFF = Nothing
        Me.btnCheckRotation.ImageEnabledON = Nothing
        Me.btnCheckRotation.Location = New System.Drawing.Point(121, 17)
        Me.btnCheckRotation.Name = "btnCheckRotation"
        Me.btnCheckRotation.RefreshWindow = Nothing
        Me.btnCheckRotation.Size = New System.Drawing.Size(110, 40)
        Me.btnCheckRotation.StopChangeEvent = True
        Me.btnCheckRotation.TabIndex = 8
        Me.btnCheckRotation.Text = "チェック反転"
        Me.btnCheckRotation.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCheckRotation.TextIdent = "checkReverse"
        Me.btnCheckRotation.TransparentBackground = False
        Me.btnCheckRotation.UnitNo = -1
        '
        'lstStdPos
        '
        Me.lstStdPos.CheckBoxes = True
        Me.lstStdPos.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lstStdPos.FullRowSelect = True
        Me.lstStdPos.Location = New System.Drawing.Point(7, 63)
        Me.lstStdPos.Name = "lstStdPos"
        Me.lstStdPos.Size = New System.Drawing.Size(341, 345)
        Me.lstStdPos.TabIndex = 97
        Me.lstStdPos.View = System.Windows.Forms.View.Details
        '
        'grpUnitSetting
        '
        Me.grpUnitSetting.Controls.Add(Me.numCurrentPage)
        Me.grpUnitSetting.Controls.Add(Me.lblProcessRatio)
        Me.grpUnitSetting.Controls.Add(Me.btnRR)
        Me.grpUnitSetting.Controls.Add(Me.lblProcName)
        Me.grpUnitSetting.Controls.Add(Me.lblNo)
        Me.grpUnitSetting.Controls.Add(Me.stStdPosSet)
        Me.grpUnitSetting.Controls.Add(Me.btnLL)
        Me.grpUnitSetting.Controls.Add(Me.lstStdPos)
        Me.grpUnitSetting.Controls.Add(Me.btnCheckRotation)
        Me.grpUnitSetting.Controls.Add(Me.btnStdPosCalc)
        Me.grpUnitSetting.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpUnitSetting.FrameWidth = 2
        Me.grpUnitSetting.Location = New System.Drawing.Point(13, 15)
        Me.grpUnitSetting.Name = "grpUnitSetting"
        Me.grpUnitSetting.Size = New System.Drawing.Size(357, 620)
        Me.grpUnitSetting.TextIdent = "UnitSet"
        Me.grpUnitSetting.TitleColor = System.Drawing.Color.Black
        Me.grpUnitSetting.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpUnitSetting.TitleText = "対象ユニット設定"
        Me.grpUnitSetting.TransparentBackground = False
        '
        'numCurrentPage
        '
        Me.numCurrentPage.AdjustMode = FZ_CustomControl.ARRAYSTYLE.AS_UNIT
        Me.numCurrentPage.DataIdent = ""
        Me.numCurrentPage.DataType = FZ_CustomControl.DATATYPE.T_NONE
        Me.numCurrentPage.DecimalDigits = 0
        Me.numCurrentPage.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.numCurrentPage.Interval = 100
        Me.numCurrentPage.Location = New System.Drawing.Point(206, 445)
        Me.numCurrentPage.MaxValue = 100
        Me.numCurrentPage.MinValue = 1
        Me.numCurrentPage.Name = "numCurrentPage"
        Me.numCurrentPage.PushChange = 1
        Me.numCurrentPage.PushMargin = 500
        Me.numCurrentPage.RefreshWindow = Nothing
        Me.numCurrentPage.Size = New System.Drawing.Size(108, 25)
        Me.numCurrentPage.StopChangeEvent = True
        Me.numCurrentPage.TabIndex = 105
        Me.numCurrentPage.TextIdent = ""
        Me.numCurrentPage.TransparentBackground = True
        Me.numCurrentPage.UnitNo = -1
        Me.numCurrentPage.Value = CType(1, Long)
        '
        'lblProcessRatio
        '
        Me.lblProcessRatio.DataIdent = ""
        Me.lblProcessRatio.DataType = FZ_CustomControl.DATATYPE.T_NONE
        Me.lblProcessRatio.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblProcessRatio.Location = New System.Drawing.Point(50, 450)
        Me.lblProcessRatio.Name = "lblProcessRatio"
        Me.lblProcessRatio.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblProcessRatio.RefreshWindow = Nothing
        Me.lblProcessRatio.Size = New System.Drawing.Size(117, 16)
        Me.lblProcessRatio.StopChangeEvent = True
        Me.lblProcessRatio.TabIndex = 104
        Me.lblProcessRatio.Text = "1/ 99"
        Me.lblProcessRatio.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblProcessRatio.TextIdent = ""
        Me.lblProcessRatio.TransparentBackground = True
        Me.lblProcessRatio.UnitNo = -1
        '
        'btnRR
        '
        Me.btnRR.BorderColor = System.Drawing.Color.Empty
        Me.btnRR.ButtonStyle = FZ_CustomControl.ButtonStyle.XP
        Me.btnRR.DataIdent = ""
        Me.btnRR.DataType = FZ_CustomControl.DATATYPE.T_NONE
        Me.btnRR.DropDownMenu = Nothing
        Me.btnRR.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnRR.Icon = Nothing
        Me.btnRR.IconDisabled = Nothing
        Me.btnRR.ImageDisabled = Nothing
        Me.btnRR.ImageEnabledOFF = Nothing
        Me.btnRR.ImageEnabledON = Nothing
        Me.btnRR.Location = New System.Drawing.Point(320, 445)
        Me.btnRR.Name = "btnRR"
        Me.btnRR.RefreshWindow = Nothing
        Me.btnRR.Size = New System.Drawing.Size(27, 25)
        Me.btnRR.StopChangeEvent = True
        Me.btnRR.TabIndex = 7
        Me.btnRR.Text = ">|"
        Me.btnRR.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnRR.TextIdent = ""
        Me.btnRR.TransparentBackground = False
        Me.btnRR.UnitNo = -1
        '
        'lblProcName
        '
        Me.lblProcName.DataIdent = ""
        Me.lblProcName.DataType = FZ_CustomControl.DATATYPE.T_NONE
        Me.lblProcName.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblProcName.Location = New System.Drawing.Point(91, 502)
        Me.lblProcName.Name = "lblProcName"
        Me.lblProcName.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblProcName.RefreshWindow = Nothing
        Me.lblProcName.Size = New System.Drawing.Size(181, 16)
        Me.lblProcName.StopChangeEvent = True
        Me.lblProcName.TabIndex = 25
        Me.lblProcName.Text = "サーチ"
        Me.lblProcName.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblProcName.TextIdent = ""
        Me.lblProcName.TransparentBackground = True
        Me.lblProcName.UnitNo = -1
        '
        'lblNo
        '
        Me.lblNo.DataIdent = ""
        Me.lblNo.DataType = FZ_CustomControl.DATATYPE.T_NONE
        Me.lblNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblNo.Location = New System.Drawing.Point(27, 502)
        Me.lblNo.Name = "lblNo"
        Me.lblNo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblNo.RefreshWindow = Nothing
        Me.lblNo.Size = New System.Drawing.Size(58, 16)
        Me.lblNo.StopChangeEvent = True
        Me.lblNo.TabIndex = 24
        Me.lblNo.Text = "No.9999"
        Me.lblNo.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblNo.TextIdent = ""
        Me.lblNo.TransparentBackground = True
        Me.lblNo.UnitNo = -1
        '
        'stStdPosSet
        '
        Me.stStdPosSet.DataIdent = ""
        Me.stStdPosSet.DataIdentPosX = ""
        Me.stStdPosSet.DataIdentPosY = ""
        Me.stStdPosSet.DataType = FZ_CustomControl.DATATYPE.T_NONE
        Me.stStdPosSet.DecimalDigits = 4
        Me.stStdPosSet.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.stStdPosSet.ImageWindow = Me.imgMain
        Me.stStdPosSet.Interval = 100
        Me.stStdPosSet.Location = New System.Drawing.Point(25, 499)
        Me.stStdPosSet.MaxX = CType(99999, Long)
        Me.stStdPosSet.MaxY = CType(99999, Long)
        Me.stStdPosSet.MinX = CType(0, Long)
        Me.stStdPosSet.MinY = CType(0, Long)
        Me.stStdPosSet.Name = "stStdPosSet"
        Me.stStdPosSet.Position = New System.Drawing.Point(0, 0)
        Me.stStdPosSet.PositionX = 0
        Me.stStdPosSet.PositionY = 0
        Me.stStdPosSet.PushChange = 1
        Me.stStdPosSet.PushMargin = 500
        Me.stStdPosSet.RefreshWindow = Nothing
        Me.stStdPosSet.Size = New System.Drawing.Size(317, 90)
        Me.stStdPosSet.StopChangeEvent = False
        Me.stStdPosSet.TabIndex = 98
        Me.stStdPosSet.TextIdent = ""
        Me.stStdPosSet.TransparentBackground = True
        Me.stStdPosSet.UnitNo = -1
        '
        'imgMain
        '
        Me.imgMain.BackColor = System.Drawing.Color.Black
        Me.imgMain.DrawColor = System.Drawing.Color.Green
        Me.imgMain.DrawWidth = 2
        Me.imgMain.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.imgMain.FrameColor = System.Drawing.Color.LightBlue
        Me.imgMain.FrameVisible = False
        Me.imgMain.FrameWidth = CType(2, UInteger)
        Me.imgMain.Image = Nothing
        Me.imgMain.ImageGraphic = Nothing
        Me.imgMain.Location = New System.Drawing.Point(373, 15)
        Me.imgMain.magnification = CType(1, Short)
        Me.imgMain.Name = "imgMain"
        Me.imgMain.origin = New System.Drawing.Point(0, 0)
        Me.imgMain.Size = New System.Drawing.Size(640, 480)
        Me.imgMain.subNo = 0
        Me.imgMain.TabIndex = 6
        Me.imgMain.throughDisp = False
        Me.imgMain.TransparentBackground = True
        Me.imgMain.unitNo = -1
        Me.imgMain.ZoomPosX = 0
        Me.imgMain.ZoomPosY = 0
        Me.imgMain.ZoomRate = CType(100, Short)
        '
        'btnLL
        '
        Me.btnLL.BorderColor = System.Drawing.Color.Empty
        Me.btnLL.ButtonStyle = FZ_CustomControl.ButtonStyle.XP
        Me.btnLL.DataIdent = ""
        Me.btnLL.DataType = FZ_CustomControl.DATATYPE.T_NONE
        Me.btnLL.DropDownMenu = Nothing
        Me.btnLL.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnLL.Icon = Nothing
        Me.btnLL.IconDisabled = Nothing
        Me.btnLL.ImageDisabled = Nothing
        Me.btnLL.ImageEnabledOFF = Nothing
        Me.btnLL.ImageEnabledON = Nothing
        Me.btnLL.Location = New System.Drawing.Point(173, 445)
        Me.btnLL.Name = "btnLL"
        Me.btnLL.RefreshWindow = Nothing
        Me.btnLL.Size = New System.Drawing.Size(27, 25)
        Me.btnLL.StopChangeEvent = True
        Me.btnLL.TabIndex = 4
        Me.btnLL.Text = "|<"
        Me.btnLL.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnLL.TextIdent = ""
        Me.btnLL.TransparentBackground = False
        Me.btnLL.UnitNo = -1
        '
        'zoomMain
        '
        Me.zoomMain.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.zoomMain.DataIdent = ""
        Me.zoomMain.DataType = FZ_CustomControl.DATATYPE.T_NONE
        Me.zoomMain.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.zoomMain.ImageWindow = Me.imgMain
        Me.zoomMain.Location = New System.Drawing.Point(373, 505)
        Me.zoomMain.Name = "zoomMain"
        Me.zoomMain.RefreshWindow = Nothing
        Me.zoomMain.Size = New System.Drawing.Size(290, 130)
        Me.zoomMain.StopChangeEvent = True
        Me.zoomMain.TabIndex = 7
        Me.zoomMain.TextIdent = ""
        Me.zoomMain.TransparentBackground = True
        Me.zoomMain.UnitNo = -1
        '
        'FZ_UpdateStandardPosition
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(1022, 743)
        Me.ControlBox = False
        Me.Controls.Add(Me.zoomMain)
        Me.Controls.Add(Me.imgMain)
        Me.Controls.Add(Me.grpUnitSetting)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.Name = "FZ_UpdateStandardPosition"
        Me.Text = "基準位置一括変更新ツール"
        Me.grpUnitSetting.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnCancel As FZ_CustomControl.ImageButton
    Friend WithEvents btnOK As FZ_CustomControl.ImageButton
    Friend WithEvents btnStdPosCalc As FZ_CustomControl.ImageButton
    Friend WithEvents btnCheckRotation As FZ_CustomControl.ImageButton
    Friend WithEvents lstStdPos As System.Windows.Forms.ListView
    Friend WithEvents grpUnitSetting As FZ_CustomControl.GroupPanel
    Friend WithEvents stStdPosSet As FZ_CustomControl.StandardSet
    Friend WithEvents lblNo As FZ_CustomControl.LabelEx
    Friend WithEvents lblProcName As FZ_CustomControl.LabelEx
    Friend WithEvents imgMain As FZ_CustomControl.SetupImageWindow
    Friend WithEvents zoomMain As FZ_CustomControl.ZoomBrowser
    Friend WithEvents btnRR As FZ_CustomControl.ImageButton
    Friend WithEvents btnLL As FZ_CustomControl.ImageButton
    Friend WithEvents numCurrentPage As FZ_CustomControl.ValueSetControl
    Friend WithEvents lblProcessRatio As FZ_CustomControl.LabelEx
End Class
