' Collects a comment string through a resizable dialog and returns it through TextString. The
' constructor fills the title and labels, enlarges the client area to fit the description, and
' seeds the text box with the default text. OK raises TextValidating so subscribers can cancel;
' otherwise it stores the entry, cut to 1000 characters. Fixed phrases loaded into the popup are
' inserted at the caret when picked. ValueChangeEventArgs carries the old and new text with a
' cancel flag.
Imports VariableManager.Control

Public Class CommentSetDialog
    Private m_text As String = ""
    Private WithEvents popup As New IntellisenseForm
    Public Sub New(title As String, label As String, description As String, defaultText As String)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Me.Text = title
        lblText.Text = label
        lblDescription.Text = description

        ' Needed height is the description's top, plus its preferred height, plus the OK button
        ' height and vertical margin; e.g. 40 + 60 + 23 + 6 gives 129.
        Dim formHeightNeeded As Integer = lblDescription.Top + lblDescription.PreferredHeight + btnOk.Height + btnOk.Margin.Vertical
        ' Each dimension takes the larger of the needed and designer sizes, so the dialog only
        ' grows.
        ClientSize = New Size(Math.Max(lblDescription.PreferredWidth + lblDescription.Margin.Horizontal, ClientSize.Width), Math.Max(formHeightNeeded, ClientSize.Height))

        ' m_text stays the default until OK passes validation, so TextString after Cancel returns
        ' the default.
        m_text = defaultText
        txtValue.Text = m_text
        txtValue.Size = New Size(skbValue.Width - 20, skbValue.Height)

        SetMessageText()

    End Sub
    Private Sub SetMessageText()

        btnInsertFixedSentence.Text = Common.GetText("FixedPhrase")
        btnOk.Text = Common.GetText("OK")
        btnCancel.Text = Common.GetText("Cancel")


    End Sub
    Public ReadOnly Property TextString As String
        Get
            Return m_text
        End Get
    End Property

    Private Sub btnOk_Click(sender As System.Object, e As System.EventArgs) Handles btnOk.Click
        ' Old value is the last committed text and new value is what was typed; a handler setting
        ' Cancel keeps the dialog open unchanged.
        Dim Args As New TDM_Editor.ValueChangeEventArgs(m_text, txtValue.Text)
        RaiseEvent TextValidating(Me, Args)

        If Args.Cancel Then
            Exit Sub
        End If

        ' A 1200-character entry stores its first 1000 characters; shorter entries are stored as
        ' typed.
        If txtValue.Text.Length > 1000 Then
            m_text = txtValue.Text.Substring(0, 1000)
        Else
            m_text = txtValue.Text
        End If
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()


    End Sub

    Private Sub btnCancel_Click(sender As System.Object, e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()


    End Sub
    Public Property MaxLength() As Integer
        Get
            Return skbValue.MaxLength
        End Get
        Set(ByVal value As Integer)
            skbValue.MaxLength = value
        End Set
    End Property
    Public Sub SetAutoComplate(ByVal list() As String)
        Dim asc As New Windows.Forms.AutoCompleteStringCollection()
        asc.AddRange(list)


        ' Each TextBox directly inside skbValue gets the same suggestion collection.
        For Each ctrl As Control In skbValue.Controls
            If TypeOf ctrl Is Windows.Forms.TextBox Then
                With CType(ctrl, Windows.Forms.TextBox)
                    .AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
                    .AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
                    .AutoCompleteCustomSource = asc
                End With
            End If

        Next
    End Sub

    Public Sub SetFixedPhrase(ByVal fixedPhrase() As String)

        ' An empty array returns early, keeping earlier popup words and avoiding fixedPhrase(0)
        ' below.
        If fixedPhrase.Length = 0 Then
            Exit Sub
        End If

        popup.ClearWord()
        For Each phrase As String In fixedPhrase
            popup.AddWord(New CandidateWord(phrase, ""))
        Next
        ' Height is the first phrase's rendered height in the popup font times the phrase count
        ' plus 10; e.g. 15 px and 4 phrases give 70.
        popup.ClientSize = New System.Drawing.Size(skbValue.Width - 22, System.Windows.Forms.TextRenderer.MeasureText(fixedPhrase(0), popup.Font).Height * fixedPhrase.Length + 10)
    End Sub

    Private Sub popup_CandidateDecided(sender As Object, e As VariableManager.Control.CandidateEventArgs) Handles popup.CandidateDecided

        Dim index As Integer = txtValue.SelectionStart


        ' Replacing Text resets the caret, so it is put back at index, in front of the inserted
        ' phrase.
        txtValue.Text = txtValue.Text.Insert(index, e.ReturnValue)
        txtValue.SelectionStart = index

    End Sub

    Private Sub btnInsertFixedSentence_Click(sender As System.Object, e As System.EventArgs) Handles btnInsertFixedSentence.Click
        ' The popup opens 3 px left of and 32 px above skbValue's screen point and receives
        ' skbValue's current text.
        popup.ShowForm(Me, New Point(skbValue.PointToScreen(skbValue.Location).X - 3, skbValue.PointToScreen(skbValue.Location).Y - 32), skbValue.Text)
    End Sub

    Public Event TextValidating(sender As Object, e As TDM_Editor.ValueChangeEventArgs)

    Private Sub CommentSetDialog_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        ' Selecting all on Shown lets typing replace the default text at once.
        txtValue.Focus()
        txtValue.SelectAll()


    End Sub
End Class
''' <summary>
''' Holds the old and new strings; Cancel comes from CancelEventArgs.
''' </summary>
Public Class ValueChangeEventArgs
    Inherits System.ComponentModel.CancelEventArgs

    '変更された新しい値
    Private m_newValue As String = ""
    'コントロールに指定されていた値
    Private m_oldValue As String = ""

    ''' <summary>
    ''' TextBoxの値が変更されたイベントのコンストラクタ
    ''' </summary>
    ''' <param name="oldValue">変更される前の値</param>
    ''' <param name="value">変更された後の値</param>
    Public Sub New(oldValue As String, value As String)
        Me.m_newValue = value
        Me.m_oldValue = oldValue
    End Sub
    ''' <summary>
    ''' コントロールに指定されていた元の文字列
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property OldValue() As String
        Get
            Return Me.m_oldValue
        End Get
    End Property
    ''' <summary>
    '''  変更された新しい文字列
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property NewValue() As String
        Get
            Return Me.m_newValue
        End Get
    End Property
End Class
