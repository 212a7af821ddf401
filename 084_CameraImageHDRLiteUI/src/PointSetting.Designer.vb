<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class PointSetting
    Inherits FZ_FormBase.FZ_FormBase

    'フォームは、コンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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
    Friend WithEvents btnOK As FZ_CustomControl.ImageButton
    Friend WithEvents btnCancel As FZ_CustomControl.ImageButton
    Friend WithEvents stdActual As FZ_CustomControl.StandardSet
    Friend WithEvents grpActual As FZ_CustomControl.GroupPanel
    Friend WithEvents grpPoint As FZ_CustomControl.GroupPanel
    Friend WithEvents stdPoint As FZ_CustomControl.StandardSet
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.btnOK = New FZ_CustomControl.ImageButton
        Me.btnCancel = New FZ_CustomControl.ImageButton
        Me.stdActual = New FZ_CustomControl.StandardSet
        Me.grpActual = New FZ_CustomControl.GroupPanel
        Me.grpPoint = New FZ_CustomControl.GroupPanel
        Me.stdPoint = New FZ_CustomControl.StandardSet
        Me.grpActual.SuspendLayout()
        Me.grpPoint.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.BorderColor = System.Drawing.Color.Empty
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.Push
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = FZ_CustomControl.DATATYPE.Output
        Me.btnOK.DropDownMenu = Nothing
        Me.btnOK.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnOK.Icon = Nothing
        Me.btnOK.IconDisabled = Nothing
        Me.btnOK.ImageDisabled = Nothing
        Me.btnOK.ImageEnabledOFF = Nothing
        Me.btnOK.ImageEnabledON = Nothing
        Me.btnOK.Location = New System.Drawing.Point(45, 302)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.RefreshWindow = Nothing
        Me.btnOK.Size = New System.Drawing.Size(80, 40)
        Me.btnOK.StopChangeEvent = True
        Me.btnOK.TabIndex = 42
        Me.btnOK.Text = "OK"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnOK.TextIdent = ""
        Me.btnOK.TransparentBackground = False
        Me.btnOK.UnitNo = -1
        '
        'btnCancel
        '
        Me.btnCancel.BorderColor = System.Drawing.Color.Empty
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.Push
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.Output
        Me.btnCancel.DropDownMenu = Nothing
        Me.btnCancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnCancel.Icon = Nothing
        Me.btnCancel.IconDisabled = Nothing
        Me.btnCancel.ImageDisabled = Nothing
        Me.btnCancel.ImageEnabledOFF = Nothing
        Me.btnCancel.ImageEnabledON = Nothing
        Me.btnCancel.Location = New System.Drawing.Point(235, 302)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.RefreshWindow = Nothing
        Me.btnCancel.Size = New System.Drawing.Size(80, 40)
        Me.btnCancel.StopChangeEvent = True
        Me.btnCancel.TabIndex = 43
        Me.btnCancel.Text = "キャンセル"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancel.TextIdent = ""
        Me.btnCancel.TransparentBackground = False
        Me.btnCancel.UnitNo = -1
        '
        'stdActual
        '
        Me.stdActual.DataIdent = ""
        Me.stdActual.DataIdentPosX = ""
        Me.stdActual.DataIdentPosY = ""
        Me.stdActual.DataType = FZ_CustomControl.DATATYPE.Output
        Me.stdActual.DecimalDigits = CType(4, Byte)
        Me.stdActual.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.stdActual.ImageWindow = Nothing
        Me.stdActual.Interval = 100
        Me.stdActual.Location = New System.Drawing.Point(8, 28)
        Me.stdActual.MaxX = 99999.9999
        Me.stdActual.MaxY = 99999.9999
        Me.stdActual.MinX = -99999.9999
        Me.stdActual.MinY = -99999.9999
        Me.stdActual.Name = "stdActual"
        Me.stdActual.Position = New System.Drawing.Point(0, 0)
        Me.stdActual.PositionX = 0
        Me.stdActual.PositionY = 0
        Me.stdActual.PushChange = 1
        Me.stdActual.PushMargin = 500
        Me.stdActual.RefreshWindow = Nothing
        Me.stdActual.Size = New System.Drawing.Size(323, 90)
        Me.stdActual.StopChangeEvent = True
        Me.stdActual.TabIndex = 44
        Me.stdActual.TextIdent = ""
        Me.stdActual.TransparentBackground = True
        Me.stdActual.UnitNo = -1
        '
        'grpActual
        '
        Me.grpActual.Controls.Add(Me.stdActual)
        Me.grpActual.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpActual.FrameWidth = 2
        Me.grpActual.Location = New System.Drawing.Point(13, 157)
        Me.grpActual.Name = "grpActual"
        Me.grpActual.Size = New System.Drawing.Size(341, 134)
        Me.grpActual.TextIdent = ""
        Me.grpActual.TitleColor = System.Drawing.Color.Black
        Me.grpActual.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpActual.TitleText = "実座標"
        Me.grpActual.TransparentBackground = False
        '
        'grpPoint
        '
        Me.grpPoint.Controls.Add(Me.stdPoint)
        Me.grpPoint.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpPoint.FrameWidth = 2
        Me.grpPoint.Location = New System.Drawing.Point(13, 15)
        Me.grpPoint.Name = "grpPoint"
        Me.grpPoint.Size = New System.Drawing.Size(341, 134)
        Me.grpPoint.TextIdent = ""
        Me.grpPoint.TitleColor = System.Drawing.Color.Black
        Me.grpPoint.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpPoint.TitleText = "点座標"
        Me.grpPoint.TransparentBackground = False
        '
        'stdPoint
        '
        Me.stdPoint.DataIdent = ""
        Me.stdPoint.DataIdentPosX = ""
        Me.stdPoint.DataIdentPosY = ""
        Me.stdPoint.DataType = FZ_CustomControl.DATATYPE.Output
        Me.stdPoint.DecimalDigits = CType(4, Byte)
        Me.stdPoint.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.stdPoint.ImageWindow = Nothing
        Me.stdPoint.Interval = 100
        Me.stdPoint.Location = New System.Drawing.Point(8, 28)
        Me.stdPoint.MaxX = 9999.9999
        Me.stdPoint.MaxY = 9999.9999
        Me.stdPoint.MinX = 0
        Me.stdPoint.MinY = 0
        Me.stdPoint.Name = "stdPoint"
        Me.stdPoint.Position = New System.Drawing.Point(0, 0)
        Me.stdPoint.PositionX = 0
        Me.stdPoint.PositionY = 0
        Me.stdPoint.PushChange = 1
        Me.stdPoint.PushMargin = 500
        Me.stdPoint.RefreshWindow = Nothing
        Me.stdPoint.Size = New System.Drawing.Size(323, 90)
        Me.stdPoint.StopChangeEvent = True
        Me.stdPoint.TabIndex = 45
        Me.stdPoint.Text = "StandardSet1"
        Me.stdPoint.TextIdent = ""
        Me.stdPoint.TransparentBackground = True
        Me.stdPoint.UnitNo = -1
        '
        'PointSetting
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(369, 351)
        Me.ControlBox = False
        Me.Controls.Add(Me.grpPoint)
        Me.Controls.Add(Me.grpActual)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PointSetting"
        Me.Text = "座標設定"
        Me.grpActual.ResumeLayout(False)
        Me.grpPoint.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
