''' <summary>
''' A message with the buttons its BUTTON_TYPE names. Each button closes the form with its
''' DialogResult: all-yes gives Ignore (FileSaveForm.CONFIRM_RETURN.ALLYES), close and execute OK.
''' </summary>
Public Class ConfirmForm

    ''' <summary>
    ''' The last three members are aliases: btFix and BT_OK equal OK and btYESNO equals YES_NO, so
    ''' Select Case treats them as those types.
    ''' </summary>
    Public Enum BUTTON_TYPE
        OK
        OK_CANCEL
        YES_NO
        YES_NO_ALL
        ALL_YES_NO_CANCEL
        CLOSE
        EXECUTE_CANCEL
        btFix = OK
        btYESNO = YES_NO
        BT_OK = OK
    End Enum

    Private ReadOnly buttonType As BUTTON_TYPE
    ''' <summary>
    ''' When set, AddButton skips the text lookup and uses the English captions.
    ''' </summary>
    Private ReadOnly engMode As Boolean

    Public Sub New(ByVal title As String, ByVal type As BUTTON_TYPE, ByVal eng_mode As Boolean)
        InitializeComponent()
        Me.Text = title
        buttonType = type
        engMode = eng_mode
    End Sub

    Public Property Message() As String
        Get
            Return lblMessage.Text
        End Get
        Set(ByVal value As String)
            lblMessage.Text = value
        End Set
    End Property

    Private Sub ConfirmForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Opened before AddButton's GetText calls; closed again in FormClosed.
        OpenTextData("FZ-PanDA")
        ' A value outside the enum matches no case and adds no buttons.
        Select Case buttonType
            Case BUTTON_TYPE.OK
                AddButton("MenuOK", "OK", DialogResult.OK)
            Case BUTTON_TYPE.OK_CANCEL
                AddButton("MenuOK", "OK", DialogResult.OK)
                AddButton("MenuCancel", "Cancel", DialogResult.Cancel)
            Case BUTTON_TYPE.YES_NO
                AddButton("MenuYes", "Yes", DialogResult.Yes)
                AddButton("MenuNo", "No", DialogResult.No)
            Case BUTTON_TYPE.YES_NO_ALL
                AddButton("MenuYes", "Yes", DialogResult.Yes)
                AddButton("MenuNo", "No", DialogResult.No)
                AddButton("MenuAllYes", "Yes to all", DialogResult.Ignore)
            Case BUTTON_TYPE.ALL_YES_NO_CANCEL
                ' Buttons go into pnlButtons in the order added, so this type puts Yes to all
                ' first.
                AddButton("MenuAllYes", "Yes to all", DialogResult.Ignore)
                AddButton("MenuYes", "Yes", DialogResult.Yes)
                AddButton("MenuNo", "No", DialogResult.No)
                AddButton("MenuCancel", "Cancel", DialogResult.Cancel)
            Case BUTTON_TYPE.CLOSE
                ' CLOSE returns OK, the same as the OK type, so a caller cannot tell the two apart
                ' by result.
                AddButton("MenuClose", "Close", DialogResult.OK)
            Case BUTTON_TYPE.EXECUTE_CANCEL
                AddButton("MenuExecute", "Execute", DialogResult.OK)
                AddButton("MenuCancel", "Cancel", DialogResult.Cancel)
        End Select
    End Sub

    Private Sub AddButton(ByVal textKey As String, ByVal engText As String, ByVal result As DialogResult)
        Dim btn As New Button
        ' English mode, or an empty lookup result, falls back to engText; e.g. engMode True gives
        ' Yes for MenuYes.
        Dim text As String = If(engMode, "", GetText(textKey))
        btn.Text = If(text = "", engText, text)
        btn.DialogResult = result
        btn.Size = New Size(96, 36)
        pnlButtons.Controls.Add(btn)
        ' Only the first button added becomes AcceptButton while none is set, so Enter picks OK,
        ' Yes, Close, Execute or, for ALL_YES_NO_CANCEL, Yes to all.
        If Me.AcceptButton Is Nothing Then Me.AcceptButton = btn
    End Sub

    Private Sub ConfirmForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        CloseTextData()
    End Sub

End Class
