<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImageContainerWindow_Setting
    Inherits FZ_PanDA_MDIBase_Setting

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblImageNo = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.numMinNo = New FZ_CustomControl.NumericBox
        Me.numMaxNo = New FZ_CustomControl.NumericBox
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.SystemColors.Control
        Me.btnCancel.Location = New System.Drawing.Point(236, 88)
        Me.btnCancel.Size = New System.Drawing.Size(80, 40)
        Me.btnCancel.StopChangeEvent = False
        '
        'btnOK
        '
        Me.btnOK.BackColor = System.Drawing.SystemColors.Control
        Me.btnOK.Location = New System.Drawing.Point(147, 88)
        Me.btnOK.Size = New System.Drawing.Size(80, 40)
        Me.btnOK.StopChangeEvent = False
        '
        'lblImageNo
        '
        Me.lblImageNo.Location = New System.Drawing.Point(12, 38)
        Me.lblImageNo.Name = "lblImageNo"
        Me.lblImageNo.Size = New System.Drawing.Size(182, 12)
        Me.lblImageNo.TabIndex = 2
        Me.lblImageNo.Text = "使用するImageWindow番号　：　     "
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(233, 38)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(17, 12)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "～"
        '
        'numMinNo
        '
        Me.numMinNo.BackColor = System.Drawing.SystemColors.Window
        Me.numMinNo.DataIdent = ""
        Me.numMinNo.DataType = FZ_CustomControl.DATATYPE.[Integer]
        Me.numMinNo.DecimalDigits = 0
        Me.numMinNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numMinNo.ForeColor = System.Drawing.Color.Black
        Me.numMinNo.Location = New System.Drawing.Point(167, 35)
        Me.numMinNo.MaxValue = 31
        Me.numMinNo.Measurement = 0
        Me.numMinNo.MinValue = 0
        Me.numMinNo.Name = "numMinNo"
        Me.numMinNo.RefreshWindow = Nothing
        Me.numMinNo.Size = New System.Drawing.Size(60, 20)
        Me.numMinNo.StopChangeEvent = True
        Me.numMinNo.TabIndex = 0
        Me.numMinNo.TextIdent = ""
        Me.numMinNo.TransparentBackground = False
        Me.numMinNo.UnitNo = -1
        Me.numMinNo.Value = 0
        '
        'numMaxNo
        '
        Me.numMaxNo.BackColor = System.Drawing.SystemColors.Window
        Me.numMaxNo.DataIdent = ""
        Me.numMaxNo.DataType = FZ_CustomControl.DATATYPE.[Integer]
        Me.numMaxNo.DecimalDigits = 0
        Me.numMaxNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numMaxNo.ForeColor = System.Drawing.Color.Black
        Me.numMaxNo.Location = New System.Drawing.Point(256, 35)
        Me.numMaxNo.MaxValue = 31
        Me.numMaxNo.Measurement = 0
        Me.numMaxNo.MinValue = 0
        Me.numMaxNo.Name = "numMaxNo"
        Me.numMaxNo.RefreshWindow = Nothing
        Me.numMaxNo.Size = New System.Drawing.Size(60, 20)
        Me.numMaxNo.StopChangeEvent = True
        Me.numMaxNo.TabIndex = 1
        Me.numMaxNo.TextIdent = ""
        Me.numMaxNo.TransparentBackground = False
        Me.numMaxNo.UnitNo = -1
        Me.numMaxNo.Value = 0
        '
        'ImageContainerWindow_Setting
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(342, 140)
        Me.Controls.Add(Me.numMaxNo)
        Me.Controls.Add(Me.numMinNo)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblImageNo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "ImageContainerWindow_Setting"
        Me.Text = "ImageContainerWindow_Setting"
        Me.Controls.SetChildIndex(Me.lblImageNo, 0)
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.Label1, 0)
        Me.Controls.SetChildIndex(Me.numMinNo, 0)
        Me.Controls.SetChildIndex(Me.numMaxNo, 0)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblImageNo As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents numMinNo As FZ_CustomControl.NumericBox
    Friend WithEvents numMaxNo As FZ_CustomControl.NumericBox
End Class
