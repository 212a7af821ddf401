<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FlowWindow
    Inherits FZ_PanDA_MDIBase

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Flow = New FZ_CustomControl.UnitFlow()
        Me.SuspendLayout()
        '
        'Flow
        '
        Me.Flow.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Flow.DataIdent = ""
        Me.Flow.DataType = FZ_CustomControl.DATATYPE.System
        Me.Flow.ItemHeight = 45
        Me.Flow.Location = New System.Drawing.Point(5, 5)
        Me.Flow.MultiSelect = False
        Me.Flow.Name = "Flow"
        Me.Flow.RefreshEnabled = True
        Me.Flow.RefreshWindow = Nothing
        Me.Flow.Size = New System.Drawing.Size(220, 220)
        Me.Flow.StopChangeEvent = True
        Me.Flow.TabIndex = 3
        Me.Flow.Text = "UnitFlow1"
        Me.Flow.TextIdent = ""
        Me.Flow.TransparentBackground = True
        Me.Flow.UnitNo = -1
        '
        'FlowWindow
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(230, 230)
        Me.Controls.Add(Me.Flow)
        Me.Name = "FlowWindow"
        Me.Text = "FlowForm"
        Me.Controls.SetChildIndex(Me.Flow, 0)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Flow As FZ_CustomControl.UnitFlow

End Class
