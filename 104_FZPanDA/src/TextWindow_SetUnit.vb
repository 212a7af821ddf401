''' <summary>
''' Lets the user choose a display unit in a modal dialog and hands the choice back through UnitNo,
''' which the caller can set beforehand as the initial selection. Because MyBase.OnLoad raises the
''' Load event, the Load handler first labels the controls and fills the unit list, and only then is
''' the stored UnitNo selected. Text resources are opened in the constructor and released when the
''' form closes.
''' </summary>
Public Class TextWindow_SetUnit
    Public UnitNo As Integer

#Region "OK/Cancelクリック"
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' UnitNo is written back only here, so Cancel leaves the caller's value unchanged.
        UnitNo = UnitComboBox1.ItemNo
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
#End Region


    Private Sub TextWindow_SetUnit_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            Label1.Text = GetText("DisplayUnit")
            btnOK.Text = GetText("MenuOK")
            btnCancel.Text = GetText("MenuCancel")
            UnitComboBox1.NothingString = GetText("FollowFlow")
            UnitComboBox1.RefreshList()
        Catch ex As OutOfMemoryException
            Try
                ' If memory runs out while labelling or filling the list, the shared handler
                ' reports it and the dialog closes; any error during that reporting is ignored.
                FZ_CustomControl.SharedClass.ExceptionOutOfMemory(ex, True)
                Me.Close()
            Catch ex2 As Exception
            End Try
        End Try
    End Sub

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        MyBase.OnLoad(e)

        ' This runs after the Load handler has called RefreshList, so the selected unit is looked
        ' up in the filled list.
        UnitComboBox1.ItemNo = Me.UnitNo

    End Sub


    Public Sub New()

        UnitNo = 0

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        Me.OpenTextData("FZ-PanDA")

    End Sub

    Private Sub TextWindow_SetUnit_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.CloseTextData()
    End Sub
End Class
