' Asks the user whether to perform a version-up, showing a message supplied by the caller, and
' returns the answer through public fields and the dialog result. The caller sets message and
' isFoundLink before the form loads. Load sets the captions, sizes the label and window to fit the
' message, and shows or hides the file-select button. After the dialog closes with OK, the caller
' reads selectVersionUp, whose meaning depends on isFoundLink.
Imports FZ_CustomControl
Imports AppFrame

#Region "名前空間定義"
Public Class VersionUpConfirmForm
    Inherits FZ_PanDAForm.FZ_PanDAForm

#Region "パブリック変数宣言"
    ''' <summary>
    ''' Set to True by OK only when isFoundLink is False, and by the file-select button in every
    ''' case.
    ''' </summary>
    Public selectVersionUp As Boolean = False
    Public message As String
    Public isLocalVersionUp As Boolean = False
    ''' <summary>
    ''' Must be set before the form is shown, because Load uses it to choose the button layout and
    ''' btnOK_Click uses it to decide selectVersionUp.
    ''' </summary>
    Public isFoundLink As Boolean
#End Region

    Private Sub VersionUpConfirmForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            '**************************************************************************************
            '
            '   機能： FormLoad処理
            '
            '   戻値： なし
            '
            '   備考： 
            '
            '**************************************************************************************

            Me.FormBorderStyle = FormBorderStyle.FixedSingle

            'ラベ－ル文字列出力
            SetupMenuLabel()

            ' SetupMenuLabel has already placed the message in the label, so the measurement uses
            ' the final text.
            Dim gr As System.Drawing.Graphics = Me.lblExplain.CreateGraphics
            Dim sz As SizeF = gr.MeasureString(Me.lblExplain.Text, Me.lblExplain.Font)
            gr.Dispose()
            ' For example, a measured size of 180x30 becomes 220x39, which gives a form 164 pixels
            ' high and at least 260 pixels wide.
            sz.Height *= 1.3
            If sz.Width < 220 Then
                sz.Width = 220
            End If

            Me.lblExplain.Size = New Size(CInt(sz.Width), CInt(sz.Height))
            Me.Size = New Size(Math.Max(CInt(sz.Width) + 40, Me.Width), CInt(sz.Height) + 125)

            If isFoundLink = True Then
                Me.btnFileSelect.Visible = True
            Else
                ' With the file-select button hidden, OK and Cancel move 132 pixels right to take
                ' its place.
                Me.btnOK.Left += 132
                Me.btnCancel.Left += 132
                Me.btnFileSelect.Visible = False
            End If

        Catch ex As OutOfMemoryException
            ' Reporting the error and closing the form are both best-effort, and any further
            ' exception is swallowed.
            Try
                SharedClass.ExceptionOutOfMemory(ex, True)
                Me.Close()
            Catch ex2 As Exception
            End Try
            Exit Sub
        End Try

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        '**************************************************************************************
        '
        '   機能： OKボタンクリック処理
        '
        '   戻値： なし
        '
        '   備考： 
        '
        '**************************************************************************************

        If isFoundLink = False Then
            ' When a link was found, OK still returns OK but means no version-up.
            selectVersionUp = True
        Else
            selectVersionUp = False
        End If

        Me.DialogResult = System.Windows.Forms.DialogResult.OK

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        '************************************************************************
        '
        '   機能： キャンセルボタンクリック処理
        '
        '   戻値： なし
        '
        '   備考： 
        '
        '************************************************************************

        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

    Private Sub btnFileSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFileSelect.Click

        '**************************************************************************************
        '
        '   機能： ファイル選択ボタンクリック処理
        '
        '   戻値： なし
        '
        '   備考： 
        '
        '**************************************************************************************

        selectVersionUp = True
        Me.DialogResult = System.Windows.Forms.DialogResult.OK

    End Sub

    Friend Sub SetupMenuLabel()

        '************************************************************************
        '
        '   機能： ラベル文字列を出力する
        '
        '   戻値： なし
        '
        '   備考： 
        '
        '************************************************************************

        OpenTextData("FZ-PanDA")

        ' The captions come from the FZ-PanDA text data, which stays open only for these lookups.
        ' The label shows the caller's message.
        Me.Text = GetText("InformationVersionUp")
        Me.lblExplain.Text = message
        Me.btnOK.Text = GetText("MenuOK")
        Me.btnCancel.Text = GetText("MenuCancel")
        Me.btnFileSelect.Text = GetText("UpgradeTargetFile")

        CloseTextData()

    End Sub

End Class
#End Region
