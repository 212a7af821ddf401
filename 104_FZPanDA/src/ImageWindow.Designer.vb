Partial Class ImageWindow
    Inherits FZ_FormBase.ImageWindowM

    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ImageWindow))
        Me.LabelSizeChange = New System.Windows.Forms.Label
        Me.LabelWindowNo = New System.Windows.Forms.Label
        Me.LabelSizeChange2 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'LabelSizeChange
        '
        Me.LabelSizeChange.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelSizeChange.BackColor = System.Drawing.Color.LightSlateGray
        Me.LabelSizeChange.Image = CType(resources.GetObject("LabelSizeChange.Image"), System.Drawing.Image)
        Me.LabelSizeChange.Location = New System.Drawing.Point(216, 176)
        Me.LabelSizeChange.Name = "LabelSizeChange"
        Me.LabelSizeChange.Size = New System.Drawing.Size(23, 23)
        Me.LabelSizeChange.TabIndex = 4
        Me.LabelSizeChange.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelSizeChange.Visible = False
        '
        'LabelWindowNo
        '
        Me.LabelWindowNo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelWindowNo.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.LabelWindowNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelWindowNo.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LabelWindowNo.ForeColor = System.Drawing.SystemColors.Control
        Me.LabelWindowNo.Location = New System.Drawing.Point(0, 0)
        Me.LabelWindowNo.Name = "LabelWindowNo"
        Me.LabelWindowNo.Size = New System.Drawing.Size(240, 200)
        Me.LabelWindowNo.TabIndex = 5
        Me.LabelWindowNo.Text = "0"
        Me.LabelWindowNo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelWindowNo.Visible = False
        '
        'LabelSizeChange2
        '
        Me.LabelSizeChange2.BackColor = System.Drawing.Color.LightSlateGray
        Me.LabelSizeChange2.Image = CType(resources.GetObject("LabelSizeChange2.Image"), System.Drawing.Image)
        Me.LabelSizeChange2.Location = New System.Drawing.Point(1, 1)
        Me.LabelSizeChange2.Name = "LabelSizeChange2"
        Me.LabelSizeChange2.Size = New System.Drawing.Size(23, 23)
        Me.LabelSizeChange2.TabIndex = 6
        Me.LabelSizeChange2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelSizeChange2.Visible = False
        '
        'ImageWindow
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.Controls.Add(Me.LabelSizeChange2)
        Me.Controls.Add(Me.LabelSizeChange)
        Me.Name = "ImageWindow"
        Me.Size = New System.Drawing.Size(240, 200)
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents LabelSizeChange As System.Windows.Forms.Label
    Private WithEvents LabelSizeChange2 As System.Windows.Forms.Label
    Private WithEvents LabelWindowNo As System.Windows.Forms.Label
End Class
