''' <summary>
''' A settings form that stores a transparency on/off flag and a transparency color in two fields,
''' exposed as properties. LoadSettingData copies the fields into a check box and three channel
''' values (red, green, blue), and SaveSettingData copies them back. While the form is open, the
''' color can be changed by typing channel values, by picking it in a color dialog, or by dragging
''' from the picker button to sample a screen pixel. Every route writes the three channel values,
''' and a color swatch panel follows them.
''' </summary>
Public Class TransparentSettingForm

    Inherits FZ_PanDA_MDIBase_Setting


#Region "透過色の設定"
    ''' <summary>
    ''' Only R, G and B of this color are edited; saving rebuilds it with three-argument FromArgb,
    ''' so any alpha set through the property becomes 255.
    ''' </summary>
    Private _transparentColor As System.Drawing.Color
    Public Property TransParentColor() As System.Drawing.Color
        Get
            Return _transparentColor
        End Get
        Set(ByVal value As System.Drawing.Color)
            _transparentColor = value
        End Set
    End Property

    Private _transparent As Boolean
    Public Property Transparent() As Boolean
        Get
            Return _transparent
        End Get
        Set(ByVal value As Boolean)
            _transparent = value
        End Set
    End Property

#End Region

#Region "メッセージテキスト"
    ''' <summary>
    ''' All lookups use the "FZ-PanDA" text data, which is opened first and closed after the last
    ''' label is set.
    ''' </summary>
    Protected Overrides Sub SetMessageText()
        MyBase.OpenTextData("FZ-PanDA")
        Me.Text = MyBase.GetText("SetTransparentColor")
        Me.chkTransparent.Text = Me.GetText("PerformTransparencyProcessing")
        Me.lblTransparentColor.Text = Me.GetText("TransparentColor")

        MyBase.CloseTextData()
    End Sub
#End Region

    ''' <summary>
    ''' Always returns True, so no input is rejected here. For example, channel values 255, 0 and
    ''' 128 are saved as an opaque color with A=255.
    ''' </summary>
    Protected Overrides Function SaveSettingData() As Boolean
        _transparent = Me.chkTransparent.Checked
        _transparentColor = System.Drawing.Color.FromArgb(CInt(Me.nbRed.Value), CInt(Me.nbGreen.Value), CInt(Me.nbBlue.Value))
        Return True
    End Function

    ''' <summary>
    ''' Each channel assignment also raises nbColor_ValueChanged and repaints the swatch; the last
    ''' line sets it once more from all three channels.
    ''' </summary>
    Protected Overrides Sub LoadSettingData()
        Me.chkTransparent.Checked = _transparent
        Me.nbRed.Value = _transparentColor.R
        Me.nbGreen.Value = _transparentColor.G
        Me.nbBlue.Value = _transparentColor.B
        Me.pnlColor.BackColor = System.Drawing.Color.FromArgb(CInt(Me.nbRed.Value), CInt(Me.nbGreen.Value), CInt(Me.nbBlue.Value))
    End Sub

    ''' <summary>
    ''' The dialog opens on the current channel color; if the dialog is cancelled, the values stay
    ''' unchanged.
    ''' </summary>
    Private Sub btnColorDlg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnColorDlg.Click
        Using cdlg As New ColorDialog

            cdlg.Color = System.Drawing.Color.FromArgb(CInt(Me.nbRed.Value), CInt(Me.nbGreen.Value), CInt(Me.nbBlue.Value))
            If cdlg.ShowDialog() = DialogResult.OK Then
                Me.nbRed.Value = cdlg.Color.R
                Me.nbGreen.Value = cdlg.Color.G
                Me.nbBlue.Value = cdlg.Color.B
                Me.pnlColor.BackColor = cdlg.Color
            End If
        End Using
    End Sub

    ''' <summary>
    ''' isDragging is true from picker MouseDown to MouseUp. myBitmap is a single 1x1 buffer reused
    ''' by every capture.
    ''' </summary>
    Private isDragging As Boolean
    Private myBitmap As New System.Drawing.Bitmap(1, 1)
    Private Sub btnColorPicker_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnColorPicker.MouseDown
        isDragging = True
    End Sub


    Private Sub TransparentSettingForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
    ''' <summary>
    ''' Control.MousePosition is in screen coordinates, so each move samples the pixel under the
    ''' cursor, even outside this form.
    ''' </summary>
    Private Sub btnColorPicker_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnColorPicker.MouseMove
        If isDragging Then
            Dim x As Integer = Control.MousePosition.X
            Dim y As Integer = Control.MousePosition.Y

            '画面をキャプチャ
            Using g As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(myBitmap)
                g.CopyFromScreen(New System.Drawing.Point(x, y), New System.Drawing.Point(0, 0), New System.Drawing.Size(1, 1))
                'Bitmapの色を取得
                Dim c As System.Drawing.Color = myBitmap.GetPixel(0, 0)
                nbRed.Value = c.R
                nbGreen.Value = c.G
                nbBlue.Value = c.B
                pnlColor.BackColor = c
            End Using
        End If
    End Sub
    Private Sub btnColorPicker_MouseUp(ByVal sender As System.Object, _
        ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnColorPicker.MouseUp
        isDragging = False
    End Sub

    ''' <summary>
    ''' A change to any of the three channels rebuilds the swatch as an opaque color.
    ''' </summary>
    Private Sub nbColor_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nbRed.ValueChanged, nbGreen.ValueChanged, nbBlue.ValueChanged
        pnlColor.BackColor = System.Drawing.Color.FromArgb(CInt(Me.nbRed.Value), CInt(Me.nbGreen.Value), CInt(Me.nbBlue.Value))
    End Sub
End Class
