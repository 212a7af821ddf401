' Dialog for creating a new layout: the user picks a free layout slot, a name and a template to
' build from. On load it checks every layout slot from 0 to LAYOUT_NO_MAX. Slots whose state is
' Enabled become template choices, listed after three built-in type entries, and every other slot
' becomes a free target number. A check box switches the template list between coexistence-type
' templates and all other types. On OK the three choices are stored in the public properties and
' the dialog closes with DialogResult.OK.
Imports FZ_CustomControl
Imports FZ_SharedClass

Public Class LayoutCreateForm
    '----------------------------------------------------------------------------
    '   プロパティ
    '----------------------------------------------------------------------------
    Private _createLayoutNo As Integer = 0   ' 合成先レイアウト番号
    Public Property CreateLayoutNo() As Integer
        Get
            Return _createLayoutNo
        End Get
        Set(ByVal value As Integer)
            _createLayoutNo = value
        End Set
    End Property
    Private _createLayoutName As String      ' 合成先レイアウト名称
    Public Property CreateLayoutName() As String
        Get
            Return _createLayoutName
        End Get
        Set(ByVal value As String)
            _createLayoutName = value
        End Set
    End Property
    ''' <summary>
    ''' Holds either an existing layout number (0 or more) or one of the built-in entries' negative
    ''' IDs -1, -2 or -3.
    ''' </summary>
    Private _templateLayoutNo As Integer = 0 ' テンプレートレイアウト番号
    Public Property TemplateLayoutNo() As Integer
        Get
            Return _templateLayoutNo
        End Get
        Set(ByVal value As Integer)
            _templateLayoutNo = value
        End Set
    End Property
    '----------------------------------------------------------------------------
    '   ロードイベント
    '----------------------------------------------------------------------------
    Private Sub LayoutCreateForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.MinimumSize = Me.Size    ' 最小サイズをフォームの作成サイズにする
            cmbLayoutNo.DropDownStyle = ComboBoxStyle.DropDownList
            cmbSelectTemplate.DropDownStyle = ComboBoxStyle.DropDownList
            ' Called before any GetText lookup below.
            Call OpenTextData("FZ-PanDA")
            Dim dt As DataTable = New DataTable
            dt.Columns.Add("ID", GetType(Int32))
            dt.Columns.Add("Name", GetType(String))
            dt.Columns.Add("Type", GetType(Int32))
            ' Built-in templates get negative IDs so they never collide with real layout numbers,
            ' which start at 0. Their Type column holds the layout type that the row filters test.
            dt.Rows.Add(-1, Me.GetText("LayoutTypeAdjustment"), LayoutType.Adjustment)
            dt.Rows.Add(-2, Me.GetText("LayoutTypeRun"), LayoutType.Run)
            dt.Rows.Add(-3, Me.GetText("LayoutTypeCoexistence"), LayoutType.Coexistence)
            cmbLayoutNo.Items.Clear()

            Dim layoutTitle As String = Me.GetText("Layout")
            Dim strTitle As String = ""
            For ii As Integer = 0 To LAYOUT_NO_MAX
                Dim ls As LayoutSetting = New LayoutSetting(ii)
                ' A slot with no Layout_State reads as -2. Every slot whose state is not exactly
                ' Enabled, including that case, is treated as free and offered as a target number.
                Dim state As LayoutState = CType(ls.GetLayoutDataInt("Layout_State", -2), LayoutState)
                If state = LayoutState.Enabled Then
                    strTitle = ls.GetLayoutDataStr("Layout_Title", "")
                    ' Untitled layouts fall back to the localized "Layout" text plus the number,
                    ' so slot 5 becomes "Layout5" before the "5." prefix is added.
                    If strTitle = "" Then strTitle = layoutTitle & ii.ToString
                    dt.Rows.Add(ii, _
                                String.Format("{0}.{1}", ii, FZ_FormBase.FZ_FormBase.GetLanguageString(strTitle)), _
                                ls.GetLayoutDataInt("Layout_Type", 0))
                Else
                    cmbLayoutNo.Items.Add(ii)
                End If
            Next
            ' Needs at least one free slot; if all 128 slots are enabled the list is empty and
            ' OK is disabled.
            If cmbLayoutNo.Items.Count > 0 Then
                cmbLayoutNo.SelectedIndex = 0
            Else
                btnOK.Enabled = False
            End If

            Dim dv As DataView = New DataView(dt)
            cmbSelectTemplate.DataSource = dv
            cmbSelectTemplate.DisplayMember = "Name"                            ' 表示
            cmbSelectTemplate.ValueMember = "ID"                                ' 値
            ' The initial filter hides coexistence-type rows to match the unchecked box. Because
            ' the built-in rows come first, index 0 is the -1 Adjustment entry.
            CType(cmbSelectTemplate.DataSource, DataView).RowFilter = String.Format("Type <> {0}", Int32.Parse(LayoutType.Coexistence))
            cmbSelectTemplate.SelectedIndex = 0

            '   コントロールの文字列を設定する
            Me.Text = Me.GetText("LayoutAddTitle")
            btnOK.Text = Me.GetText("MenuOK")
            btnCancel.Text = Me.GetText("MenuCancel")
            lblAdditionalLayoutNo.Text = Me.GetText("AdditionalLayoutNo")
            lblLayoutName.Text = Me.GetText("LayoutNameTitle")
            chkTypeFilter.Text = Me.GetText("CreateRemoteCoexistenceLayout")
            lblInitialLayout.Text = Me.GetText("InitialLayout")

        Catch ex As OutOfMemoryException
            Try
                SharedClass.ExceptionOutOfMemory(ex, True)
                Me.Close()
            Catch exx As Exception
            End Try
        End Try
    End Sub
    '----------------------------------------------------------------------------
    '   キャンセルボタンクリック
    '----------------------------------------------------------------------------
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    Private Sub chkCoexistence_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTypeFilter.CheckedChanged
        If chkTypeFilter.Checked Then
            ' When checked, only coexistence types are shown. The built-in -3 row always passes
            ' this filter, so resetting to index 0 below always has a row to select.
            CType(cmbSelectTemplate.DataSource, DataView).RowFilter = String.Format("Type = {0}", Int32.Parse(LayoutType.Coexistence))
        Else
            CType(cmbSelectTemplate.DataSource, DataView).RowFilter = String.Format("Type <> {0}", Int32.Parse(LayoutType.Coexistence))
        End If

        ' After unchecking, index 0 is the -1 Adjustment row again.
        cmbSelectTemplate.SelectedIndex = 0
    End Sub

    '----------------------------------------------------------------------------
    '   OKボタンクリック
    '----------------------------------------------------------------------------
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Try
            ' SelectedItem is a boxed slot number added in Load. OK is disabled when that list is
            ' empty, so a selection exists here.
            Me.CreateLayoutNo = CType(cmbLayoutNo.SelectedItem, Integer)
            Me.CreateLayoutName = skbLayoutName.TextString
            ' SelectedValue comes from the ID column, so this is negative when a built-in template
            ' is chosen.
            Me.TemplateLayoutNo = CType(cmbSelectTemplate.SelectedValue, Integer)
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As OutOfMemoryException
            ' Unlike Load, this handler leaves the dialog open after reporting out-of-memory.
            SharedClass.ExceptionOutOfMemory(ex)
        End Try

    End Sub

End Class
