''' <summary>
''' One row of the judgement dialog: bit BitPos of the shared JudgeDataManager, with its expression,
''' lower and upper limit and comment laid out under the columns of the dialog's header.
''' </summary>
Public Class BitDataItem
    Inherits UserControl

    Private lblBit As New Label()
    Private WithEvents txtExpression As New TextBox()
    Private WithEvents txtLower As New TextBox()
    Private WithEvents txtUpper As New TextBox()
    Private WithEvents txtComment As New TextBox()
    ''' <summary>
    ''' This is the index used for every read and write on the manager; it stays 0 until BitPos is
    ''' set.
    ''' </summary>
    Private m_intBitPos As Integer
    Private m_clsJudgeDataManager As JudgeDataManager

    ''' <summary>
    ''' The boxes sit edge to edge, each left being the previous left plus width: 33, 389, 534, 679,
    ''' ending at 679 + 321 = 1000, the row width.
    ''' </summary>
    Public Sub New()
        Me.Size = New Size(1000, 26)
        lblBit.SetBounds(0, 3, 33, 20)
        txtExpression.SetBounds(33, 2, 356, 22)
        txtLower.SetBounds(389, 2, 145, 22)
        txtUpper.SetBounds(534, 2, 145, 22)
        txtComment.SetBounds(679, 2, 321, 22)
        txtExpression.Name = "txtExpression"
        txtLower.Name = "txtLower"
        txtUpper.Name = "txtUpper"
        txtComment.Name = "txtComment"
        Me.Controls.AddRange(New Control() {lblBit, txtExpression, txtLower, txtUpper, txtComment})
    End Sub

    Public Property BitPos() As Integer
        Get
            Return m_intBitPos
        End Get
        Set(ByVal value As Integer)
            ' This does not reload the text boxes, so set BitPos before JudgeDataManager.
            m_intBitPos = value
            lblBit.Text = value.ToString()
            Me.Name = "BitDataItem" & value.ToString()
        End Set
    End Property

    ''' <summary>The bits edited; setting it shows this row's bit.</summary>
    Public Property JudgeDataManager() As JudgeDataManager
        Get
            Return m_clsJudgeDataManager
        End Get
        Set(ByVal value As JudgeDataManager)
            ' Clearing the field first makes the TextChanged events raised by the four assignments
            ' below return early, so loading writes nothing back. value must not be Nothing.
            m_clsJudgeDataManager = Nothing
            txtExpression.Text = value.Expression(m_intBitPos)
            txtLower.Text = value.LowerLimit(m_intBitPos)
            txtUpper.Text = value.UpperLimit(m_intBitPos)
            txtComment.Text = value.Comment(m_intBitPos)
            m_clsJudgeDataManager = value
        End Set
    End Property

    ''' <summary>
    ''' A change in any one box writes all four boxes back for this bit, so the manager holds the
    ''' whole row as shown.
    ''' </summary>
    Private Sub Field_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtExpression.TextChanged, txtLower.TextChanged, txtUpper.TextChanged, txtComment.TextChanged
        If m_clsJudgeDataManager Is Nothing Then Return
        m_clsJudgeDataManager.Expression(m_intBitPos) = txtExpression.Text
        m_clsJudgeDataManager.LowerLimit(m_intBitPos) = txtLower.Text
        m_clsJudgeDataManager.UpperLimit(m_intBitPos) = txtUpper.Text
        m_clsJudgeDataManager.Comment(m_intBitPos) = txtComment.Text
    End Sub

End Class
