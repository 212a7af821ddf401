<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NetworkSettingForm
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.lblIPAddress = New System.Windows.Forms.Label()
        Me.lblSubnetMask = New System.Windows.Forms.Label()
        Me.lblDefaultGateway = New System.Windows.Forms.Label()
        Me.txtDefaultGateway = New FZ_RemoteOperator.IPAddressTextBox()
        Me.txtSubnetMask = New FZ_RemoteOperator.IPAddressTextBox()
        Me.txtIpAddress = New FZ_RemoteOperator.IPAddressTextBox()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(165, 102)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(90, 32)
        Me.btnCancel.TabIndex = 7
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(49, 102)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(90, 32)
        Me.btnOK.TabIndex = 6
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'lblIPAddress
        '
        Me.lblIPAddress.Location = New System.Drawing.Point(12, 9)
        Me.lblIPAddress.Name = "lblIPAddress"
        Me.lblIPAddress.Size = New System.Drawing.Size(94, 12)
        Me.lblIPAddress.TabIndex = 0
        Me.lblIPAddress.Text = "IP address："
        Me.lblIPAddress.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSubnetMask
        '
        Me.lblSubnetMask.Location = New System.Drawing.Point(12, 38)
        Me.lblSubnetMask.Name = "lblSubnetMask"
        Me.lblSubnetMask.Size = New System.Drawing.Size(94, 12)
        Me.lblSubnetMask.TabIndex = 2
        Me.lblSubnetMask.Text = "Subnet mask："
        Me.lblSubnetMask.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblDefaultGateway
        '
        Me.lblDefaultGateway.Location = New System.Drawing.Point(12, 67)
        Me.lblDefaultGateway.Name = "lblDefaultGateway"
        Me.lblDefaultGateway.Size = New System.Drawing.Size(94, 12)
        Me.lblDefaultGateway.TabIndex = 4
        Me.lblDefaultGateway.Text = "Default gateway："
        Me.lblDefaultGateway.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDefaultGateway
        '
        Me.txtDefaultGateway.IpAddress = ""
        Me.txtDefaultGateway.Location = New System.Drawing.Point(112, 64)
        Me.txtDefaultGateway.Name = "txtDefaultGateway"
        Me.txtDefaultGateway.Size = New System.Drawing.Size(178, 19)
        Me.txtDefaultGateway.TabIndex = 5
        '
        'txtSubnetMask
        '
        Me.txtSubnetMask.IpAddress = ""
        Me.txtSubnetMask.Location = New System.Drawing.Point(112, 35)
        Me.txtSubnetMask.Name = "txtSubnetMask"
        Me.txtSubnetMask.Size = New System.Drawing.Size(178, 19)
        Me.txtSubnetMask.TabIndex = 3
        '
        'txtIpAddress
        '
        Me.txtIpAddress.IpAddress = ""
        Me.txtIpAddress.Location = New System.Drawing.Point(112, 6)
        Me.txtIpAddress.Name = "txtIpAddress"
        Me.txtIpAddress.Size = New System.Drawing.Size(178, 19)
        Me.txtIpAddress.TabIndex = 1
        '
        'NetworkSettingForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(304, 146)
        Me.ControlBox = False
        Me.Controls.Add(Me.txtDefaultGateway)
        Me.Controls.Add(Me.txtSubnetMask)
        Me.Controls.Add(Me.txtIpAddress)
        Me.Controls.Add(Me.lblDefaultGateway)
        Me.Controls.Add(Me.lblSubnetMask)
        Me.Controls.Add(Me.lblIPAddress)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "NetworkSettingForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Network setting"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents lblIPAddress As System.Windows.Forms.Label
    Friend WithEvents lblSubnetMask As System.Windows.Forms.Label
    Friend WithEvents lblDefaultGateway As System.Windows.Forms.Label
    Friend WithEvents txtIpAddress As FZ_RemoteOperator.IPAddressTextBox
    Friend WithEvents txtSubnetMask As FZ_RemoteOperator.IPAddressTextBox
    Friend WithEvents txtDefaultGateway As FZ_RemoteOperator.IPAddressTextBox
End Class
