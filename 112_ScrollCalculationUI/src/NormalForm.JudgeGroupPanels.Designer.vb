Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm


    '----------------------------------------------------------------------
    '　機能：コンポーネント初期化
    '----------------------------------------------------------------------
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart11()


        '
        'LabelEx24
        '
        Me.LabelEx24.StopChangeEvent = True
        Me.LabelEx24.TabIndex = 25
        Me.LabelEx24.Text = "X軸移動量 ："
        Me.LabelEx24.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx24.TextIdent = "MovedX"
        Me.LabelEx24.TransparentBackground = True
        Me.LabelEx24.UnitNo = -1
        '
        'GroupPanel2
        '
        Me.GroupPanel2.Controls.Add(Me.LimitBox18)
        Me.GroupPanel2.Controls.Add(Me.LimitBox19)
        Me.GroupPanel2.Controls.Add(Me.LimitBox20)
        Me.GroupPanel2.Controls.Add(Me.LabelEx33)
        Me.GroupPanel2.Controls.Add(Me.LabelEx34)
        Me.GroupPanel2.Controls.Add(Me.LabelEx40)
        Me.GroupPanel2.Controls.Add(Me.LabelEx42)
        Me.GroupPanel2.Controls.Add(Me.LabelEx48)
        Me.GroupPanel2.Controls.Add(Me.LabelEx49)
        Me.GroupPanel2.FrameColor = System.Drawing.Color.RoyalBlue
        Me.GroupPanel2.FrameWidth = 2
        Me.GroupPanel2.Location = New System.Drawing.Point(13, 46)
        Me.GroupPanel2.Name = "GroupPanel2"
        Me.GroupPanel2.Size = New System.Drawing.Size(341, 168)
        Me.GroupPanel2.TextIdent = "grpJudgeCondition"
        Me.GroupPanel2.TitleColor = System.Drawing.SystemColors.WindowText
        Me.GroupPanel2.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.GroupPanel2.TitleText = "判定条件"
        Me.GroupPanel2.TransparentBackground = False
        Me.GroupPanel2.Visible = False
        '
        'LimitBox18
        '
        Me.LimitBox18.ArrayMode = FZ_CustomControl.ARRAYSTYLE.AS_ScalarMode
        Me.LimitBox18.DataIdent = ""
        Me.LimitBox18.DataIdentLow = ""
        Me.LimitBox18.DataIdentUpp = ""
        Me.LimitBox18.DataType = FZ_CustomControl.DATATYPE.DT_REAL
        Me.LimitBox18.DecimalDigits = 4
        Me.LimitBox18.Location = New System.Drawing.Point(106, 132)
        Me.LimitBox18.LowValue = -180
        Me.LimitBox18.MaxValue = 180
        Me.LimitBox18.MinValue = -180
        Me.LimitBox18.Name = "LimitBox18"
        Me.LimitBox18.RefreshWindow = Nothing
        Me.LimitBox18.Size = New System.Drawing.Size(223, 20)
        Me.LimitBox18.StopChangeEvent = True
        Me.LimitBox18.TabIndex = 73
        Me.LimitBox18.Text = "LimitBox1"
        Me.LimitBox18.TextIdent = ""
        Me.LimitBox18.TransparentBackground = True
        Me.LimitBox18.UnitNo = -1
        Me.LimitBox18.UppValue = 180
        '
        'LimitBox19
        '
        Me.LimitBox19.ArrayMode = FZ_CustomControl.ARRAYSTYLE.AS_ScalarMode
        Me.LimitBox19.DataIdent = ""
        Me.LimitBox19.DataIdentLow = ""
        Me.LimitBox19.DataIdentUpp = ""
        Me.LimitBox19.DataType = FZ_CustomControl.DATATYPE.DT_REAL
        Me.LimitBox19.DecimalDigits = 4
        Me.LimitBox19.Location = New System.Drawing.Point(106, Me.LOCATION_LMTY)
        Me.LimitBox19.LowValue = -99999.9999
        Me.LimitBox19.MaxValue = 99999.9999
        Me.LimitBox19.MinValue = -99999.9999
        Me.LimitBox19.Name = "LimitBox19"
        Me.LimitBox19.RefreshWindow = Nothing
        Me.LimitBox19.Size = New System.Drawing.Size(223, 20)
        Me.LimitBox19.StopChangeEvent = True
        Me.LimitBox19.TabIndex = Me.HEIGHT_XORY
        Me.LimitBox19.Text = "LimitBox19"
        Me.LimitBox19.TextIdent = ""
        Me.LimitBox19.TransparentBackground = True
        Me.LimitBox19.UnitNo = -1
        Me.LimitBox19.UppValue = 99999.9999
        '
        'LimitBox20
        '
        Me.LimitBox20.ArrayMode = FZ_CustomControl.ARRAYSTYLE.AS_ScalarMode
        Me.LimitBox20.DataIdent = ""
        Me.LimitBox20.DataIdentLow = ""
        Me.LimitBox20.DataIdentUpp = ""
        Me.LimitBox20.DataType = FZ_CustomControl.DATATYPE.DT_REAL
        Me.LimitBox20.DecimalDigits = 4
        Me.LimitBox20.Location = New System.Drawing.Point(106, Me.LOCATION_LMTX)
        Me.LimitBox20.LowValue = -99999.9999
        Me.LimitBox20.MaxValue = 99999.9999
        Me.LimitBox20.MinValue = -99999.9999
        Me.LimitBox20.Name = "LimitBox20"
        Me.LimitBox20.RefreshWindow = Nothing
        Me.LimitBox20.Size = New System.Drawing.Size(223, 20)
        Me.LimitBox20.StopChangeEvent = True
        Me.LimitBox20.TabIndex = 71
        Me.LimitBox20.Text = "LimitBox1"
        Me.LimitBox20.TextIdent = ""
        Me.LimitBox20.TransparentBackground = True
        Me.LimitBox20.UnitNo = -1
        Me.LimitBox20.UppValue = 99999.9999
        '
        'LabelEx33
        '
        Me.LabelEx33.DataIdent = "moveTheta"
        Me.LabelEx33.DataType = FZ_CustomControl.DATATYPE.DT_REAL
        Me.LabelEx33.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx33.Location = New System.Drawing.Point(155, 115)
        Me.LabelEx33.Name = "LabelEx33"
        Me.LabelEx33.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx33.RefreshWindow = Nothing
        Me.LabelEx33.Size = New System.Drawing.Size(100, 15)
        Me.LabelEx33.StopChangeEvent = True
        Me.LabelEx33.TabIndex = 32
        Me.LabelEx33.Text = "0.0000"
        Me.LabelEx33.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx33.TextIdent = "lblAngle"
        Me.LabelEx33.TransparentBackground = True
        Me.LabelEx33.UnitNo = -1
        '
        'LabelEx34
        '
        Me.LabelEx34.DataIdent = "moveY"
        Me.LabelEx34.DataType = FZ_CustomControl.DATATYPE.DT_REAL
        Me.LabelEx34.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx34.Location = New System.Drawing.Point(155, Me.LOCATION_Y)
        Me.LabelEx34.Name = "LabelEx34"
        Me.LabelEx34.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx34.RefreshWindow = Nothing
        Me.LabelEx34.Size = New System.Drawing.Size(100, 15)
        Me.LabelEx34.StopChangeEvent = True
        Me.LabelEx34.TabIndex = 31
        Me.LabelEx34.Text = "0.0000"
        Me.LabelEx34.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx34.TextIdent = "lblAngle"
        Me.LabelEx34.TransparentBackground = True
        Me.LabelEx34.UnitNo = -1
        '
        'LabelEx40
        '
        Me.LabelEx40.DataIdent = "moveX"
        Me.LabelEx40.DataType = FZ_CustomControl.DATATYPE.DT_REAL
        Me.LabelEx40.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx40.Location = New System.Drawing.Point(155, 28)
        Me.LabelEx40.Name = "LabelEx40"
        Me.LabelEx40.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx40.RefreshWindow = Nothing
        Me.LabelEx40.Size = New System.Drawing.Size(100, 15)
        Me.LabelEx40.StopChangeEvent = True
        Me.LabelEx40.TabIndex = Me.LOCATION_X
        Me.LabelEx40.Text = "0.0000"
        Me.LabelEx40.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx40.TextIdent = "lblAngle"
        Me.LabelEx40.TransparentBackground = True
        Me.LabelEx40.UnitNo = -1
        '
        'LabelEx42
        '
        Me.LabelEx42.DataIdent = ""
        Me.LabelEx42.DataType = FZ_CustomControl.DATATYPE.DT_STRING
        Me.LabelEx42.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx42.Location = New System.Drawing.Point(13, 115)
        Me.LabelEx42.Name = "LabelEx42"
        Me.LabelEx42.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx42.RefreshWindow = Nothing
        Me.LabelEx42.Size = New System.Drawing.Size(121, 20)
        Me.LabelEx42.StopChangeEvent = True
        Me.LabelEx42.TabIndex = 27
        Me.LabelEx42.Text = "θ軸角度移動量 ："
        Me.LabelEx42.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx42.TextIdent = "MovedAngle"
        Me.LabelEx42.TransparentBackground = True
        Me.LabelEx42.UnitNo = -1
        '
        'LabelEx48
        '
        Me.LabelEx48.DataIdent = ""
        Me.LabelEx48.DataType = FZ_CustomControl.DATATYPE.DT_STRING
        Me.LabelEx48.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx48.Location = New System.Drawing.Point(13, Me.LOCATION_Y)
        Me.LabelEx48.Name = "LabelEx48"
        Me.LabelEx48.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx48.RefreshWindow = Nothing
        Me.LabelEx48.Size = New System.Drawing.Size(121, 20)
        Me.LabelEx48.StopChangeEvent = True
        Me.LabelEx48.TabIndex = 26
        Me.LabelEx48.Text = "Y軸移動量 ："
        Me.LabelEx48.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx48.TextIdent = "MovedY"
        Me.LabelEx48.TransparentBackground = True
        Me.LabelEx48.UnitNo = -1
        '
        'LabelEx49
        '
        Me.LabelEx49.DataIdent = ""
        Me.LabelEx49.DataType = FZ_CustomControl.DATATYPE.DT_STRING
        Me.LabelEx49.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx49.Location = New System.Drawing.Point(13, 29)
        Me.LabelEx49.Name = "LabelEx49"
        Me.LabelEx49.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx49.RefreshWindow = Nothing
        Me.LabelEx49.Size = New System.Drawing.Size(121, 20)
        Me.LabelEx49.StopChangeEvent = True
        Me.LabelEx49.TabIndex = 25
        Me.LabelEx49.Text = "X軸移動量 ："
        Me.LabelEx49.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx49.TextIdent = "MovedX"
        Me.LabelEx49.TransparentBackground = True
        Me.LabelEx49.UnitNo = -1
        '
        'GroupPanel3
        '
        Me.GroupPanel3.Controls.Add(Me.LimitBox21)
        Me.GroupPanel3.Controls.Add(Me.LimitBox22)
        Me.GroupPanel3.Controls.Add(Me.LimitBox23)
        Me.GroupPanel3.Controls.Add(Me.LabelEx52)
        Me.GroupPanel3.Controls.Add(Me.LabelEx53)
        Me.GroupPanel3.Controls.Add(Me.LabelEx54)
        Me.GroupPanel3.Controls.Add(Me.LabelEx55)
        Me.GroupPanel3.Controls.Add(Me.LabelEx61)
        Me.GroupPanel3.Controls.Add(Me.LabelEx62)
        Me.GroupPanel3.FrameColor = System.Drawing.Color.RoyalBlue
        Me.GroupPanel3.FrameWidth = 2
        Me.GroupPanel3.Location = New System.Drawing.Point(13, 46)
        Me.GroupPanel3.Name = "GroupPanel3"
        Me.GroupPanel3.Size = New System.Drawing.Size(341, 168)
        Me.GroupPanel3.TextIdent = "grpJudgeCondition"
        Me.GroupPanel3.TitleColor = System.Drawing.SystemColors.WindowText
        Me.GroupPanel3.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.GroupPanel3.TitleText = "判定条件"
        Me.GroupPanel3.TransparentBackground = False
        Me.GroupPanel3.Visible = False
        '
        'LimitBox21
        '
        Me.LimitBox21.ArrayMode = FZ_CustomControl.ARRAYSTYLE.AS_ScalarMode
        Me.LimitBox21.DataIdent = ""
        Me.LimitBox21.DataIdentLow = ""
        Me.LimitBox21.DataIdentUpp = ""
        Me.LimitBox21.DataType = FZ_CustomControl.DATATYPE.DT_REAL
        Me.LimitBox21.DecimalDigits = 4
        Me.LimitBox21.Location = New System.Drawing.Point(106, 132)
        Me.LimitBox21.LowValue = -99999.9999
        Me.LimitBox21.MaxValue = 99999.9999
        Me.LimitBox21.MinValue = -99999.9999
        Me.LimitBox21.Name = "LimitBox21"
        Me.LimitBox21.RefreshWindow = Nothing
        Me.LimitBox21.Size = New System.Drawing.Size(223, 20)
        Me.LimitBox21.StopChangeEvent = True
        Me.LimitBox21.TabIndex = 73
        Me.LimitBox21.Text = "LimitBox1"
        Me.LimitBox21.TextIdent = ""
        Me.LimitBox21.TransparentBackground = True
        Me.LimitBox21.UnitNo = -1
        Me.LimitBox21.UppValue = 99999.9999
        '
        'LimitBox22
        '
        Me.LimitBox22.ArrayMode = FZ_CustomControl.ARRAYSTYLE.AS_ScalarMode
        Me.LimitBox22.DataIdent = ""
        Me.LimitBox22.DataIdentLow = ""
        Me.LimitBox22.DataIdentUpp = ""
        Me.LimitBox22.DataType = FZ_CustomControl.DATATYPE.DT_REAL
        Me.LimitBox22.DecimalDigits = 4
        Me.LimitBox22.Location = New System.Drawing.Point(106, Me.LOCATION_LMTY)
        Me.LimitBox22.LowValue = -99999.9999
        Me.LimitBox22.MaxValue = 99999.9999
        Me.LimitBox22.MinValue = -99999.9999
        Me.LimitBox22.Name = "LimitBox22"
        Me.LimitBox22.RefreshWindow = Nothing
        Me.LimitBox22.Size = New System.Drawing.Size(223, 20)
        Me.LimitBox22.StopChangeEvent = True
        Me.LimitBox22.TabIndex = Me.HEIGHT_XORY
        Me.LimitBox22.Text = "LimitBox22"
        Me.LimitBox22.TextIdent = ""
        Me.LimitBox22.TransparentBackground = True
        Me.LimitBox22.UnitNo = -1
        Me.LimitBox22.UppValue = 99999.9999
        '
        'LimitBox23
        '
        Me.LimitBox23.ArrayMode = FZ_CustomControl.ARRAYSTYLE.AS_ScalarMode
        Me.LimitBox23.DataIdent = ""
        Me.LimitBox23.DataIdentLow = ""
        Me.LimitBox23.DataIdentUpp = ""
        Me.LimitBox23.DataType = FZ_CustomControl.DATATYPE.DT_REAL
        Me.LimitBox23.DecimalDigits = 4
        Me.LimitBox23.Location = New System.Drawing.Point(106, Me.LOCATION_LMTX)
        Me.LimitBox23.LowValue = -99999.9999
        Me.LimitBox23.MaxValue = 99999.9999
        Me.LimitBox23.MinValue = -99999.9999
        Me.LimitBox23.Name = "LimitBox23"
        Me.LimitBox23.RefreshWindow = Nothing
        Me.LimitBox23.Size = New System.Drawing.Size(223, 20)
        Me.LimitBox23.StopChangeEvent = True
        Me.LimitBox23.TabIndex = 71
        Me.LimitBox23.Text = "LimitBox1"
        Me.LimitBox23.TextIdent = ""
        Me.LimitBox23.TransparentBackground = True
        Me.LimitBox23.UnitNo = -1
        Me.LimitBox23.UppValue = 99999.9999
        '
        'LabelEx52
        '
        Me.LabelEx52.DataIdent = "movingW"
        Me.LabelEx52.DataType = FZ_CustomControl.DATATYPE.DT_REAL
        Me.LabelEx52.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx52.Location = New System.Drawing.Point(155, 115)
        Me.LabelEx52.Name = "LabelEx52"
        Me.LabelEx52.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx52.RefreshWindow = Nothing
        Me.LabelEx52.Size = New System.Drawing.Size(100, 15)
        Me.LabelEx52.StopChangeEvent = True
        Me.LabelEx52.TabIndex = 32
        Me.LabelEx52.Text = "0.0000"
        Me.LabelEx52.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx52.TextIdent = "lblAngle"
        Me.LabelEx52.TransparentBackground = True
        Me.LabelEx52.UnitNo = -1
        '
        'LabelEx53
        '
        Me.LabelEx53.DataIdent = "movingV"
        Me.LabelEx53.DataType = FZ_CustomControl.DATATYPE.DT_REAL
        Me.LabelEx53.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx53.Location = New System.Drawing.Point(155, Me.LOCATION_Y)
        Me.LabelEx53.Name = "LabelEx53"
        Me.LabelEx53.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx53.RefreshWindow = Nothing
        Me.LabelEx53.Size = New System.Drawing.Size(100, 15)
        Me.LabelEx53.StopChangeEvent = True
        Me.LabelEx53.TabIndex = 31
        Me.LabelEx53.Text = "0.0000"
        Me.LabelEx53.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx53.TextIdent = "lblAngle"
        Me.LabelEx53.TransparentBackground = True
        Me.LabelEx53.UnitNo = -1
        '
        'LabelEx54
        '
        Me.LabelEx54.DataIdent = "movingU"
        Me.LabelEx54.DataType = FZ_CustomControl.DATATYPE.DT_REAL
        Me.LabelEx54.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx54.Location = New System.Drawing.Point(155, 28)
        Me.LabelEx54.Name = "LabelEx54"
        Me.LabelEx54.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx54.RefreshWindow = Nothing
        Me.LabelEx54.Size = New System.Drawing.Size(100, 15)
        Me.LabelEx54.StopChangeEvent = True
        Me.LabelEx54.TabIndex = Me.LOCATION_X
        Me.LabelEx54.Text = "0.0000"
        Me.LabelEx54.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx54.TextIdent = "lblAngle"
        Me.LabelEx54.TransparentBackground = True
        Me.LabelEx54.UnitNo = -1
        '
        'LabelEx55
        '
        Me.LabelEx55.DataIdent = ""
        Me.LabelEx55.DataType = FZ_CustomControl.DATATYPE.DT_STRING
        Me.LabelEx55.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx55.Location = New System.Drawing.Point(13, 115)
        Me.LabelEx55.Name = "LabelEx55"
        Me.LabelEx55.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx55.RefreshWindow = Nothing
        Me.LabelEx55.Size = New System.Drawing.Size(121, 20)
        Me.LabelEx55.StopChangeEvent = True
        Me.LabelEx55.TabIndex = 27
        Me.LabelEx55.Text = "W軸移動量 ："
        Me.LabelEx55.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx55.TextIdent = "MovedW"
        Me.LabelEx55.TransparentBackground = True
        Me.LabelEx55.UnitNo = -1
        '
        'LabelEx61
        '
        Me.LabelEx61.DataIdent = ""
        Me.LabelEx61.DataType = FZ_CustomControl.DATATYPE.DT_STRING
        Me.LabelEx61.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx61.Location = New System.Drawing.Point(13, Me.LOCATION_Y)
        Me.LabelEx61.Name = "LabelEx61"
        Me.LabelEx61.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx61.RefreshWindow = Nothing
        Me.LabelEx61.Size = New System.Drawing.Size(121, 20)
        Me.LabelEx61.StopChangeEvent = True
        Me.LabelEx61.TabIndex = 26
        Me.LabelEx61.Text = "V軸移動量 ："
        Me.LabelEx61.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx61.TextIdent = "MovedV"
        Me.LabelEx61.TransparentBackground = True
        Me.LabelEx61.UnitNo = -1
        '
        'LabelEx62
        '
        Me.LabelEx62.DataIdent = ""
        Me.LabelEx62.DataType = FZ_CustomControl.DATATYPE.DT_STRING
        Me.LabelEx62.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx62.Location = New System.Drawing.Point(13, 29)
        Me.LabelEx62.Name = "LabelEx62"
        Me.LabelEx62.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx62.RefreshWindow = Nothing
        Me.LabelEx62.Size = New System.Drawing.Size(121, 20)
        Me.LabelEx62.StopChangeEvent = True
        Me.LabelEx62.TabIndex = 25
        Me.LabelEx62.Text = "U軸移動量 ："
        Me.LabelEx62.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx62.TextIdent = "MovedU"
        Me.LabelEx62.TransparentBackground = True
        Me.LabelEx62.UnitNo = -1
        '
        'GroupPanel4
        '
        Me.GroupPanel4.Controls.Add(Me.LimitBox24)
        Me.GroupPanel4.Controls.Add(Me.LimitBox25)
        Me.GroupPanel4.Controls.Add(Me.LabelEx63)
        Me.GroupPanel4.Controls.Add(Me.LabelEx64)
        Me.GroupPanel4.Controls.Add(Me.LabelEx65)
        Me.GroupPanel4.Controls.Add(Me.LabelEx66)
        Me.GroupPanel4.FrameColor = System.Drawing.Color.RoyalBlue
        Me.GroupPanel4.FrameWidth = 2
        Me.GroupPanel4.Location = New System.Drawing.Point(13, 46)
        Me.GroupPanel4.Name = "GroupPanel4"
        Me.GroupPanel4.Size = New System.Drawing.Size(341, 120)
        Me.GroupPanel4.TextIdent = "grpJudgeCondition"
        Me.GroupPanel4.TitleColor = System.Drawing.SystemColors.WindowText
        Me.GroupPanel4.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.GroupPanel4.TitleText = "判定条件"
        Me.GroupPanel4.TransparentBackground = False
        Me.GroupPanel4.Visible = False
        '
        'LimitBox24
        '
        Me.LimitBox24.ArrayMode = FZ_CustomControl.ARRAYSTYLE.AS_ScalarMode
        Me.LimitBox24.DataIdent = ""
        Me.LimitBox24.DataIdentLow = ""
        Me.LimitBox24.DataIdentUpp = ""
        Me.LimitBox24.DataType = FZ_CustomControl.DATATYPE.DT_REAL
        Me.LimitBox24.DecimalDigits = 4
        Me.LimitBox24.Location = New System.Drawing.Point(106, 81)
        Me.LimitBox24.LowValue = -99999.9999
        Me.LimitBox24.MaxValue = 99999.9999
        Me.LimitBox24.MinValue = -99999.9999
        Me.LimitBox24.Name = "LimitBox24"
        Me.LimitBox24.RefreshWindow = Nothing
        Me.LimitBox24.Size = New System.Drawing.Size(223, 20)
        Me.LimitBox24.StopChangeEvent = True
        Me.LimitBox24.TabIndex = Me.HEIGHT_XORY
        Me.LimitBox24.Text = "LimitBox24"
        Me.LimitBox24.TextIdent = ""
        Me.LimitBox24.TransparentBackground = True
        Me.LimitBox24.UnitNo = -1
        Me.LimitBox24.UppValue = 99999.9999
        '
        'LimitBox25
        '
        Me.LimitBox25.ArrayMode = FZ_CustomControl.ARRAYSTYLE.AS_ScalarMode
        Me.LimitBox25.DataIdent = ""
        Me.LimitBox25.DataIdentLow = ""
        Me.LimitBox25.DataIdentUpp = ""
        Me.LimitBox25.DataType = FZ_CustomControl.DATATYPE.DT_REAL
        Me.LimitBox25.DecimalDigits = 4
        Me.LimitBox25.Location = New System.Drawing.Point(106, Me.LOCATION_LMTX)
        Me.LimitBox25.LowValue = -99999.9999
        Me.LimitBox25.MaxValue = 99999.9999
        Me.LimitBox25.MinValue = -99999.9999
        Me.LimitBox25.Name = "LimitBox25"
        Me.LimitBox25.RefreshWindow = Nothing
        Me.LimitBox25.Size = New System.Drawing.Size(223, 20)
        Me.LimitBox25.StopChangeEvent = True
        Me.LimitBox25.TabIndex = 71
        Me.LimitBox25.Text = "LimitBox1"
        Me.LimitBox25.TextIdent = ""
        Me.LimitBox25.TransparentBackground = True
        Me.LimitBox25.UnitNo = -1
        Me.LimitBox25.UppValue = 99999.9999
        '
        'LabelEx63
        '
        Me.LabelEx63.DataIdent = "movingY"
        Me.LabelEx63.DataType = FZ_CustomControl.DATATYPE.DT_REAL
        Me.LabelEx63.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx63.Location = New System.Drawing.Point(155, 66)
        Me.LabelEx63.Name = "LabelEx63"
        Me.LabelEx63.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx63.RefreshWindow = Nothing
        Me.LabelEx63.Size = New System.Drawing.Size(100, 15)
        Me.LabelEx63.StopChangeEvent = True
        Me.LabelEx63.TabIndex = 31
        Me.LabelEx63.Text = "0.0000"
        Me.LabelEx63.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx63.TextIdent = "lblAngle"
        Me.LabelEx63.TransparentBackground = True
        Me.LabelEx63.UnitNo = -1
        '
        'LabelEx64
        '
        Me.LabelEx64.DataIdent = "movingX"
        Me.LabelEx64.DataType = FZ_CustomControl.DATATYPE.DT_REAL
        Me.LabelEx64.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx64.Location = New System.Drawing.Point(155, Me.LOCATION_X)
        Me.LabelEx64.Name = "LabelEx64"
        Me.LabelEx64.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx64.RefreshWindow = Nothing
        Me.LabelEx64.Size = New System.Drawing.Size(100, 15)
        Me.LabelEx64.StopChangeEvent = True
        Me.LabelEx64.TabIndex = Me.LOCATION_X
        Me.LabelEx64.Text = "0.0000"
        Me.LabelEx64.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx64.TextIdent = "lblAngle"
        Me.LabelEx64.TransparentBackground = True
        Me.LabelEx64.UnitNo = -1
        '
        'LabelEx65
        '
        Me.LabelEx65.DataIdent = ""
        Me.LabelEx65.DataType = FZ_CustomControl.DATATYPE.DT_STRING
        Me.LabelEx65.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx65.Location = New System.Drawing.Point(13, 66)
        Me.LabelEx65.Name = "LabelEx65"
        Me.LabelEx65.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx65.RefreshWindow = Nothing
        Me.LabelEx65.Size = New System.Drawing.Size(121, 20)
        Me.LabelEx65.StopChangeEvent = True
        Me.LabelEx65.TabIndex = 26
        Me.LabelEx65.Text = "Y軸移動量 ："
        Me.LabelEx65.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx65.TextIdent = "MovedY"
        Me.LabelEx65.TransparentBackground = True
        Me.LabelEx65.UnitNo = -1
        '
        'LabelEx66
        '
        Me.LabelEx66.DataIdent = ""
        Me.LabelEx66.DataType = FZ_CustomControl.DATATYPE.DT_STRING
        Me.LabelEx66.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx66.Location = New System.Drawing.Point(13, Me.LOCATION_X)
        Me.LabelEx66.Name = "LabelEx66"
        Me.LabelEx66.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx66.RefreshWindow = Nothing
        Me.LabelEx66.Size = New System.Drawing.Size(121, 20)
        Me.LabelEx66.StopChangeEvent = True
        Me.LabelEx66.TabIndex = 25
        Me.LabelEx66.Text = "X軸移動量 ："
        Me.LabelEx66.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx66.TextIdent = "MovedX"
        Me.LabelEx66.TransparentBackground = True
        Me.LabelEx66.UnitNo = -1
        '
        'GroupPanel5
        '
        Me.GroupPanel5.Controls.Add(Me.LimitBox26)
        Me.GroupPanel5.Controls.Add(Me.LimitBox27)
        Me.GroupPanel5.Controls.Add(Me.LimitBox28)
        Me.GroupPanel5.Controls.Add(Me.LimitBox29)
        Me.GroupPanel5.Controls.Add(Me.LabelEx67)
        Me.GroupPanel5.Controls.Add(Me.LabelEx68)
        Me.GroupPanel5.Controls.Add(Me.LabelEx69)
        Me.GroupPanel5.Controls.Add(Me.LabelEx70)
        Me.GroupPanel5.Controls.Add(Me.LabelEx71)
        Me.GroupPanel5.Controls.Add(Me.LabelEx72)
        Me.GroupPanel5.Controls.Add(Me.LabelEx73)
        Me.GroupPanel5.Controls.Add(Me.LabelEx74)
        Me.GroupPanel5.FrameColor = System.Drawing.Color.RoyalBlue
        Me.GroupPanel5.FrameWidth = 2
        Me.GroupPanel5.Location = New System.Drawing.Point(13, 46)
        Me.GroupPanel5.Name = "GroupPanel5"
        Me.GroupPanel5.Size = New System.Drawing.Size(341, 212)
        Me.GroupPanel5.TextIdent = "grpJudgeCondition"
        Me.GroupPanel5.TitleColor = System.Drawing.SystemColors.WindowText
        Me.GroupPanel5.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.GroupPanel5.TitleText = "判定条件"
        Me.GroupPanel5.TransparentBackground = False
        Me.GroupPanel5.Visible = False
        '
        'LimitBox26
        '
        Me.LimitBox26.ArrayMode = FZ_CustomControl.ARRAYSTYLE.AS_ScalarMode
        Me.LimitBox26.DataIdent = ""
        Me.LimitBox26.DataIdentLow = ""
        Me.LimitBox26.DataIdentUpp = ""
        Me.LimitBox26.DataType = FZ_CustomControl.DATATYPE.DT_REAL
        Me.LimitBox26.DecimalDigits = 4
        Me.LimitBox26.Location = New System.Drawing.Point(106, 176)
        Me.LimitBox26.LowValue = -99999.9999
        Me.LimitBox26.MaxValue = 99999.9999
        Me.LimitBox26.MinValue = -99999.9999
        Me.LimitBox26.Name = "LimitBox26"
        Me.LimitBox26.RefreshWindow = Nothing
        Me.LimitBox26.Size = New System.Drawing.Size(223, 20)
        Me.LimitBox26.StopChangeEvent = True
        Me.LimitBox26.TabIndex = 74
        Me.LimitBox26.Text = "LimitBox1"
        Me.LimitBox26.TextIdent = ""
        Me.LimitBox26.TransparentBackground = True
        Me.LimitBox26.UnitNo = -1
        Me.LimitBox26.UppValue = 99999.9999
        '
        'LimitBox27
        '
        Me.LimitBox27.ArrayMode = FZ_CustomControl.ARRAYSTYLE.AS_ScalarMode
        Me.LimitBox27.DataIdent = ""
        Me.LimitBox27.DataIdentLow = ""
        Me.LimitBox27.DataIdentUpp = ""
        Me.LimitBox27.DataType = FZ_CustomControl.DATATYPE.DT_REAL
        Me.LimitBox27.DecimalDigits = 4
        Me.LimitBox27.Location = New System.Drawing.Point(106, 132)
        Me.LimitBox27.LowValue = -99999.9999
        Me.LimitBox27.MaxValue = 99999.9999
        Me.LimitBox27.MinValue = -99999.9999
        Me.LimitBox27.Name = "LimitBox27"
        Me.LimitBox27.RefreshWindow = Nothing
        Me.LimitBox27.Size = New System.Drawing.Size(223, 20)
        Me.LimitBox27.StopChangeEvent = True
        Me.LimitBox27.TabIndex = 73
        Me.LimitBox27.Text = "LimitBox1"
        Me.LimitBox27.TextIdent = ""
        Me.LimitBox27.TransparentBackground = True
        Me.LimitBox27.UnitNo = -1
        Me.LimitBox27.UppValue = 99999.9999
        '
        'LimitBox28
        '
        Me.LimitBox28.ArrayMode = FZ_CustomControl.ARRAYSTYLE.AS_ScalarMode
        Me.LimitBox28.DataIdent = ""
        Me.LimitBox28.DataIdentLow = ""
        Me.LimitBox28.DataIdentUpp = ""
        Me.LimitBox28.DataType = FZ_CustomControl.DATATYPE.DT_REAL
        Me.LimitBox28.DecimalDigits = 4
        Me.LimitBox28.Location = New System.Drawing.Point(106, Me.LOCATION_LMTY)
        Me.LimitBox28.LowValue = -99999.9999
        Me.LimitBox28.MaxValue = 99999.9999
        Me.LimitBox28.MinValue = -99999.9999
        Me.LimitBox28.Name = "LimitBox28"
        Me.LimitBox28.RefreshWindow = Nothing
        Me.LimitBox28.Size = New System.Drawing.Size(223, 20)
        Me.LimitBox28.StopChangeEvent = True
        Me.LimitBox28.TabIndex = Me.HEIGHT_XORY
        Me.LimitBox28.Text = "LimitBox28"
        Me.LimitBox28.TextIdent = ""
        Me.LimitBox28.TransparentBackground = True
        Me.LimitBox28.UnitNo = -1
        Me.LimitBox28.UppValue = 99999.9999
        '
        'LimitBox29
        '
        Me.LimitBox29.ArrayMode = FZ_CustomControl.ARRAYSTYLE.AS_ScalarMode
        Me.LimitBox29.DataIdent = ""
        Me.LimitBox29.DataIdentLow = ""
        Me.LimitBox29.DataIdentUpp = ""
        Me.LimitBox29.DataType = FZ_CustomControl.DATATYPE.DT_REAL
        Me.LimitBox29.DecimalDigits = 4
        Me.LimitBox29.Location = New System.Drawing.Point(106, Me.LOCATION_LMTX)
        Me.LimitBox29.LowValue = -99999.9999
        Me.LimitBox29.MaxValue = 99999.9999
        Me.LimitBox29.MinValue = -99999.9999
        Me.LimitBox29.Name = "LimitBox29"
        Me.LimitBox29.RefreshWindow = Nothing
        Me.LimitBox29.Size = New System.Drawing.Size(223, 20)
        Me.LimitBox29.StopChangeEvent = True
        Me.LimitBox29.TabIndex = 71
        Me.LimitBox29.Text = "LimitBox1"
        Me.LimitBox29.TextIdent = ""
        Me.LimitBox29.TransparentBackground = True
        Me.LimitBox29.UnitNo = -1
        Me.LimitBox29.UppValue = 99999.9999
        '
        'LabelEx67
        '
        Me.LabelEx67.DataIdent = "movingR"
        Me.LabelEx67.DataType = FZ_CustomControl.DATATYPE.DT_REAL
        Me.LabelEx67.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx67.Location = New System.Drawing.Point(155, 159)
        Me.LabelEx67.Name = "LabelEx67"
        Me.LabelEx67.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx67.RefreshWindow = Nothing
        Me.LabelEx67.Size = New System.Drawing.Size(100, 15)
        Me.LabelEx67.StopChangeEvent = True
        Me.LabelEx67.TabIndex = 33
        Me.LabelEx67.Text = "0.0000"
        Me.LabelEx67.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx67.TextIdent = "lblAngle"
        Me.LabelEx67.TransparentBackground = True
        Me.LabelEx67.UnitNo = -1
        '
        'LabelEx68
        '
        Me.LabelEx68.DataIdent = "movingW"
        Me.LabelEx68.DataType = FZ_CustomControl.DATATYPE.DT_REAL
        Me.LabelEx68.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx68.Location = New System.Drawing.Point(155, 115)
        Me.LabelEx68.Name = "LabelEx68"
        Me.LabelEx68.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx68.RefreshWindow = Nothing
        Me.LabelEx68.Size = New System.Drawing.Size(100, 15)
        Me.LabelEx68.StopChangeEvent = True
        Me.LabelEx68.TabIndex = 32
        Me.LabelEx68.Text = "0.0000"
        Me.LabelEx68.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx68.TextIdent = "lblAngle"
        Me.LabelEx68.TransparentBackground = True
        Me.LabelEx68.UnitNo = -1
        '
        'LabelEx69
        '
        Me.LabelEx69.DataIdent = "movingV"
        Me.LabelEx69.DataType = FZ_CustomControl.DATATYPE.DT_REAL
        Me.LabelEx69.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx69.Location = New System.Drawing.Point(155, Me.LOCATION_Y)
        Me.LabelEx69.Name = "LabelEx69"
        Me.LabelEx69.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx69.RefreshWindow = Nothing
        Me.LabelEx69.Size = New System.Drawing.Size(100, 15)
        Me.LabelEx69.StopChangeEvent = True
        Me.LabelEx69.TabIndex = 31
        Me.LabelEx69.Text = "0.0000"
        Me.LabelEx69.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx69.TextIdent = "lblAngle"
        Me.LabelEx69.TransparentBackground = True
        Me.LabelEx69.UnitNo = -1
        '
        'LabelEx70
        '
        Me.LabelEx70.DataIdent = "movingU"
        Me.LabelEx70.DataType = FZ_CustomControl.DATATYPE.DT_REAL
        Me.LabelEx70.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)

    End Sub

End Class
