<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CameraSettingIEEE1394Form
    Inherits FZ_SysSetFormBase

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CameraSettingIEEE1394Form))
        Me.lblCameraID = New FZ_CustomControl.LabelEx
        Me.lblCamera0 = New FZ_CustomControl.LabelEx
        Me.lblCamera1 = New FZ_CustomControl.LabelEx
        Me.lblCamera2 = New FZ_CustomControl.LabelEx
        Me.lblCamera3 = New FZ_CustomControl.LabelEx
        Me.btnSelectList0 = New FZ_CustomControl.ImageButton
        Me.btnSelectList3 = New FZ_CustomControl.ImageButton
        Me.btnSelectList2 = New FZ_CustomControl.ImageButton
        Me.btnSelectList1 = New FZ_CustomControl.ImageButton
        Me.skbCameraID0 = New FZ_CustomControl.SoftKeyboard2
        Me.skbCameraID1 = New FZ_CustomControl.SoftKeyboard2
        Me.skbCameraID2 = New FZ_CustomControl.SoftKeyboard2
        Me.skbCameraID3 = New FZ_CustomControl.SoftKeyboard2
        Me.lblMessage1 = New FZ_CustomControl.LabelEx
        Me.SuspendLayout()
        '
        'lblCameraID
        '
        Me.lblCameraID.BackColor = System.Drawing.SystemColors.Control
        Me.lblCameraID.DataIdent = ""
        Me.lblCameraID.DataType = FZ_CustomControl.DATATYPE.NOTYPE
        Me.lblCameraID.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCameraID.Location = New System.Drawing.Point(160, 22)
        Me.lblCameraID.Name = "lblCameraID"
        Me.lblCameraID.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCameraID.RefreshWindow = Nothing
        Me.lblCameraID.Size = New System.Drawing.Size(93, 26)
        Me.lblCameraID.StopChangeEvent = True
        Me.lblCameraID.TabIndex = 0
        Me.lblCameraID.Text = "CameraID"
        Me.lblCameraID.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCameraID.TextIdent = ""
        Me.lblCameraID.TransparentBackground = True
        Me.lblCameraID.UnitNo = -1
        '
        'lblCamera0
        '
        Me.lblCamera0.BackColor = System.Drawing.SystemColors.Control
        Me.lblCamera0.DataIdent = ""
        Me.lblCamera0.DataType = FZ_CustomControl.DATATYPE.NOTYPE
        Me.lblCamera0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCamera0.Location = New System.Drawing.Point(17, 54)
        Me.lblCamera0.Name = "lblCamera0"
        Me.lblCamera0.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCamera0.RefreshWindow = Nothing
        Me.lblCamera0.Size = New System.Drawing.Size(82, 26)
        Me.lblCamera0.StopChangeEvent = True
        Me.lblCamera0.TabIndex = 2
        Me.lblCamera0.Text = "Camera0"
        Me.lblCamera0.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCamera0.TextIdent = ""
        Me.lblCamera0.TransparentBackground = True
        Me.lblCamera0.UnitNo = -1
        '
        'lblCamera1
        '
        Me.lblCamera1.BackColor = System.Drawing.SystemColors.Control
        Me.lblCamera1.DataIdent = ""
        Me.lblCamera1.DataType = FZ_CustomControl.DATATYPE.NOTYPE
        Me.lblCamera1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCamera1.Location = New System.Drawing.Point(17, 92)
        Me.lblCamera1.Name = "lblCamera1"
        Me.lblCamera1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCamera1.RefreshWindow = Nothing
        Me.lblCamera1.Size = New System.Drawing.Size(82, 26)
        Me.lblCamera1.StopChangeEvent = True
        Me.lblCamera1.TabIndex = 5
        Me.lblCamera1.Text = "Camera1"
        Me.lblCamera1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCamera1.TextIdent = ""
        Me.lblCamera1.TransparentBackground = True
        Me.lblCamera1.UnitNo = -1
        '
        'lblCamera2
        '
        Me.lblCamera2.BackColor = System.Drawing.SystemColors.Control
        Me.lblCamera2.DataIdent = ""
        Me.lblCamera2.DataType = FZ_CustomControl.DATATYPE.NOTYPE
        Me.lblCamera2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCamera2.Location = New System.Drawing.Point(17, 130)
        Me.lblCamera2.Name = "lblCamera2"
        Me.lblCamera2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCamera2.RefreshWindow = Nothing
        Me.lblCamera2.Size = New System.Drawing.Size(82, 27)
        Me.lblCamera2.StopChangeEvent = True
        Me.lblCamera2.TabIndex = 8
        Me.lblCamera2.Text = "Camera2"
        Me.lblCamera2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCamera2.TextIdent = ""
        Me.lblCamera2.TransparentBackground = True
        Me.lblCamera2.UnitNo = -1
        '
        'lblCamera3
        '
        Me.lblCamera3.BackColor = System.Drawing.SystemColors.Control
        Me.lblCamera3.DataIdent = ""
        Me.lblCamera3.DataType = FZ_CustomControl.DATATYPE.NOTYPE
        Me.lblCamera3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCamera3.Location = New System.Drawing.Point(17, 169)
        Me.lblCamera3.Name = "lblCamera3"
        Me.lblCamera3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCamera3.RefreshWindow = Nothing
        Me.lblCamera3.Size = New System.Drawing.Size(82, 30)
        Me.lblCamera3.StopChangeEvent = True
        Me.lblCamera3.TabIndex = 11
        Me.lblCamera3.Text = "Camera3"
        Me.lblCamera3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCamera3.TextIdent = ""
        Me.lblCamera3.TransparentBackground = True
        Me.lblCamera3.UnitNo = -1
        '
        'btnSelectList0
        '
        Me.btnSelectList0.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnSelectList0.BorderColor = System.Drawing.Color.Empty
        Me.btnSelectList0.ButtonStyle = FZ_CustomControl.ButtonStyle.DETAIL
        Me.btnSelectList0.DataIdent = ""
        Me.btnSelectList0.DataType = FZ_CustomControl.DATATYPE.NOTYPE
        Me.btnSelectList0.DropDownMenu = Nothing
        Me.btnSelectList0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnSelectList0.Icon = Nothing
        Me.btnSelectList0.IconDisabled = Nothing
        Me.btnSelectList0.ImageDisabled = CType(resources.GetObject("btnSelectList0.ImageDisabled"), System.Drawing.Image)
        Me.btnSelectList0.ImageEnabledOFF = CType(resources.GetObject("btnSelectList0.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnSelectList0.ImageEnabledON = CType(resources.GetObject("btnSelectList0.ImageEnabledON"), System.Drawing.Image)
        Me.btnSelectList0.Location = New System.Drawing.Point(329, 54)
        Me.btnSelectList0.Name = "btnSelectList0"
        Me.btnSelectList0.RefreshWindow = Nothing
        Me.btnSelectList0.Size = New System.Drawing.Size(148, 20)
        Me.btnSelectList0.StopChangeEvent = True
        Me.btnSelectList0.TabIndex = 20
        Me.btnSelectList0.Text = "Selection from list"
        Me.btnSelectList0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSelectList0.TextIdent = ""
        Me.btnSelectList0.TransparentBackground = False
        Me.btnSelectList0.UnitNo = -1
        '
        'btnSelectList3
        '
        Me.btnSelectList3.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnSelectList3.BorderColor = System.Drawing.Color.Empty
        Me.btnSelectList3.ButtonStyle = FZ_CustomControl.ButtonStyle.DETAIL
        Me.btnSelectList3.DataIdent = ""
        Me.btnSelectList3.DataType = FZ_CustomControl.DATATYPE.NOTYPE
        Me.btnSelectList3.DropDownMenu = Nothing
        Me.btnSelectList3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnSelectList3.Icon = Nothing
        Me.btnSelectList3.IconDisabled = Nothing
        Me.btnSelectList3.ImageDisabled = CType(resources.GetObject("btnSelectList3.ImageDisabled"), System.Drawing.Image)
        Me.btnSelectList3.ImageEnabledOFF = CType(resources.GetObject("btnSelectList3.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnSelectList3.ImageEnabledON = CType(resources.GetObject("btnSelectList3.ImageEnabledON"), System.Drawing.Image)
        Me.btnSelectList3.Location = New System.Drawing.Point(329, 169)
        Me.btnSelectList3.Name = "btnSelectList3"
        Me.btnSelectList3.RefreshWindow = Nothing
        Me.btnSelectList3.Size = New System.Drawing.Size(148, 20)
        Me.btnSelectList3.StopChangeEvent = True
        Me.btnSelectList3.TabIndex = 21
        Me.btnSelectList3.Text = "Selection from list"
        Me.btnSelectList3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSelectList3.TextIdent = ""
        Me.btnSelectList3.TransparentBackground = False
        Me.btnSelectList3.UnitNo = -1
        '
        'btnSelectList2
        '
        Me.btnSelectList2.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnSelectList2.BorderColor = System.Drawing.Color.Empty
        Me.btnSelectList2.ButtonStyle = FZ_CustomControl.ButtonStyle.DETAIL
        Me.btnSelectList2.DataIdent = ""
        Me.btnSelectList2.DataType = FZ_CustomControl.DATATYPE.NOTYPE
        Me.btnSelectList2.DropDownMenu = Nothing
        Me.btnSelectList2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnSelectList2.Icon = Nothing
        Me.btnSelectList2.IconDisabled = Nothing
        Me.btnSelectList2.ImageDisabled = CType(resources.GetObject("btnSelectList2.ImageDisabled"), System.Drawing.Image)
        Me.btnSelectList2.ImageEnabledOFF = CType(resources.GetObject("btnSelectList2.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnSelectList2.ImageEnabledON = CType(resources.GetObject("btnSelectList2.ImageEnabledON"), System.Drawing.Image)
        Me.btnSelectList2.Location = New System.Drawing.Point(329, 130)
        Me.btnSelectList2.Name = "btnSelectList2"
        Me.btnSelectList2.RefreshWindow = Nothing
        Me.btnSelectList2.Size = New System.Drawing.Size(148, 20)
        Me.btnSelectList2.StopChangeEvent = True
        Me.btnSelectList2.TabIndex = 22
        Me.btnSelectList2.Text = "Selection from list"
        Me.btnSelectList2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSelectList2.TextIdent = ""
        Me.btnSelectList2.TransparentBackground = False
        Me.btnSelectList2.UnitNo = -1
        '
        'btnSelectList1
        '
        Me.btnSelectList1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnSelectList1.BorderColor = System.Drawing.Color.Empty
        Me.btnSelectList1.ButtonStyle = FZ_CustomControl.ButtonStyle.DETAIL
        Me.btnSelectList1.DataIdent = ""
        Me.btnSelectList1.DataType = FZ_CustomControl.DATATYPE.NOTYPE
        Me.btnSelectList1.DropDownMenu = Nothing
        Me.btnSelectList1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnSelectList1.Icon = Nothing
        Me.btnSelectList1.IconDisabled = Nothing
        Me.btnSelectList1.ImageDisabled = CType(resources.GetObject("btnSelectList1.ImageDisabled"), System.Drawing.Image)
        Me.btnSelectList1.ImageEnabledOFF = CType(resources.GetObject("btnSelectList1.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnSelectList1.ImageEnabledON = CType(resources.GetObject("btnSelectList1.ImageEnabledON"), System.Drawing.Image)
        Me.btnSelectList1.Location = New System.Drawing.Point(329, 92)
        Me.btnSelectList1.Name = "btnSelectList1"
        Me.btnSelectList1.RefreshWindow = Nothing
        Me.btnSelectList1.Size = New System.Drawing.Size(148, 20)
        Me.btnSelectList1.StopChangeEvent = True
        Me.btnSelectList1.TabIndex = 23
        Me.btnSelectList1.Text = "Selection from list"
        Me.btnSelectList1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSelectList1.TextIdent = ""
        Me.btnSelectList1.TransparentBackground = False
        Me.btnSelectList1.UnitNo = -1
        '
        'skbCameraID0
        '
        Me.skbCameraID0.Caption = " "
        Me.skbCameraID0.DataIdent = ""
        Me.skbCameraID0.DataType = FZ_CustomControl.DATATYPE.NOTYPE
        Me.skbCameraID0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.skbCameraID0.ForFileName = False
        Me.skbCameraID0.JapaneseEnabled = False
        Me.skbCameraID0.Location = New System.Drawing.Point(95, 54)
        Me.skbCameraID0.MaxLength = 20
        Me.skbCameraID0.MinLength = 1
        Me.skbCameraID0.MultiLine = False
        Me.skbCameraID0.Name = "skbCameraID0"
        Me.skbCameraID0.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.skbCameraID0.ReadOnly = False
        Me.skbCameraID0.RefreshWindow = Nothing
        Me.skbCameraID0.Size = New System.Drawing.Size(217, 20)
        Me.skbCameraID0.StopChangeEvent = True
        Me.skbCameraID0.TabIndex = 24
        Me.skbCameraID0.Text = "0"
        Me.skbCameraID0.TextIdent = ""
        Me.skbCameraID0.TextIdentCaption = ""
        Me.skbCameraID0.TextString = "0"
        Me.skbCameraID0.TransparentBackground = False
        Me.skbCameraID0.UnitNo = -1
        '
        'skbCameraID1
        '
        Me.skbCameraID1.Caption = " "
        Me.skbCameraID1.DataIdent = ""
        Me.skbCameraID1.DataType = FZ_CustomControl.DATATYPE.NOTYPE
        Me.skbCameraID1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.skbCameraID1.ForFileName = False
        Me.skbCameraID1.JapaneseEnabled = False
        Me.skbCameraID1.Location = New System.Drawing.Point(95, 92)
        Me.skbCameraID1.MaxLength = 20
        Me.skbCameraID1.MinLength = 1
        Me.skbCameraID1.MultiLine = False
        Me.skbCameraID1.Name = "skbCameraID1"
        Me.skbCameraID1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.skbCameraID1.ReadOnly = False
        Me.skbCameraID1.RefreshWindow = Nothing
        Me.skbCameraID1.Size = New System.Drawing.Size(217, 20)
        Me.skbCameraID1.StopChangeEvent = True
        Me.skbCameraID1.TabIndex = 25
        Me.skbCameraID1.Text = "0"
        Me.skbCameraID1.TextIdent = ""
        Me.skbCameraID1.TextIdentCaption = ""
        Me.skbCameraID1.TextString = "0"
        Me.skbCameraID1.TransparentBackground = False
        Me.skbCameraID1.UnitNo = -1
        '
        'skbCameraID2
        '
        Me.skbCameraID2.Caption = " "
        Me.skbCameraID2.DataIdent = ""
        Me.skbCameraID2.DataType = FZ_CustomControl.DATATYPE.NOTYPE
        Me.skbCameraID2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.skbCameraID2.ForFileName = False
        Me.skbCameraID2.JapaneseEnabled = False
        Me.skbCameraID2.Location = New System.Drawing.Point(95, 130)
        Me.skbCameraID2.MaxLength = 20
        Me.skbCameraID2.MinLength = 1
        Me.skbCameraID2.MultiLine = False
        Me.skbCameraID2.Name = "skbCameraID2"
        Me.skbCameraID2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.skbCameraID2.ReadOnly = False
        Me.skbCameraID2.RefreshWindow = Nothing
        Me.skbCameraID2.Size = New System.Drawing.Size(217, 20)
        Me.skbCameraID2.StopChangeEvent = True
        Me.skbCameraID2.TabIndex = 26
        Me.skbCameraID2.Text = "0"
        Me.skbCameraID2.TextIdent = ""
        Me.skbCameraID2.TextIdentCaption = ""
        Me.skbCameraID2.TextString = "0"
        Me.skbCameraID2.TransparentBackground = False
        Me.skbCameraID2.UnitNo = -1
        '
        'skbCameraID3
        '
        Me.skbCameraID3.Caption = " "
        Me.skbCameraID3.DataIdent = ""
        Me.skbCameraID3.DataType = FZ_CustomControl.DATATYPE.NOTYPE
        Me.skbCameraID3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.skbCameraID3.ForFileName = False
        Me.skbCameraID3.JapaneseEnabled = False
        Me.skbCameraID3.Location = New System.Drawing.Point(95, 169)
        Me.skbCameraID3.MaxLength = 20
        Me.skbCameraID3.MinLength = 1
        Me.skbCameraID3.MultiLine = False
        Me.skbCameraID3.Name = "skbCameraID3"
        Me.skbCameraID3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.skbCameraID3.ReadOnly = False
        Me.skbCameraID3.RefreshWindow = Nothing
        Me.skbCameraID3.Size = New System.Drawing.Size(217, 20)
        Me.skbCameraID3.StopChangeEvent = True
        Me.skbCameraID3.TabIndex = 27
        Me.skbCameraID3.Text = "0"
        Me.skbCameraID3.TextIdent = ""
        Me.skbCameraID3.TextIdentCaption = ""
        Me.skbCameraID3.TextString = "0"
        Me.skbCameraID3.TransparentBackground = False
        Me.skbCameraID3.UnitNo = -1
        '
        'lblMessage1
        '
        Me.lblMessage1.BackColor = System.Drawing.SystemColors.Control
        Me.lblMessage1.DataIdent = ""
        Me.lblMessage1.DataType = FZ_CustomControl.DATATYPE.NOTYPE
        Me.lblMessage1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblMessage1.Location = New System.Drawing.Point(17, 205)
        Me.lblMessage1.Name = "lblMessage1"
        Me.lblMessage1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMessage1.RefreshWindow = Nothing
        Me.lblMessage1.Size = New System.Drawing.Size(477, 17)
        Me.lblMessage1.StopChangeEvent = True
        Me.lblMessage1.TabIndex = 28
        Me.lblMessage1.Text = "Set CameraID without leaving a interval."
        Me.lblMessage1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMessage1.TextIdent = ""
        Me.lblMessage1.TransparentBackground = True
        Me.lblMessage1.UnitNo = -1
        '
        'CameraSettingIEEE1394Form
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(752, 626)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblMessage1)
        Me.Controls.Add(Me.skbCameraID3)
        Me.Controls.Add(Me.skbCameraID2)
        Me.Controls.Add(Me.skbCameraID1)
        Me.Controls.Add(Me.skbCameraID0)
        Me.Controls.Add(Me.btnSelectList1)
        Me.Controls.Add(Me.btnSelectList2)
        Me.Controls.Add(Me.btnSelectList3)
        Me.Controls.Add(Me.btnSelectList0)
        Me.Controls.Add(Me.lblCamera3)
        Me.Controls.Add(Me.lblCamera2)
        Me.Controls.Add(Me.lblCamera1)
        Me.Controls.Add(Me.lblCamera0)
        Me.Controls.Add(Me.lblCameraID)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CameraSettingIEEE1394Form"
        Me.Text = "CameraSettingIEEE1394Form"
        Me.Controls.SetChildIndex(Me.lblCameraID, 0)
        Me.Controls.SetChildIndex(Me.lblCamera0, 0)
        Me.Controls.SetChildIndex(Me.lblCamera1, 0)
        Me.Controls.SetChildIndex(Me.lblCamera2, 0)
        Me.Controls.SetChildIndex(Me.lblCamera3, 0)
        Me.Controls.SetChildIndex(Me.btnSelectList0, 0)
        Me.Controls.SetChildIndex(Me.btnSelectList3, 0)
        Me.Controls.SetChildIndex(Me.btnSelectList2, 0)
        Me.Controls.SetChildIndex(Me.btnSelectList1, 0)
        Me.Controls.SetChildIndex(Me.skbCameraID0, 0)
        Me.Controls.SetChildIndex(Me.skbCameraID1, 0)
        Me.Controls.SetChildIndex(Me.skbCameraID2, 0)
        Me.Controls.SetChildIndex(Me.skbCameraID3, 0)
        Me.Controls.SetChildIndex(Me.lblMessage1, 0)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblCameraID As FZ_CustomControl.LabelEx
    Friend WithEvents lblCamera0 As FZ_CustomControl.LabelEx
    Friend WithEvents lblCamera1 As FZ_CustomControl.LabelEx
    Friend WithEvents lblCamera2 As FZ_CustomControl.LabelEx
    Friend WithEvents lblCamera3 As FZ_CustomControl.LabelEx
    Friend WithEvents btnSelectList0 As FZ_CustomControl.ImageButton
    Friend WithEvents btnSelectList3 As FZ_CustomControl.ImageButton
    Friend WithEvents btnSelectList2 As FZ_CustomControl.ImageButton
    Friend WithEvents btnSelectList1 As FZ_CustomControl.ImageButton
    Friend WithEvents skbCameraID0 As FZ_CustomControl.SoftKeyboard2
    Friend WithEvents skbCameraID1 As FZ_CustomControl.SoftKeyboard2
    Friend WithEvents skbCameraID2 As FZ_CustomControl.SoftKeyboard2
    Friend WithEvents skbCameraID3 As FZ_CustomControl.SoftKeyboard2
    Friend WithEvents lblMessage1 As FZ_CustomControl.LabelEx
End Class
