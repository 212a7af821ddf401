Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart10()
        '
        'LimitBox4
        '
        Me.LimitBox4.Location = New System.Drawing.Point(106, 132)
        Me.LimitBox4.LowValue = -99999.9999R
        Me.LimitBox4.MaxValue = 99999.9999R
        Me.LimitBox4.MinValue = -99999.9999R
        Me.LimitBox4.Name = "LimitBox4"
        Me.LimitBox4.RefreshWindow = Nothing
        Me.LimitBox4.Size = New System.Drawing.Size(223, 20)
        Me.LimitBox4.StopChangeEvent = True
        Me.LimitBox4.TabIndex = 73
        Me.LimitBox4.Text = "LimitBox1"
        Me.LimitBox4.TextIdent = ""
        Me.LimitBox4.TransparentBackground = True
        Me.LimitBox4.UnitNo = -1
        Me.LimitBox4.UppValue = 99999.9999R
        '
        'LimitBox5
        '
        Me.LimitBox5.ArrayMode = FZ_CustomControl.ARRAYSTYLE.NONE
        Me.LimitBox5.DataIdent = ""
        Me.LimitBox5.DataIdentLow = "lowerMoveY"
        Me.LimitBox5.DataIdentUpp = "upperMoveY"
        Me.LimitBox5.DataType = FZ_CustomControl.DATATYPE.DOUBLE
        Me.LimitBox5.DecimalDigits = 4
        Me.LimitBox5.Location = New System.Drawing.Point(106, LOCATION_LMTY)
        Me.LimitBox5.LowValue = -99999.9999R
        Me.LimitBox5.MaxValue = 99999.9999R
        Me.LimitBox5.MinValue = -99999.9999R
        Me.LimitBox5.Name = "LimitBox5"
        Me.LimitBox5.RefreshWindow = Nothing
        Me.LimitBox5.Size = New System.Drawing.Size(223, 20)
        Me.LimitBox5.StopChangeEvent = True
        Me.LimitBox5.TabIndex = HEIGHT_XORY
        Me.LimitBox5.Text = "LimitBox5"
        Me.LimitBox5.TextIdent = ""
        Me.LimitBox5.TransparentBackground = True
        Me.LimitBox5.UnitNo = -1
        Me.LimitBox5.UppValue = 99999.9999R
        '
        'LimitBox8
        '
        Me.LimitBox8.ArrayMode = FZ_CustomControl.ARRAYSTYLE.NONE
        Me.LimitBox8.DataIdent = ""
        Me.LimitBox8.DataIdentLow = "lowerMoveX"
        Me.LimitBox8.DataIdentUpp = "upperMoveX"
        Me.LimitBox8.DataType = FZ_CustomControl.DATATYPE.DOUBLE
        Me.LimitBox8.DecimalDigits = 4
        Me.LimitBox8.Location = New System.Drawing.Point(106, LOCATION_LMTX)
        Me.LimitBox8.LowValue = -99999.9999R
        Me.LimitBox8.MaxValue = 99999.9999R
        Me.LimitBox8.MinValue = -99999.9999R
        Me.LimitBox8.Name = "LimitBox8"
        Me.LimitBox8.RefreshWindow = Nothing
        Me.LimitBox8.Size = New System.Drawing.Size(223, 20)
        Me.LimitBox8.StopChangeEvent = True
        Me.LimitBox8.TabIndex = 71
        Me.LimitBox8.Text = "LimitBox1"
        Me.LimitBox8.TextIdent = ""
        Me.LimitBox8.TransparentBackground = True
        Me.LimitBox8.UnitNo = -1
        Me.LimitBox8.UppValue = 99999.9999R
        '
        'LabelEx43
        '
        Me.LabelEx43.DataIdent = ""
        Me.LabelEx43.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.LabelEx43.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx43.Location = New System.Drawing.Point(13, 115)
        Me.LabelEx43.Name = "LabelEx43"
        Me.LabelEx43.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx43.RefreshWindow = Nothing
        Me.LabelEx43.Size = New System.Drawing.Size(121, 20)
        Me.LabelEx43.StopChangeEvent = True
        Me.LabelEx43.TabIndex = 27
        Me.LabelEx43.Text = "θ軸移動量 ："
        Me.LabelEx43.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx43.TextIdent = "MovedT"
        Me.LabelEx43.TransparentBackground = True
        Me.LabelEx43.UnitNo = -1
        '
        'LabelEx44
        '
        Me.LabelEx44.DataIdent = ""
        Me.LabelEx44.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.LabelEx44.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx44.Location = New System.Drawing.Point(13, LOCATION_Y)
        Me.LabelEx44.Name = "LabelEx44"
        Me.LabelEx44.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx44.RefreshWindow = Nothing
        Me.LabelEx44.Size = New System.Drawing.Size(121, 20)
        Me.LabelEx44.StopChangeEvent = True
        Me.LabelEx44.TabIndex = 26
        Me.LabelEx44.Text = "Y軸移動量 ："
        Me.LabelEx44.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx44.TextIdent = "MovedY"
        Me.LabelEx44.TransparentBackground = True
        Me.LabelEx44.UnitNo = -1
        '
        'LabelEx45
        '
        Me.LabelEx45.DataIdent = ""
        Me.LabelEx45.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.LabelEx45.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx45.Location = New System.Drawing.Point(13, 29)
        Me.LabelEx45.Name = "LabelEx45"
        Me.LabelEx45.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx45.RefreshWindow = Nothing
        Me.LabelEx45.Size = New System.Drawing.Size(121, 20)
        Me.LabelEx45.StopChangeEvent = True
        Me.LabelEx45.TabIndex = 25
        Me.LabelEx45.Text = "X軸移動量 ："
        Me.LabelEx45.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx45.TextIdent = "MovedX"
        Me.LabelEx45.TransparentBackground = True
        Me.LabelEx45.UnitNo = -1
        '
        'LimitBox13
        '
        Me.LimitBox13.ArrayMode = FZ_CustomControl.ARRAYSTYLE.NONE
        Me.LimitBox13.DataIdent = ""
        Me.LimitBox13.DataIdentLow = "lowerMoveAngle"
        Me.LimitBox13.DataIdentUpp = "upperMoveAngle"
        Me.LimitBox13.DataType = FZ_CustomControl.DATATYPE.DOUBLE
        Me.LimitBox13.DecimalDigits = 4
        Me.LimitBox13.Location = New System.Drawing.Point(106, 132)
        Me.LimitBox13.LowValue = -180.0R
        Me.LimitBox13.MaxValue = 180.0R
        Me.LimitBox13.MinValue = -180.0R
        Me.LimitBox13.Name = "LimitBox13"
        Me.LimitBox13.RefreshWindow = Nothing
        Me.LimitBox13.Size = New System.Drawing.Size(223, 20)
        Me.LimitBox13.StopChangeEvent = True
        Me.LimitBox13.TabIndex = 73
        Me.LimitBox13.Text = "LimitBox1"
        Me.LimitBox13.TextIdent = ""
        Me.LimitBox13.TransparentBackground = True
        Me.LimitBox13.UnitNo = -1
        Me.LimitBox13.UppValue = 180.0R
        '
        'LimitBox14
        '
        Me.LimitBox14.ArrayMode = FZ_CustomControl.ARRAYSTYLE.NONE
        Me.LimitBox14.DataIdent = ""
        Me.LimitBox14.DataIdentLow = "lowerMoveY"
        Me.LimitBox14.DataIdentUpp = "upperMoveY"
        Me.LimitBox14.DataType = FZ_CustomControl.DATATYPE.DOUBLE
        Me.LimitBox14.DecimalDigits = 4
        Me.LimitBox14.Location = New System.Drawing.Point(106, LOCATION_LMTY)
        Me.LimitBox14.LowValue = -99999.9999R
        Me.LimitBox14.MaxValue = 99999.9999R
        Me.LimitBox14.MinValue = -99999.9999R
        Me.LimitBox14.Name = "LimitBox14"
        Me.LimitBox14.RefreshWindow = Nothing
        Me.LimitBox14.Size = New System.Drawing.Size(223, 20)
        Me.LimitBox14.StopChangeEvent = True
        Me.LimitBox14.TabIndex = HEIGHT_XORY
        Me.LimitBox14.Text = "LimitBox14"
        Me.LimitBox14.TextIdent = ""
        Me.LimitBox14.TransparentBackground = True
        Me.LimitBox14.UnitNo = -1
        Me.LimitBox14.UppValue = 99999.9999R
        '
        'LimitBox15
        '
        Me.LimitBox15.ArrayMode = FZ_CustomControl.ARRAYSTYLE.NONE
        Me.LimitBox15.DataIdent = ""
        Me.LimitBox15.DataIdentLow = "lowerMoveX"
        Me.LimitBox15.DataIdentUpp = "upperMoveX"
        Me.LimitBox15.DataType = FZ_CustomControl.DATATYPE.DOUBLE
        Me.LimitBox15.DecimalDigits = 4
        Me.LimitBox15.Location = New System.Drawing.Point(106, LOCATION_LMTX)
        Me.LimitBox15.LowValue = -99999.9999R
        Me.LimitBox15.MaxValue = 99999.9999R
        Me.LimitBox15.MinValue = -99999.9999R
        Me.LimitBox15.Name = "LimitBox15"
        Me.LimitBox15.RefreshWindow = Nothing
        Me.LimitBox15.Size = New System.Drawing.Size(223, 20)
        Me.LimitBox15.StopChangeEvent = True
        Me.LimitBox15.TabIndex = 71
        Me.LimitBox15.Text = "LimitBox1"
        Me.LimitBox15.TextIdent = ""
        Me.LimitBox15.TransparentBackground = True
        Me.LimitBox15.UnitNo = -1
        Me.LimitBox15.UppValue = 99999.9999R
        '
        'LabelEx36
        '
        Me.LabelEx36.DataIdent = ""
        Me.LabelEx36.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.LabelEx36.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx36.Location = New System.Drawing.Point(13, 115)
        Me.LabelEx36.Name = "LabelEx36"
        Me.LabelEx36.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx36.RefreshWindow = Nothing
        Me.LabelEx36.Size = New System.Drawing.Size(121, 20)
        Me.LabelEx36.StopChangeEvent = True
        Me.LabelEx36.TabIndex = 27
        Me.LabelEx36.Text = "θ軸角度移動量 ："
        Me.LabelEx36.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx36.TextIdent = "MovedAngle"
        Me.LabelEx36.TransparentBackground = True
        Me.LabelEx36.UnitNo = -1
        '
        'LabelEx37
        '
        Me.LabelEx37.DataIdent = ""
        Me.LabelEx37.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.LabelEx37.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx37.Location = New System.Drawing.Point(13, LOCATION_Y)
        Me.LabelEx37.Name = "LabelEx37"
        Me.LabelEx37.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx37.RefreshWindow = Nothing
        Me.LabelEx37.Size = New System.Drawing.Size(121, 20)
        Me.LabelEx37.StopChangeEvent = True
        Me.LabelEx37.TabIndex = 26
        Me.LabelEx37.Text = "Y軸移動量 ："
        Me.LabelEx37.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx37.TextIdent = "MovedY"
        Me.LabelEx37.TransparentBackground = True
        Me.LabelEx37.UnitNo = -1
        '
        'LabelEx38
        '
        Me.LabelEx38.DataIdent = ""
        Me.LabelEx38.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.LabelEx38.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx38.Location = New System.Drawing.Point(13, 29)
        Me.LabelEx38.Name = "LabelEx38"
        Me.LabelEx38.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx38.RefreshWindow = Nothing
        Me.LabelEx38.Size = New System.Drawing.Size(121, 20)
        Me.LabelEx38.StopChangeEvent = True
        Me.LabelEx38.TabIndex = 25
        Me.LabelEx38.Text = "X軸移動量 ："
        Me.LabelEx38.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx38.TextIdent = "MovedX"
        Me.LabelEx38.TransparentBackground = True
        Me.LabelEx38.UnitNo = -1
        '
        'LimitBox9
        '
        Me.LimitBox9.ArrayMode = FZ_CustomControl.ARRAYSTYLE.NONE
        Me.LimitBox9.DataIdent = ""
        Me.LimitBox9.DataIdentLow = "lowerMoveW"
        Me.LimitBox9.DataIdentUpp = "upperMoveW"
        Me.LimitBox9.DataType = FZ_CustomControl.DATATYPE.DOUBLE
        Me.LimitBox9.DecimalDigits = 4
        Me.LimitBox9.Location = New System.Drawing.Point(106, 132)
        Me.LimitBox9.LowValue = -99999.9999R
        Me.LimitBox9.MaxValue = 99999.9999R
        Me.LimitBox9.MinValue = -99999.9999R
        Me.LimitBox9.Name = "LimitBox9"
        Me.LimitBox9.RefreshWindow = Nothing
        Me.LimitBox9.Size = New System.Drawing.Size(223, 20)
        Me.LimitBox9.StopChangeEvent = True
        Me.LimitBox9.TabIndex = 73
        Me.LimitBox9.Text = "LimitBox1"
        Me.LimitBox9.TextIdent = ""
        Me.LimitBox9.TransparentBackground = True
        Me.LimitBox9.UnitNo = -1
        Me.LimitBox9.UppValue = 99999.9999R
        '
        'LimitBox10
        '
        Me.LimitBox10.ArrayMode = FZ_CustomControl.ARRAYSTYLE.NONE
        Me.LimitBox10.DataIdent = ""
        Me.LimitBox10.DataIdentLow = "lowerMoveV"
        Me.LimitBox10.DataIdentUpp = "upperMoveV"
        Me.LimitBox10.DataType = FZ_CustomControl.DATATYPE.DOUBLE
        Me.LimitBox10.DecimalDigits = 4
        Me.LimitBox10.Location = New System.Drawing.Point(106, LOCATION_LMTY)
        Me.LimitBox10.LowValue = -99999.9999R
        Me.LimitBox10.MaxValue = 99999.9999R
        Me.LimitBox10.MinValue = -99999.9999R
        Me.LimitBox10.Name = "LimitBox10"
        Me.LimitBox10.RefreshWindow = Nothing
        Me.LimitBox10.Size = New System.Drawing.Size(223, 20)
        Me.LimitBox10.StopChangeEvent = True
        Me.LimitBox10.TabIndex = HEIGHT_XORY
        Me.LimitBox10.Text = "LimitBox10"
        Me.LimitBox10.TextIdent = ""
        Me.LimitBox10.TransparentBackground = True
        Me.LimitBox10.UnitNo = -1
        Me.LimitBox10.UppValue = 99999.9999R
        '
        'LimitBox11
        '
        Me.LimitBox11.ArrayMode = FZ_CustomControl.ARRAYSTYLE.NONE
        Me.LimitBox11.DataIdent = ""
        Me.LimitBox11.DataIdentLow = "lowerMoveU"
        Me.LimitBox11.DataIdentUpp = "upperMoveU"
        Me.LimitBox11.DataType = FZ_CustomControl.DATATYPE.DOUBLE
        Me.LimitBox11.DecimalDigits = 4
        Me.LimitBox11.Location = New System.Drawing.Point(106, LOCATION_LMTX)
        Me.LimitBox11.LowValue = -99999.9999R
        Me.LimitBox11.MaxValue = 99999.9999R
        Me.LimitBox11.MinValue = -99999.9999R
        Me.LimitBox11.Name = "LimitBox11"
        Me.LimitBox11.RefreshWindow = Nothing
        Me.LimitBox11.Size = New System.Drawing.Size(223, 20)
        Me.LimitBox11.StopChangeEvent = True
        Me.LimitBox11.TabIndex = 71
        Me.LimitBox11.Text = "LimitBox1"
        Me.LimitBox11.TextIdent = ""
        Me.LimitBox11.TransparentBackground = True
        Me.LimitBox11.UnitNo = -1
        Me.LimitBox11.UppValue = 99999.9999R
        '
        'LabelEx28
        '
        Me.LabelEx28.DataIdent = ""
        Me.LabelEx28.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.LabelEx28.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx28.Location = New System.Drawing.Point(13, 115)
        Me.LabelEx28.Name = "LabelEx28"
        Me.LabelEx28.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx28.RefreshWindow = Nothing
        Me.LabelEx28.Size = New System.Drawing.Size(121, 20)
        Me.LabelEx28.StopChangeEvent = True
        Me.LabelEx28.TabIndex = 27
        Me.LabelEx28.Text = "W軸移動量 ："
        Me.LabelEx28.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx28.TextIdent = "MovedW"
        Me.LabelEx28.TransparentBackground = True
        Me.LabelEx28.UnitNo = -1
        '
        'LabelEx29
        '
        Me.LabelEx29.DataIdent = ""
        Me.LabelEx29.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.LabelEx29.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx29.Location = New System.Drawing.Point(13, LOCATION_Y)
        Me.LabelEx29.Name = "LabelEx29"
        Me.LabelEx29.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx29.RefreshWindow = Nothing
        Me.LabelEx29.Size = New System.Drawing.Size(121, 20)
        Me.LabelEx29.StopChangeEvent = True
        Me.LabelEx29.TabIndex = 26
        Me.LabelEx29.Text = "V軸移動量 ："
        Me.LabelEx29.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx29.TextIdent = "MovedV"
        Me.LabelEx29.TransparentBackground = True
        Me.LabelEx29.UnitNo = -1
        '
        'LabelEx30
        '
        Me.LabelEx30.DataIdent = ""
        Me.LabelEx30.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.LabelEx30.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx30.Location = New System.Drawing.Point(13, 29)
        Me.LabelEx30.Name = "LabelEx30"
        Me.LabelEx30.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx30.RefreshWindow = Nothing
        Me.LabelEx30.Size = New System.Drawing.Size(121, 20)
        Me.LabelEx30.StopChangeEvent = True
        Me.LabelEx30.TabIndex = 25
        Me.LabelEx30.Text = "U軸移動量 ："
        Me.LabelEx30.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx30.TextIdent = "MovedU"
        Me.LabelEx30.TransparentBackground = True
        Me.LabelEx30.UnitNo = -1
        '
        'LimitBox6
        '
        Me.LimitBox6.ArrayMode = FZ_CustomControl.ARRAYSTYLE.NONE
        Me.LimitBox6.DataIdent = ""
        Me.LimitBox6.DataIdentLow = "lowerMoveY"
        Me.LimitBox6.DataIdentUpp = "upperMoveY"
        Me.LimitBox6.DataType = FZ_CustomControl.DATATYPE.DOUBLE
        Me.LimitBox6.DecimalDigits = 4
        Me.LimitBox6.Location = New System.Drawing.Point(106, 81)
        Me.LimitBox6.LowValue = -99999.9999R
        Me.LimitBox6.MaxValue = 99999.9999R
        Me.LimitBox6.MinValue = -99999.9999R
        Me.LimitBox6.Name = "LimitBox6"
        Me.LimitBox6.RefreshWindow = Nothing
        Me.LimitBox6.Size = New System.Drawing.Size(223, 20)
        Me.LimitBox6.StopChangeEvent = True
        Me.LimitBox6.TabIndex = HEIGHT_XORY
        Me.LimitBox6.Text = "LimitBox6"
        Me.LimitBox6.TextIdent = ""
        Me.LimitBox6.TransparentBackground = True
        Me.LimitBox6.UnitNo = -1
        Me.LimitBox6.UppValue = 99999.9999R
        '
        'LimitBox7
        '
        Me.LimitBox7.ArrayMode = FZ_CustomControl.ARRAYSTYLE.NONE
        Me.LimitBox7.DataIdent = ""
        Me.LimitBox7.DataIdentLow = "lowerMoveX"
        Me.LimitBox7.DataIdentUpp = "upperMoveX"
        Me.LimitBox7.DataType = FZ_CustomControl.DATATYPE.DOUBLE
        Me.LimitBox7.DecimalDigits = 4
        Me.LimitBox7.Location = New System.Drawing.Point(106, LOCATION_LMTX)
        Me.LimitBox7.LowValue = -99999.9999R
        Me.LimitBox7.MaxValue = 99999.9999R
        Me.LimitBox7.MinValue = -99999.9999R
        Me.LimitBox7.Name = "LimitBox7"
        Me.LimitBox7.RefreshWindow = Nothing
        Me.LimitBox7.Size = New System.Drawing.Size(223, 20)
        Me.LimitBox7.StopChangeEvent = True
        Me.LimitBox7.TabIndex = 71
        Me.LimitBox7.Text = "LimitBox1"
        Me.LimitBox7.TextIdent = ""
        Me.LimitBox7.TransparentBackground = True
        Me.LimitBox7.UnitNo = -1
        Me.LimitBox7.UppValue = 99999.9999R
        '
        'LabelEx21
        '
        Me.LabelEx21.DataIdent = ""
        Me.LabelEx21.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.LabelEx21.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx21.Location = New System.Drawing.Point(13, 66)
        Me.LabelEx21.Name = "LabelEx21"
        Me.LabelEx21.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx21.RefreshWindow = Nothing
        Me.LabelEx21.Size = New System.Drawing.Size(121, 20)
        Me.LabelEx21.StopChangeEvent = True
        Me.LabelEx21.TabIndex = 26
        Me.LabelEx21.Text = "Y軸移動量 ："
        Me.LabelEx21.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx21.TextIdent = "MovedY"
        Me.LabelEx21.TransparentBackground = True
        Me.LabelEx21.UnitNo = -1
        '
        'LabelEx22
        '
        Me.LabelEx22.DataIdent = ""
        Me.LabelEx22.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.LabelEx22.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx22.Location = New System.Drawing.Point(13, LOCATION_X)
        Me.LabelEx22.Name = "LabelEx22"
        Me.LabelEx22.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx22.RefreshWindow = Nothing
        Me.LabelEx22.Size = New System.Drawing.Size(121, 20)
        Me.LabelEx22.StopChangeEvent = True
        Me.LabelEx22.TabIndex = 25
        Me.LabelEx22.Text = "X軸移動量 ："
        Me.LabelEx22.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx22.TextIdent = "MovedX"
        Me.LabelEx22.TransparentBackground = True
        Me.LabelEx22.UnitNo = -1
        '
        'LimitBox3
        '
        Me.LimitBox3.ArrayMode = FZ_CustomControl.ARRAYSTYLE.NONE
        Me.LimitBox3.DataIdent = ""
        Me.LimitBox3.DataIdentLow = "lowerMoveR"
        Me.LimitBox3.DataIdentUpp = "upperMoveR"
        Me.LimitBox3.DataType = FZ_CustomControl.DATATYPE.DOUBLE
        Me.LimitBox3.DecimalDigits = 4
        Me.LimitBox3.Location = New System.Drawing.Point(106, 176)
        Me.LimitBox3.LowValue = -99999.9999R
        Me.LimitBox3.MaxValue = 99999.9999R
        Me.LimitBox3.MinValue = -99999.9999R
        Me.LimitBox3.Name = "LimitBox3"
        Me.LimitBox3.RefreshWindow = Nothing
        Me.LimitBox3.Size = New System.Drawing.Size(223, 20)
        Me.LimitBox3.StopChangeEvent = True
        Me.LimitBox3.TabIndex = 74
        Me.LimitBox3.Text = "LimitBox1"
        Me.LimitBox3.TextIdent = ""
        Me.LimitBox3.TransparentBackground = True
        Me.LimitBox3.UnitNo = -1
        Me.LimitBox3.UppValue = 99999.9999R
        '
        'LimitBox2
        '
        Me.LimitBox2.ArrayMode = FZ_CustomControl.ARRAYSTYLE.NONE
        Me.LimitBox2.DataIdent = ""
        Me.LimitBox2.DataIdentLow = "lowerMoveW"
        Me.LimitBox2.DataIdentUpp = "upperMoveW"
        Me.LimitBox2.DataType = FZ_CustomControl.DATATYPE.DOUBLE
        Me.LimitBox2.DecimalDigits = 4
        Me.LimitBox2.Location = New System.Drawing.Point(106, 132)
        Me.LimitBox2.LowValue = -99999.9999R
        Me.LimitBox2.MaxValue = 99999.9999R
        Me.LimitBox2.MinValue = -99999.9999R
        Me.LimitBox2.Name = "LimitBox2"
        Me.LimitBox2.RefreshWindow = Nothing
        Me.LimitBox2.Size = New System.Drawing.Size(223, 20)
        Me.LimitBox2.StopChangeEvent = True
        Me.LimitBox2.TabIndex = 73
        Me.LimitBox2.Text = "LimitBox1"
        Me.LimitBox2.TextIdent = ""
        Me.LimitBox2.TransparentBackground = True
        Me.LimitBox2.UnitNo = -1
        Me.LimitBox2.UppValue = 99999.9999R
        '
        'LimitBox1
        '
        Me.LimitBox1.ArrayMode = FZ_CustomControl.ARRAYSTYLE.NONE
        Me.LimitBox1.DataIdent = ""
        Me.LimitBox1.DataIdentLow = "lowerMoveV"
        Me.LimitBox1.DataIdentUpp = "upperMoveV"
        Me.LimitBox1.DataType = FZ_CustomControl.DATATYPE.DOUBLE
        Me.LimitBox1.DecimalDigits = 4
        Me.LimitBox1.Location = New System.Drawing.Point(106, LOCATION_LMTY)
        Me.LimitBox1.LowValue = -99999.9999R
        Me.LimitBox1.MaxValue = 99999.9999R
        Me.LimitBox1.MinValue = -99999.9999R
        Me.LimitBox1.Name = "LimitBox1"
        Me.LimitBox1.RefreshWindow = Nothing
        Me.LimitBox1.Size = New System.Drawing.Size(223, 20)
        Me.LimitBox1.StopChangeEvent = True
        Me.LimitBox1.TabIndex = HEIGHT_XORY
        Me.LimitBox1.Text = "LimitBox1"
        Me.LimitBox1.TextIdent = ""
        Me.LimitBox1.TransparentBackground = True
        Me.LimitBox1.UnitNo = -1
        Me.LimitBox1.UppValue = 99999.9999R
        '
        'limJudgePositionX
        '
        Me.limJudgePositionX.ArrayMode = FZ_CustomControl.ARRAYSTYLE.NONE
        Me.limJudgePositionX.DataIdent = ""
        Me.limJudgePositionX.DataIdentLow = "lowerMoveU"
        Me.limJudgePositionX.DataIdentUpp = "upperMoveU"
        Me.limJudgePositionX.DataType = FZ_CustomControl.DATATYPE.DOUBLE
        Me.limJudgePositionX.DecimalDigits = 4
        Me.limJudgePositionX.Location = New System.Drawing.Point(106, LOCATION_LMTX)
        Me.limJudgePositionX.LowValue = -99999.9999R
        Me.limJudgePositionX.MaxValue = 99999.9999R
        Me.limJudgePositionX.MinValue = -99999.9999R
        Me.limJudgePositionX.Name = "limJudgePositionX"
        Me.limJudgePositionX.RefreshWindow = Nothing
        Me.limJudgePositionX.Size = New System.Drawing.Size(223, 20)
        Me.limJudgePositionX.StopChangeEvent = True
        Me.limJudgePositionX.TabIndex = 71
        Me.limJudgePositionX.Text = "LimitBox1"
        Me.limJudgePositionX.TextIdent = ""
        Me.limJudgePositionX.TransparentBackground = True
        Me.limJudgePositionX.UnitNo = -1
        Me.limJudgePositionX.UppValue = 99999.9999R
        '
        'LabelEx7
        '
        Me.LabelEx7.DataIdent = ""
        Me.LabelEx7.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.LabelEx7.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx7.Location = New System.Drawing.Point(13, 159)
        Me.LabelEx7.Name = "LabelEx7"
        Me.LabelEx7.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx7.RefreshWindow = Nothing
        Me.LabelEx7.Size = New System.Drawing.Size(121, 20)
        Me.LabelEx7.StopChangeEvent = True
        Me.LabelEx7.TabIndex = 29
        Me.LabelEx7.Text = "R軸移動量 ："
        Me.LabelEx7.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx7.TextIdent = "MovedR"
        Me.LabelEx7.TransparentBackground = True
        Me.LabelEx7.UnitNo = -1
        '
        'LabelEx8
        '
        Me.LabelEx8.DataIdent = ""
        Me.LabelEx8.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.LabelEx8.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx8.Location = New System.Drawing.Point(13, 115)
        Me.LabelEx8.Name = "LabelEx8"
        Me.LabelEx8.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx8.RefreshWindow = Nothing
        Me.LabelEx8.Size = New System.Drawing.Size(121, 20)
        Me.LabelEx8.StopChangeEvent = True
        Me.LabelEx8.TabIndex = 27
        Me.LabelEx8.Text = "W軸移動量 ："
        Me.LabelEx8.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx8.TextIdent = "MovedW"
        Me.LabelEx8.TransparentBackground = True
        Me.LabelEx8.UnitNo = -1
        '
        'LabelEx9
        '
        Me.LabelEx9.DataIdent = ""
        Me.LabelEx9.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.LabelEx9.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx9.Location = New System.Drawing.Point(13, LOCATION_Y)
        Me.LabelEx9.Name = "LabelEx9"
        Me.LabelEx9.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx9.RefreshWindow = Nothing
        Me.LabelEx9.Size = New System.Drawing.Size(121, 20)
        Me.LabelEx9.StopChangeEvent = True
        Me.LabelEx9.TabIndex = 26
        Me.LabelEx9.Text = "V軸移動量 ："
        Me.LabelEx9.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx9.TextIdent = "MovedV"
        Me.LabelEx9.TransparentBackground = True
        Me.LabelEx9.UnitNo = -1
        '
        'LabelEx10
        '
        Me.LabelEx10.DataIdent = ""
        Me.LabelEx10.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.LabelEx10.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx10.Location = New System.Drawing.Point(13, 29)
        Me.LabelEx10.Name = "LabelEx10"
        Me.LabelEx10.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx10.RefreshWindow = Nothing
        Me.LabelEx10.Size = New System.Drawing.Size(121, 20)
        Me.LabelEx10.StopChangeEvent = True
        Me.LabelEx10.TabIndex = 25
        Me.LabelEx10.Text = "U軸移動量 ："
        Me.LabelEx10.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx10.TextIdent = "MovedU"
        Me.LabelEx10.TransparentBackground = True
        Me.LabelEx10.UnitNo = -1
        '
        'CheckBoxEx1
        '
        Me.CheckBoxEx1.DataIdent = "referenceSetting"
        Me.CheckBoxEx1.DataType = FZ_CustomControl.DATATYPE.DOUBLE
        Me.CheckBoxEx1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.CheckBoxEx1.Location = New System.Drawing.Point(119, 277)
        Me.CheckBoxEx1.Name = "CheckBoxEx1"
        Me.CheckBoxEx1.RefreshWindow = Nothing
        Me.CheckBoxEx1.Size = New System.Drawing.Size(235, 21)
        Me.CheckBoxEx1.TabIndex = 34
        Me.CheckBoxEx1.Text = "外部機器の可動範囲を参照する"
        Me.CheckBoxEx1.TextIdent = "chkRefData"
        Me.CheckBoxEx1.UnitNo = -1
        Me.CheckBoxEx1.ValueOff = 0
        Me.CheckBoxEx1.ValueOn = 1
        '
        'GroupPanel1
        '
        Me.GroupPanel1.Controls.Add(Me.LimitBox12)
        Me.GroupPanel1.Controls.Add(Me.LimitBox16)
        Me.GroupPanel1.Controls.Add(Me.LimitBox17)
        Me.GroupPanel1.Controls.Add(Me.LabelEx5)
        Me.GroupPanel1.Controls.Add(Me.LabelEx11)
        Me.GroupPanel1.Controls.Add(Me.LabelEx12)
        Me.GroupPanel1.Controls.Add(Me.LabelEx17)
        Me.GroupPanel1.Controls.Add(Me.LabelEx18)
        Me.GroupPanel1.Controls.Add(Me.LabelEx24)
        Me.GroupPanel1.FrameColor = System.Drawing.Color.RoyalBlue
        Me.GroupPanel1.FrameWidth = 2
        Me.GroupPanel1.Location = New System.Drawing.Point(13, 46)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(341, 168)
        Me.GroupPanel1.TextIdent = "grpJudgeCondition"
        Me.GroupPanel1.TitleColor = System.Drawing.SystemColors.WindowText
        Me.GroupPanel1.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.GroupPanel1.TitleText = "判定条件"
        Me.GroupPanel1.TransparentBackground = False
        Me.GroupPanel1.Visible = False
        '
        'LimitBox12
        '
        Me.LimitBox12.ArrayMode = FZ_CustomControl.ARRAYSTYLE.NONE
        Me.LimitBox12.DataIdent = ""
        Me.LimitBox12.DataIdentLow = ""
        Me.LimitBox12.DataIdentUpp = ""
        Me.LimitBox12.DataType = FZ_CustomControl.DATATYPE.DOUBLE
        Me.LimitBox12.DecimalDigits = 4
        Me.LimitBox12.Location = New System.Drawing.Point(106, 132)
        Me.LimitBox12.LowValue = -99999.9999R
        Me.LimitBox12.MaxValue = 99999.9999R
        Me.LimitBox12.MinValue = -99999.9999R
        Me.LimitBox12.Name = "LimitBox12"
        Me.LimitBox12.RefreshWindow = Nothing
        Me.LimitBox12.Size = New System.Drawing.Size(223, 20)
        Me.LimitBox12.StopChangeEvent = True
        Me.LimitBox12.TabIndex = 73
        Me.LimitBox12.Text = "LimitBox1"
        Me.LimitBox12.TextIdent = ""
        Me.LimitBox12.TransparentBackground = True
        Me.LimitBox12.UnitNo = -1
        Me.LimitBox12.UppValue = 99999.9999R
        '
        'LimitBox16
        '
        Me.LimitBox16.ArrayMode = FZ_CustomControl.ARRAYSTYLE.NONE
        Me.LimitBox16.DataIdent = ""
        Me.LimitBox16.DataIdentLow = ""
        Me.LimitBox16.DataIdentUpp = ""
        Me.LimitBox16.DataType = FZ_CustomControl.DATATYPE.DOUBLE
        Me.LimitBox16.DecimalDigits = 4
        Me.LimitBox16.Location = New System.Drawing.Point(106, LOCATION_LMTY)
        Me.LimitBox16.LowValue = -99999.9999R
        Me.LimitBox16.MaxValue = 99999.9999R
        Me.LimitBox16.MinValue = -99999.9999R
        Me.LimitBox16.Name = "LimitBox16"
        Me.LimitBox16.RefreshWindow = Nothing
        Me.LimitBox16.Size = New System.Drawing.Size(223, 20)
        Me.LimitBox16.StopChangeEvent = True
        Me.LimitBox16.TabIndex = HEIGHT_XORY
        Me.LimitBox16.Text = "LimitBox16"
        Me.LimitBox16.TextIdent = ""
        Me.LimitBox16.TransparentBackground = True
        Me.LimitBox16.UnitNo = -1
        Me.LimitBox16.UppValue = 99999.9999R
        '
        'LimitBox17
        '
        Me.LimitBox17.ArrayMode = FZ_CustomControl.ARRAYSTYLE.NONE
        Me.LimitBox17.DataIdent = ""
        Me.LimitBox17.DataIdentLow = ""
        Me.LimitBox17.DataIdentUpp = ""
        Me.LimitBox17.DataType = FZ_CustomControl.DATATYPE.DOUBLE
        Me.LimitBox17.DecimalDigits = 4
        Me.LimitBox17.Location = New System.Drawing.Point(106, LOCATION_LMTX)
        Me.LimitBox17.LowValue = -99999.9999R
        Me.LimitBox17.MaxValue = 99999.9999R
        Me.LimitBox17.MinValue = -99999.9999R
        Me.LimitBox17.Name = "LimitBox17"
        Me.LimitBox17.RefreshWindow = Nothing
        Me.LimitBox17.Size = New System.Drawing.Size(223, 20)
        Me.LimitBox17.StopChangeEvent = True
        Me.LimitBox17.TabIndex = 71
        Me.LimitBox17.Text = "LimitBox1"
        Me.LimitBox17.TextIdent = ""
        Me.LimitBox17.TransparentBackground = True
        Me.LimitBox17.UnitNo = -1
        Me.LimitBox17.UppValue = 99999.9999R
        '
        'LabelEx5
        '
        Me.LabelEx5.DataIdent = "currentPosTheta"
        Me.LabelEx5.DataType = FZ_CustomControl.DATATYPE.DOUBLE
        Me.LabelEx5.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx5.Location = New System.Drawing.Point(155, 115)
        Me.LabelEx5.Name = "LabelEx5"
        Me.LabelEx5.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx5.RefreshWindow = Nothing
        Me.LabelEx5.Size = New System.Drawing.Size(100, 15)
        Me.LabelEx5.StopChangeEvent = True
        Me.LabelEx5.TabIndex = 31
        Me.LabelEx5.Text = "0.0000"
        Me.LabelEx5.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx5.TextIdent = "lblAngle"
        Me.LabelEx5.TransparentBackground = True
        Me.LabelEx5.UnitNo = -1
        '
        'LabelEx11
        '
        Me.LabelEx11.DataIdent = "moveY"
        Me.LabelEx11.DataType = FZ_CustomControl.DATATYPE.DOUBLE
        Me.LabelEx11.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx11.Location = New System.Drawing.Point(155, LOCATION_Y)
        Me.LabelEx11.Name = "LabelEx11"
        Me.LabelEx11.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx11.RefreshWindow = Nothing
        Me.LabelEx11.Size = New System.Drawing.Size(100, 15)
        Me.LabelEx11.StopChangeEvent = True
        Me.LabelEx11.TabIndex = 31
        Me.LabelEx11.Text = "0.0000"
        Me.LabelEx11.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx11.TextIdent = "lblAngle"
        Me.LabelEx11.TransparentBackground = True
        Me.LabelEx11.UnitNo = -1
        '
        'LabelEx12
        '
        Me.LabelEx12.DataIdent = "moveX"
        Me.LabelEx12.DataType = FZ_CustomControl.DATATYPE.DOUBLE
        Me.LabelEx12.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx12.Location = New System.Drawing.Point(155, 28)
        Me.LabelEx12.Name = "LabelEx12"
        Me.LabelEx12.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx12.RefreshWindow = Nothing
        Me.LabelEx12.Size = New System.Drawing.Size(100, 15)
        Me.LabelEx12.StopChangeEvent = True
        Me.LabelEx12.TabIndex = LOCATION_X
        Me.LabelEx12.Text = "0.0000"
        Me.LabelEx12.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx12.TextIdent = "lblAngle"
        Me.LabelEx12.TransparentBackground = True
        Me.LabelEx12.UnitNo = -1
        '
        'LabelEx17
        '
        Me.LabelEx17.DataIdent = ""
        Me.LabelEx17.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.LabelEx17.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx17.Location = New System.Drawing.Point(13, 115)
        Me.LabelEx17.Name = "LabelEx17"
        Me.LabelEx17.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx17.RefreshWindow = Nothing
        Me.LabelEx17.Size = New System.Drawing.Size(150, 20)
        Me.LabelEx17.StopChangeEvent = True
        Me.LabelEx17.TabIndex = 27
        Me.LabelEx17.Text = "θ軸移動量 ："
        Me.LabelEx17.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx17.TextIdent = "MovedT"
        Me.LabelEx17.TransparentBackground = True
        Me.LabelEx17.UnitNo = -1
        '
        'LabelEx18
        '
        Me.LabelEx18.DataIdent = ""
        Me.LabelEx18.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.LabelEx18.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx18.Location = New System.Drawing.Point(13, LOCATION_Y)
        Me.LabelEx18.Name = "LabelEx18"
        Me.LabelEx18.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx18.RefreshWindow = Nothing
        Me.LabelEx18.Size = New System.Drawing.Size(150, 20)
        Me.LabelEx18.StopChangeEvent = True
        Me.LabelEx18.TabIndex = 26
        Me.LabelEx18.Text = "Y軸移動量 ："
        Me.LabelEx18.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx18.TextIdent = "MovedY"
        Me.LabelEx18.TransparentBackground = True
        Me.LabelEx18.UnitNo = -1
        '
        'LabelEx24
        '
        Me.LabelEx24.DataIdent = ""
        Me.LabelEx24.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.LabelEx24.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx24.Location = New System.Drawing.Point(13, 29)
        Me.LabelEx24.Name = "LabelEx24"
        Me.LabelEx24.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx24.RefreshWindow = Nothing
        Me.LabelEx24.Size = New System.Drawing.Size(150, 20)

    End Sub


End Class
