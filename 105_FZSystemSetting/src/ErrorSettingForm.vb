' Edits two settings for each error number in the "ErrorProc" system-data category: an output
' on/off flag and a display type. Each ListView row keeps its values in a String array in its Tag,
' accessed through the default SubItemTag property: index 0 is the data key, 2 the output flag and
' 3 the display type. Selecting a row loads these values into the radio buttons and combo box,
' whose handlers write changes back to the Tag. SaveSetting then stores every row.
Imports FZ_FormBase

Public Class ErrorSettingForm
    
#Region "変数（カテゴリー名)"

    ''' <summary>
    ''' Section name passed to SetSystemData; each row becomes one entry in it.
    ''' </summary>
    Private Const Category As String = "ErrorProc"
#End Region

#Region "定数定義"

    Private Const ERROR_NOTOUTPUT As String = "0"
    Private Const ERROR_OUTPUT As String = "1"

    ''' <summary>
    ''' Display-type codes, which are also the keys of both lookup tables.
    ''' </summary>
    Private Const ERROR_HIDE As String = "0"
    Private Const ERROR_DISPLAY As String = "1"
    Private Const ERROR_DIALOG As String = "2"
    Private Const ERROR_DIALOG_WITH_ERRCLR As String = "3"
#End Region

    Private errorKindList() As Integer = {3, 4, 11, 20, 30, 31, 40, 41, 42, 43}

    Private errorOutputText() As String
    Private errorDisplayTypeText() As String
    Private tblDisplayType1 As New Dictionary(Of String, String)
    Private tblDisplayType2 As New Dictionary(Of String, String)

    Public Sub New()
        MyBase.New()

        ' この呼び出しは、Windows Form デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        mustRestart = False
        OpenTextData("LORLANIA-SystemSetting")
        _pageName = GetText("ErrorSettingTitle")
    End Sub

    Friend Sub SetupMenuLabel()
        Me.Text = GetText("ErrorSettingTitle")
        Me.btnUpdate.Text = GetText("MenuUpdate")

        Me.colErrNo.Text = GetText("ErrorSettingErrNo")
        Me.colErrKind.Text = GetText("ErrorSettingErrKind")
        Me.colErrOut.Text = GetText("ErrorSettingErrOutput")
        Me.colDisplayType.Text = GetText("ErrorSettingErrDisplayType")
        Me.GroupPanel1.TitleText = GetText("ErrorSettingGroup")
        Me.lblErrKind.Text = GetText("ErrorSettingErrKind") + " :"
        Me.lblErrOutput.Text = GetText("ErrorSettingErrOutput") + " :"
        Me.lblErrDisplayType.Text = GetText("ErrorSettingErrDisplayType") + " :"

        errorOutputText = New String() {GetText("ErrorSettingOutputOff"), GetText("ErrorSettingOutputOn")}
        Me.rdoOff.Text = errorOutputText(0)
        Me.rdoOn.Text = errorOutputText(1)
        ' Indexes 0 to 3 are read below, so the split must yield at least four names; a name's
        ' position is its display-type code.
        errorDisplayTypeText = GetText("ErrorSettingDisplayType").Split(";"c)

        tblDisplayType1.Add("0", errorDisplayTypeText(0))
        tblDisplayType1.Add("1", errorDisplayTypeText(1))
        tblDisplayType1.Add("2", errorDisplayTypeText(2))
        tblDisplayType1.Add("3", errorDisplayTypeText(3))
        ' This table has no code "1".
        tblDisplayType2.Add("0", errorDisplayTypeText(0))
        tblDisplayType2.Add("2", errorDisplayTypeText(2))
        tblDisplayType2.Add("3", errorDisplayTypeText(3))
        ' A bound Dictionary yields KeyValuePair items, so SelectedValue is the code string and
        ' the name is what is shown.
        Me.cmbErrDisplayType.ValueMember = "Key"
        Me.cmbErrDisplayType.DisplayMember = "Value"
    End Sub

    Friend Sub SaveErrorInfoData()
        For Each elem As ListViewItem In lstErrorSetting.Items
            ' Example: a Tag of {"20", x, "1", "2"} is saved under key "20" with the value "1,2".
            SetSystemData(Category, Me(elem, 0), String.Format("{0},{1}", Me(elem, 2), Me(elem, 3)))
        Next
    End Sub

    Private Sub ErrorSettingForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        CloseTextData()
    End Sub

    Private Sub ErrorSettingForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetupMenuLabel()
        SetErrorInfoData()
        lstErrorSetting.Focus()
        ' Selecting the first row raises SelectedIndexChanged, which fills the detail controls;
        ' this needs SetErrorInfoData to have added at least one row.
        lstErrorSetting.Items(0).Selected = True
    End Sub

    ''' <summary>
    ''' True while the selection handler reloads the combo box, so that the combo's own change
    ''' handler leaves the row's Tag alone.
    ''' </summary>
    Private valueSetting As Boolean = False

    Private Sub lstErrorSetting_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstErrorSetting.SelectedIndexChanged
        Try
            valueSetting = True
            ' When the selection is cleared, this throws, and the empty Catch leaves the controls
            ' unchanged.
            Dim idx As Integer = lstErrorSetting.SelectedIndices(0)
            LabelEx3.Text = String.Format("{0, -4} {1}", lstErrorSetting.Items(idx).SubItems(0).Text, lstErrorSetting.Items(idx).SubItems(1).Text)


            If Me(lstErrorSetting.Items(idx), 2) = ERROR_NOTOUTPUT Then
                Me.rdoOff.Checked = True
            Else
                Me.rdoOn.Checked = True
            End If
            ' Error numbers 20, 31 and 4 offer all four display types; every other number offers
            ' the table without code "1".
            Select Case lstErrorSetting.Items(idx).SubItems(0).Text
                Case "20", "31", "4"
                    ' Replacing the DataSource can raise the combo's SelectedIndexChanged with its
                    ' first item, which valueSetting keeps from reaching the Tag.
                    cmbErrDisplayType.DataSource = New BindingSource(tblDisplayType1, Nothing)
                Case Else
                    cmbErrDisplayType.DataSource = New BindingSource(tblDisplayType2, Nothing)
            End Select
            Me.cmbErrDisplayType.SelectedValue = Me(lstErrorSetting.Items(idx), 3)
            valueSetting = False

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' When GetSystemData returns True, the default is added to the store and returned in place of
    ''' the value it filled in.
    ''' </summary>
    Private Function GetSystemDataString(ByVal Ident0 As String, ByVal Ident1 As String, ByVal def As String) As String
        Dim val As String = ""
        If (GetSystemData(Ident0, Ident1, val)) Then
            AddSystemData(Ident0, Ident1, def)
            Return def
        End If
        Return val
    End Function


    Public Overrides Sub SaveSetting()
        SaveErrorInfoData()
        MyBase.SaveSetting()
    End Sub

    ''' <summary>
    ''' The Tag must already hold a String array long enough for the index; otherwise the cast or
    ''' the indexing throws.
    ''' </summary>
    Default Friend Property SubItemTag(ByVal listItem As ListViewItem, ByVal subItemIndex As Integer) As String
        Get
            Dim arr As String() = DirectCast(listItem.Tag, String())
            Return arr(subItemIndex)
        End Get
        Set(ByVal value As String)
            Dim arr As String() = DirectCast(listItem.Tag, String())
            arr(subItemIndex) = value
            listItem.Tag = arr
        End Set
    End Property

    ''' <summary>
    ''' Both buttons share this handler, and the flag comes from rdoOff alone, so one click runs it
    ''' twice with the same result; setting a button from the selection handler also runs it.
    ''' </summary>
    Private Sub rdoOutput_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoOn.CheckedChanged, rdoOff.CheckedChanged
        If lstErrorSetting.SelectedIndices.Count = 0 Then Return

        Dim idx As Integer = lstErrorSetting.SelectedIndices(0)
        If Me.rdoOff.Checked Then
            Me(lstErrorSetting.Items(idx), 2) = ERROR_NOTOUTPUT
        Else
            Me(lstErrorSetting.Items(idx), 2) = ERROR_OUTPUT
        End If
    End Sub

    Private Sub cmbErrDisplayType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbErrDisplayType.SelectedIndexChanged
        If valueSetting Then Return
        If lstErrorSetting.SelectedIndices.Count = 0 Then Return

        Dim idx As Integer = lstErrorSetting.SelectedIndices(0)

        ' The value is the bound pair's key, a display-type code string.
        Me(lstErrorSetting.Items(idx), 3) = Me.cmbErrDisplayType.SelectedValue
    End Sub
End Class
