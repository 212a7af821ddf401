' Dialog that lets the user pick one of the enabled layouts from a combo box. The caller sets
' LayoutNo before showing it, and Load selects that entry. OK writes the chosen layout number back
' to LayoutNo, and Cancel leaves it unchanged. Text resources are opened in the constructor, used
' to build the captions, and closed when the form closes.
Imports FZ_FormBase.FZ_FormBase
Imports FZ_CustomControl.SharedClass
Imports FZ_PanDAForm.FZ_PanDAForm
Public Class SelectLayout
    Public LayoutNo As Integer

    Private Sub SelectLayout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle

            SetMessageText()

            ' Runs after SetMessageText so the combo already has its data source to match the
            ' value against.
            ComboBox1.SelectedValue = LayoutNo

        Catch ee As OutOfMemoryException
            Try
                ExceptionOutOfMemory(ee, True)
                Me.Close()
            Catch ex As Exception
            End Try
        End Try
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' SelectedValue comes from the Value column, so it is the layout number, not the list
        ' position.
        LayoutNo = ComboBox1.SelectedValue

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    'メッセージテキストをセット
    Protected Sub SetMessageText()
        Dim LayoutCaption As String

        Dim DataTable As System.Data.DataTable
        Dim LabelText As String
        ' This local shadows the LayoutNo field, so the loop below leaves the caller's value
        ' untouched.
        Dim LayoutNo As Integer

        If Me.Text = "default" Then
            Me.Text = GetText("MenuLayoutChange")
        End If

        btnOK.Text = GetText("MenuOK")
        btnCancel.Text = GetText("MenuCancel")
        lblLayout.Text = GetText("LayoutNo")

        LayoutCaption = GetText("Layout")

        ' DataTable作成
        DataTable = New System.Data.DataTable
        DataTable.Columns.Add("Value")
        DataTable.Columns.Add("DisplayName")

        ComboBox1.Items.Clear()

        LabelText = ""
        For LayoutNo = 0 To LAYOUT_NO_MAX
            ' Disabled layouts are skipped, which is why list positions can differ from layout
            ' numbers. An untitled layout 5 is listed as "5." followed by the Layout caption with
            ' 5 appended.
            If LayoutProperty(LayoutNo).State = LayoutState.Enabled Then
                LabelText = LayoutProperty(LayoutNo).Title

                If LabelText = "" Then
                    LabelText = LayoutCaption & LayoutNo.ToString
                End If

                DataTable.Rows.Add(LayoutNo, String.Format("{0}.{1}", LayoutNo, FZ_FormBase.FZ_FormBase.GetLanguageString(LabelText)))
            End If
        Next
        ComboBox1.DataSource = DataTable
        ComboBox1.DisplayMember = "DisplayName"
        ComboBox1.ValueMember = "Value"
    End Sub

    Private Sub SelectLayout_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Me.CloseTextData()
    End Sub

    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        Me.OpenTextData("FZ-PanDA")
        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub
End Class
