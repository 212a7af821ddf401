''' <summary>
''' A modal dialog for editing image window settings: unit number, sub number, magnification and
''' image mode. The caller sets the public fields before showing it. Load copies them into the
''' controls, converting their encodings, and OK writes the edited values back and returns
''' DialogResult.OK. Cancel leaves the fields untouched. The magnification radio buttons and numeric
''' box are kept in step by two handlers that share the flg guard, and the text resource opened in
''' the constructor is closed when the form closes.
''' </summary>
Public Class ImageWindowSetting

    ''' <summary>
    ''' A fraction where 1.0 is 100 percent; -1 means automatic. For example, 0.5 is shown as 50 in
    ''' numMagnification.
    ''' </summary>
    Public Magnification As Double = -1
    Public unitNo As Integer = 0
    ''' <summary>
    ''' -1 means all positions, shown by checking chkPos.
    ''' </summary>
    Public subNo As Integer = 0
    ''' <summary>
    ''' Codes map to cmbImageMode indexes as 3 to 0, 0 to 1 and 1 to 2. Any other code leaves the
    ''' combo without a selection on load.
    ''' </summary>
    Public updateImage As Integer = 0

    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        ' MyBase.OnLoad raises Load, so RefreshList in ImageWindowSetting_Load has already filled
        ' cmbUnitNo before ItemNo is set below. Any failure is ignored.
        MyBase.OnLoad(e)
        Try
            cmbUnitNo.ItemNo = unitNo
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ImageWindowSetting_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            lblUnit.Text = Me.GetText("UnitNo")
            lblSubNo.Text = Me.GetText("SubNo")
            lblMagnification.Text = Me.GetText("Magnification")
            lblImageMode.Text = Me.GetText("ImageMode")

            chkPos.Text = Me.GetText("PositionAll")

            btnOK.Text = Me.GetText("MenuOK")
            btnCancel.Text = Me.GetText("MenuCancel")

            rdMagAuto.Text = Me.GetText("MagnificationAuto")

            cmbImageMode.Items.Clear()
            cmbImageMode.Items.Add(Me.GetText("ImageModeThrough"))
            cmbImageMode.Items.Add(Me.GetText("ImageModeFreeze"))
            cmbImageMode.Items.Add(Me.GetText("ImageModeLastNG"))

            cmbUnitNo.NothingString = Me.GetText("FollowFlow")
            cmbUnitNo.RefreshList()

            If subNo < 0 Then
                chkPos.Checked = True
            Else
                ' numSubNo keeps its designer value when subNo is negative.
                numSubNo.Value = subNo
            End If
            If Magnification < 0 Then
                numMagnification.Value = -1
            ElseIf Magnification < 0.01 Then
                numMagnification.Value = 1
            Else
                numMagnification.Value = Magnification * 100
            End If
            ' A radio button is checked only for the preset values -1, 25, 50, 100 and 200. A
            ' value such as 75 leaves them all unchecked.
            rdMagAuto.Checked = False
            rdMag25.Checked = False
            rdMag50.Checked = False
            rdMag100.Checked = False
            rdMag200.Checked = False
            Select Case numMagnification.Value
                Case -1
                    rdMagAuto.Checked = True
                Case 25
                    rdMag25.Checked = True
                Case 50
                    rdMag50.Checked = True
                Case 100
                    rdMag100.Checked = True
                Case 200
                    rdMag200.Checked = True
            End Select
            Select Case updateImage
                Case 0
                    cmbImageMode.SelectedIndex = 1
                Case 1
                    cmbImageMode.SelectedIndex = 2
                Case 3
                    cmbImageMode.SelectedIndex = 0
            End Select
        Catch ex As OutOfMemoryException
            Try
                Call FZ_CustomControl.SharedClass.ExceptionOutOfMemory(ex, True)
                Me.Close()
            Catch

            End Try
        End Try
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        unitNo = cmbUnitNo.ItemNo
        If chkPos.Checked Then
            subNo = -1
        Else
            subNo = CInt(numSubNo.Value)
        End If
        ' This reverses the load scaling, so 50 becomes 0.5, and any negative value becomes -1.
        If numMagnification.Value < 0 Then
            Magnification = -1
        Else
            Magnification = numMagnification.Value / 100
        End If
        ' With no selection (index -1), updateImage keeps its previous value.
        Select Case cmbImageMode.SelectedIndex
            Case 0
                updateImage = 3
            Case 1
                updateImage = 0
            Case 2
                updateImage = 1
        End Select
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub chkPos_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPos.CheckedChanged
        numSubNo.Enabled = Not chkPos.Checked
    End Sub

    ''' <summary>
    ''' Each magnification handler sets this flag while it changes the other control, so the event
    ''' that change raises returns at once instead of looping.
    ''' </summary>
    Private flg As Boolean = False

    ''' <summary>
    ''' This runs for buttons being unchecked as well as checked. If none is checked, the value is
    ''' left as it is.
    ''' </summary>
    Private Sub rdMagnification_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdMagAuto.CheckedChanged, rdMag200.CheckedChanged, rdMag100.CheckedChanged, rdMag50.CheckedChanged, rdMag25.CheckedChanged
        If flg Then Exit Sub
        flg = True
        If rdMagAuto.Checked Then
            numMagnification.Value = -1
        ElseIf rdMag25.Checked Then
            numMagnification.Value = 25
        ElseIf rdMag50.Checked Then
            numMagnification.Value = 50
        ElseIf rdMag100.Checked Then
            numMagnification.Value = 100
        ElseIf rdMag200.Checked Then
            numMagnification.Value = 200
        End If
        flg = False
    End Sub

    Private Sub numMagnification_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numMagnification.ValueChanged
        If flg Then Exit Sub
        flg = True
        rdMagAuto.Checked = False
        rdMag25.Checked = False
        rdMag50.Checked = False
        rdMag100.Checked = False
        rdMag200.Checked = False
        Select Case numMagnification.Value
            Case -1
                rdMagAuto.Checked = True
            Case 25
                rdMag25.Checked = True
            Case 50
                rdMag50.Checked = True
            Case 100
                rdMag100.Checked = True
            Case 200
                rdMag200.Checked = True
            ' Zero is not allowed, so it is raised to 1. Because flg is still set, the nested
            ' ValueChanged exits and every radio stays unchecked.
            Case 0
                numMagnification.Value = 1
        End Select
        flg = False
    End Sub

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Call Me.OpenTextData("FZ-PanDA")
    End Sub

    Private Sub ImageWindowSetting_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Call Me.CloseTextData()
    End Sub
End Class
