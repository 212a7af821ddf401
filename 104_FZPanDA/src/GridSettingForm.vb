' Dialog for grid layout options. On Load it captions its controls from the FZ-PanDA text resource
' and copies the owner's SnapToGrid and GridSize into the checkbox and the numeric field. The
' checkbox keeps the size field enabled only while snapping is on. The buttons only set
' DialogResult, which closes the form when it is shown modally. The text resource opened on Load
' is released on FormClosed.
Imports FZ_CustomControl.SharedClass
Imports FZ_FormBase
Imports System.Windows.Forms
Public Class GridSettingForm
    Inherits FZ_PanDAForm.FZ_PanDAForm
    Public _owner As MainWindow
    '新しい値
    Public paramSnapToGrid As Boolean
    Public paramGridSize As Integer

    ''' <summary>
    ''' Set to True when Load runs out of memory, so the caller can tell the form is not fully set
    ''' up.
    ''' </summary>
    Public loadError As Boolean = False
    Private Sub LayoutSettingForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        CloseTextData()
    End Sub

    Private Sub LayoutSettingForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle

            OpenTextData("FZ-PanDA")

            btnOK.Text = GetText("MenuOK")
            btnCancel.Text = GetText("MenuCancel")
            GroupPanel2.TitleText = GetText("LayoutPosition")
            chkSnapToGrid.Text = GetText("LayoutSnapToGrid")
            lblGridSize.Text = GetText("LayoutGridSize")

            ' _owner must be assigned before the form loads.
            chkSnapToGrid.Checked = _owner.SnapToGrid
            If _owner.SnapToGrid Then
                numGridSize.Enabled = True
            Else
                numGridSize.Enabled = False
            End If
            ' GridSize must lie within numGridSize's Minimum and Maximum, or this assignment
            ' throws.
            numGridSize.Value = _owner.GridSize
        Catch ex As System.OutOfMemoryException
            loadError = True
            ExceptionOutOfMemory(ex, True)
        End Try
    End Sub
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub


    Private Sub chkSnapToGrid_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSnapToGrid.CheckedChanged
        If chkSnapToGrid.Checked Then
            numGridSize.Enabled = True
        Else
            numGridSize.Enabled = False
        End If
    End Sub

End Class
