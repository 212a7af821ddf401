' Edits a numbered list of position-setting entries, each stored as unit data under a base key
' plus a four-digit index such as "comment0003". A simple view and a detailed view show the same
' entries; the detailSetting value picks which group is visible. Nearly every control change ends
' in UpdateControlTab0, which clamps the selected index, shows the right group and refreshes that
' view's list. RefreshSettingData and RefreshSettingDataSimple point the bound controls' DataIdent
' at the selected index. The StopChangeEvent flag is raised for the length of each refresh so that
' the control changes a refresh causes don't start another refresh.
Imports FZ_CustomControl

Public Class NormalForm

#Region "変数定義"
    ''' <summary>
    ''' Values returned by GetFileFormat. GetFileFormat returns -1 for any other extension and for
    ''' names shorter than three characters.
    ''' </summary>
    Private Enum FILE_FORMAT As Integer
        IFZ = 0
        BFZ = 1
        BMP = 2
    End Enum
    ''' <summary>
    ''' Set to 1 at the end of UpdateTargetData.
    ''' </summary>
    Private _activateFlag As Integer = 0
    ''' <summary>
    ''' Ident of the row last right-clicked in either list, for example "enableFlag0002". The
    ''' context menu's paramName_Click jumps to it.
    ''' </summary>
    Private _jumpIdent As String = ""
    Private m_stopChangeEvent As Boolean = False

    ''' <summary>
    ''' While True, UpdateControlTab0, RefreshSettingData and RefreshSettingDataSimple return at
    ''' once. Each of them sets the flag True on entry and False on exit, so any handler fired by
    ''' their own control updates does nothing. A caller that needs a nested refresh to really run
    ''' must lower the flag around that call.
    ''' </summary>
    Public Property StopChangeEvent() As Boolean
        Get
            Return m_stopChangeEvent
        End Get
        Set(ByVal value As Boolean)
            m_stopChangeEvent = value
        End Set
    End Property
#End Region

    ''' <summary>
    ''' The ItemCheck handlers are attached here with AddHandler, not with Handles. Checking a row
    ''' in either list writes that entry's enable flag.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        AddHandler lstSettingData.ItemCheck, AddressOf lstSettingData_ItemCheck
        AddHandler lstSettingDataSimple.ItemCheck, AddressOf lstSettingDataSimple_ItemCheck
    End Sub

    ''' <summary>
    ''' Order matters here. InitControl must create the list columns before rows with sub-items are
    ''' added. The two Refresh calls bind the controls to index 0. The Init list calls then build
    ''' the rows, and UpdateControlTab0 finally shows the group for the current mode.
    ''' </summary>
    Private Sub NormalForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        tabDataSetting.Text = GetText("DataSetting")
        '表示設定（矢印チェック：無）
        imgGuide.magnification = -1
        'ユニット
        imgGuide.unitNo = unitNo
        ' Same value as the formula (IndexSettingData + 1) * 100000 + 2 in UpdateControlTab0 for
        ' index 0, so the guide matches the first entry before any selection is made.
        imgGuide.subNo = 100002

        fdlImageFilePath.Filter = GetText("ImageFileFilter")
        'すべてのファイルを表示 
        fdlImageFilePath.RootFolder = FZ_FormBase.FZ_FormBase.GetFzPath(FZ_FormBase.FZ_FormBase.FzPathKind.Root)
        ' Uses the key without an index suffix. RefreshSettingData later replaces this with the
        ' per-entry key "imageFilePath####".
        fdlImageFilePath.FileName = Me.UnitDataS("imageFilePath")

        Call InitControl()
        'Tab=0
        RefreshSettingDataSimple()
        RefreshSettingData()
        InitSettingDataSimpleList()
        InitSettingDataList()
        Call UpdateControlTab0() '画面全体の更新

    End Sub

#Region "データリストを設定する"

    ''' <summary>
    ''' 初期設定情報を設定する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub InitControl()
        ' コントロールを初期化

        ' コントロールのメインウィンドウ設定
        Me.Controls.Add(tcNormal)
        Me.Controls.Add(tsbNormal)
        tsbNormal.TabControl = tcNormal

        ' 初期表示タブを設定
        tcNormal.SelectedIndex = 0
        ' Three columns. Their order matches SubItems(0) to SubItems(2) as written by the simple
        ' list methods: number, measurement unit, comment.
        With lstSettingDataSimple
            .View = View.Details
            .Columns.Add(GetText("lstItemNo"), 60, HorizontalAlignment.Left)
            .Columns.Add(GetText("lstItemMeasurementUnitNo"), 160, HorizontalAlignment.Left)
            .Columns.Add(GetText("lstItemComment"), 100, HorizontalAlignment.Left)
            .FullRowSelect = True
        End With
        ucbMeasurementUnitNoSimple.NothingString = GetText("UnitNone")


        ' Nine columns. Their order matches SubItems(0) to SubItems(8) in RefreshSettingDataList,
        ' so adding or moving a column means changing every list method below.
        With Me.lstSettingData
            .View = View.Details
            .Columns.Add(GetText("lstItemNo"), 60, HorizontalAlignment.Left)
            .Columns.Add(GetText("lstItemMeasurementUnitNo"), 160, HorizontalAlignment.Left)
            .Columns.Add(GetText("lstItemPosSettingType"), 120, HorizontalAlignment.Left)
            .Columns.Add(GetText("lstItemExpPositionX"), 100, HorizontalAlignment.Left)
            .Columns.Add(GetText("lstItemExpPositionY"), 100, HorizontalAlignment.Left)
            .Columns.Add(GetText("lstItemExpJudge"), 100, HorizontalAlignment.Left)
            .Columns.Add(GetText("lstItemLowerJudgeCondition"), 100, HorizontalAlignment.Right)
            .Columns.Add(GetText("lstItemUpperJudgeCondition"), 100, HorizontalAlignment.Right)
            .Columns.Add(GetText("lstItemComment"), 100, HorizontalAlignment.Left)
            .FullRowSelect = True
        End With

        ucbMeasurementUnitNo.NothingString = GetText("UnitNone")

    End Sub

    ''' <summary>
    ''' Brings the detailed view's capture and camera controls, and every row's check box, up to
    ''' date with the unit data. It then rebuilds the detailed list.
    ''' </summary>
    Public Overrides Function UpdateTargetData() As Integer
        fdlImageFilePath.FileName = Me.UnitDataS("imageFilePath" & IndexSettingData.ToString("0000"))
        Dim Ret As Integer
        If DetailSetting = 1 Then
            ' Only files ending in IFZ or BFZ enable the capture and camera number inputs. BMP and
            ' any other name disable both.
            Dim nIFT As NormalForm.FILE_FORMAT = Me.GetFileFormat(Me.UnitDataS("imageFilePath" & IndexSettingData.ToString("0000")))
            If nIFT = NormalForm.FILE_FORMAT.IFZ Or nIFT = NormalForm.FILE_FORMAT.BFZ Then
                valCaptureNo.Enabled = True
                ' If the stored captureNo is above captureNoMax, the method tries to write the
                ' maximum back. For example, with max 3 and captureNo 5 it writes 3. If
                ' SetUnitData returns -1, MaxValue is raised to the stored 5 instead, so the
                ' control's range still contains the stored value.
                If Me.UnitDataN("captureNoMax" & IndexSettingData.ToString("0000")) < Me.UnitDataN("captureNo" & IndexSettingData.ToString("0000")) Then
                    If Me.SetUnitData("captureNo" & IndexSettingData.ToString("0000"), Me.UnitDataN("captureNoMax" & IndexSettingData.ToString("0000"))) = -1 Then
                        valCaptureNo.MaxValue = Me.UnitDataN("captureNo" & IndexSettingData.ToString("0000"))
                    Else
                        valCaptureNo.MaxValue = Me.UnitDataN("captureNoMax" & IndexSettingData.ToString("0000"))
                    End If
                Else
                    valCaptureNo.MaxValue = Me.UnitDataN("captureNoMax" & IndexSettingData.ToString("0000"))
                End If
                valCameraNo.Enabled = True
            Else
                valCaptureNo.Enabled = False
                valCameraNo.Enabled = False
            End If
        End If

        ' Setting Checked raises ItemCheck, and its handler writes the same flag straight back to
        ' unit data. Only the list of the current mode is touched.
        For i As Integer = 0 To Me.DataNum - 1
            If DetailSetting = 0 Then   '簡単設定
                lstSettingDataSimple.Items(i).Checked = Me(i)
            Else
                lstSettingData.Items(i).Checked = Me(i)
            End If
        Next
        Me._activateFlag = 1

        ' Rebuilds the detailed list whichever mode is active. This also resets the selected row
        ' to row 0 and recolours the highlighted row.
        Call InitSettingDataList()
        Return Ret
    End Function

#End Region

#Region "TabPageにOK・キャンセルボタン配置"
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' btnOK and btnCancel are single control instances. Adding them to the newly selected page
    ''' moves them off the previous page, so the buttons follow whichever tab is shown.
    ''' </summary>
    Private Sub tcNormal_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tcNormal.SelectedIndexChanged
        Dim selectedIndex As Integer = tcNormal.SelectedIndex ' 選択されているタブページの番号を取得  
        If selectedIndex >= 0 Then
            ' 選択されているタブページにコントロールを追加  
            tcNormal.TabPages(selectedIndex).Controls.Add(Me.btnOK)
            tcNormal.TabPages(selectedIndex).Controls.Add(Me.btnCancel)
        End If
    End Sub

    '指定したユニットデータへの代入有無を返す
    Private Function isVariableSet(ByVal Ident As String) As Boolean
        Dim params() As String

        Dim paramList As String = ""
        FZ_FormBase.FZ_FormBase.GetUnitData(unitNo, "inputAssignment", paramList)
        params = paramList.Split(";")

        Dim param As String = ""
        For Each param In params
            Dim elements() As String
            elements = param.Split(":")
            If elements(0) = Ident Then
                Return True
            End If
        Next

        Return False
    End Function

    '指定したユニットデータのEnable状態を返す
    Private Function isEditableParam(ByVal Ident As String) As Boolean
        Dim params() As String

        Dim paramList As String = ""
        FZ_FormBase.FZ_FormBase.GetUnitData(unitNo, "editableData", paramList)
        params = paramList.Split(";")

        If params.Contains(Ident) Then
            Return True
        End If

        Return False
    End Function
#End Region

#Region "データ設定"
    ''' <summary>
    ''' Number of entries. Every list loop runs from 0 to DataNum - 1.
    ''' </summary>
    Public ReadOnly Property DataNum() As Integer
        Get
            Return Me.UnitDataN("dataNum")
        End Get
    End Property
    ''' <summary>
    ''' 0 selects the simple view. UpdateControlTab0 treats any other value as the detailed view,
    ''' while UpdateTargetData only acts on exactly 1.
    ''' </summary>
    Public Property DetailSetting() As Integer
        Get
            Return Me.UnitDataN("detailSetting")
        End Get
        Set(ByVal value As Integer)
            Me.UnitDataN("detailSetting") = value
        End Set
    End Property
    ''' <summary>
    ''' Default property, so Me(i) reads and writes "enableFlag" plus the four-digit index. The flag
    ''' is stored as 0 or 1, and any nonzero stored value reads as True.
    ''' </summary>
    Default Public Property EnableFlag(ByVal index As Integer) As Boolean
        Get
            If CInt(Me.UnitDataN("enableFlag" & index.ToString("0000"))) = 0 Then
                Return False
            End If
            Return True
        End Get
        Set(ByVal value As Boolean)
            If value = False Then
                Me.UnitDataN("enableFlag" & index.ToString("0000")) = 0
            Else
                Me.UnitDataN("enableFlag" & index.ToString("0000")) = 1
            End If
        End Set
    End Property

    ''' <summary>
    ''' Unpadded, so index 3 gives "3", while the data keys use "0003".
    ''' </summary>
    Public ReadOnly Property No(ByVal index As Integer) As String
        Get
            Return index.ToString
        End Get
    End Property


    Public ReadOnly Property Comment(ByVal index As Integer) As String
        Get
            Return Me.UnitDataS("comment" & index.ToString("0000"))
        End Get
    End Property


    ''' <summary>
    ''' Tab0 表示設定にしたがってコントロールの設定を更新する
    ''' </summary>
    ''' <remarks></remarks>
    Sub UpdateControlTab0()
        ' Re-entry guard. Every path below lowers the flag at the end, including the early returns
        ' of the nested refreshes.
        If StopChangeEvent Then Exit Sub
        StopChangeEvent = True
        If DetailSetting = 0 Then
            ' Clamps the selection after the entry count shrinks. For example, with entry 4
            ' selected and the count set to 3, the index becomes 2. The flag is lowered only
            ' around RefreshSettingDataSimple, because that method would otherwise return at once.
            If IndexSettingDataSimple >= valDataNumSimple.Value Then
                IndexSettingDataSimple = valDataNumSimple.Value - 1
                StopChangeEvent = False
                RefreshSettingDataSimple()
                StopChangeEvent = True
            End If
            ' Both check boxes are set to match the mode. Their CheckStateChanged handlers still
            ' copy the index between views, but the refresh calls inside them return at once while
            ' the flag is raised.
            chkDetailSetting.Checked = False
            chkDetailSettingSimple.Checked = False
            grpForcePositionSetting.Visible = False
            grpForcePositionSettingSimple.Visible = True
            RefreshSettingDataSimpleList()
        Else
            If IndexSettingData >= valDataNum.Value Then
                IndexSettingData = valDataNum.Value - 1
                StopChangeEvent = False
                RefreshSettingData()
                StopChangeEvent = True
            End If
            chkDetailSetting.Checked = True
            chkDetailSettingSimple.Checked = True
            grpForcePositionSetting.Visible = True
            grpForcePositionSettingSimple.Visible = False
            ' The image guide settings are usable only when the guide is shown and the one-point
            ' type is chosen.
            grpImageGuideSetting.Enabled = chkDisplayImageGuide.Checked And rdoOnePoint.Checked
            grpFileSetting.Enabled = rdoFileImage.Checked
            chkDisplayImageGuide.Enabled = rdoOnePoint.Checked
            ' Same capture-number clamp as in UpdateTargetData, done again here because the file
            ' path or the selected entry may have changed.
            Dim nIFT As NormalForm.FILE_FORMAT = Me.GetFileFormat(Me.UnitDataS("imageFilePath" & IndexSettingData.ToString("0000")))
            If nIFT = NormalForm.FILE_FORMAT.IFZ Or nIFT = NormalForm.FILE_FORMAT.BFZ Then
                valCaptureNo.Enabled = True
                If Me.UnitDataN("captureNoMax" & IndexSettingData.ToString("0000")) < Me.UnitDataN("captureNo" & IndexSettingData.ToString("0000")) Then
                    If Me.SetUnitData("captureNo" & IndexSettingData.ToString("0000"), Me.UnitDataN("captureNoMax" & IndexSettingData.ToString("0000"))) = -1 Then
                        valCaptureNo.MaxValue = Me.UnitDataN("captureNo" & IndexSettingData.ToString("0000"))
                    Else
                        valCaptureNo.MaxValue = Me.UnitDataN("captureNoMax" & IndexSettingData.ToString("0000"))
                    End If
                Else
                    valCaptureNo.MaxValue = Me.UnitDataN("captureNoMax" & IndexSettingData.ToString("0000"))
                End If
                valCameraNo.Enabled = True
            Else
                valCaptureNo.Enabled = False
                valCameraNo.Enabled = False
            End If
            ' Gives each entry its own guide number. Index 0 gives 100002 and index 3 gives
            ' 400002.
            imgGuide.subNo = (IndexSettingData + 1) * 100000 + 2
            RefreshSettingDataList()
        End If
        StopChangeEvent = False
    End Sub

#Region "簡単設定"
    ''' <summary>
    ''' Selected row in the simple view. It is kept apart from IndexSettingData, and the two are
    ''' copied into each other when the mode check boxes change.
    ''' </summary>
    Private m_indexSettingDataSample As Integer = 0
    Public Property IndexSettingDataSimple() As Integer
        Get
            Return m_indexSettingDataSample
        End Get
        Set(ByVal value As Integer)
            m_indexSettingDataSample = value
        End Set
    End Property
    ''' <summary>
    ''' UpdateControlTab0 runs first and leaves the flag lowered. Then, with the flag raised, the
    ''' value is copied to valDataNum. The handler fired for valDataNum finds the flag raised and
    ''' stops before copying the value back.
    ''' </summary>
    Private Sub valDataNumSimple_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles valDataNumSimple.ValueChanged
        UpdateControlTab0()
        If StopChangeEvent Then Exit Sub
        StopChangeEvent = True
        '変数の更新を行う
        Me.valDataNum.Value = Me.valDataNumSimple.Value
        StopChangeEvent = False
    End Sub
    ''' <summary>
    ''' Right-click shows a menu with the row's parameter name, but only when "DataSetting" or
    ''' "allEditable" is editable. With no row selected, SelectedIndices(0) throws, the empty Catch
    ''' swallows it, and no menu appears.
    ''' </summary>
    Private Sub lstSettingDataSimple_Click(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lstSettingDataSimple.MouseClick

        If isEditableParam("DataSetting") = False And isEditableParam("allEditable") = False Then
            Exit Sub
        End If

        Try
            If e.Button = System.Windows.Forms.MouseButtons.Right Then
                Dim idx As Integer = lstSettingDataSimple.SelectedIndices(0)
                _jumpIdent = "enableFlag" + idx.ToString("0000")

                Dim name As String = GetListedParameterName(_jumpIdent)

                ContextParamName.MenuItems.Clear()
                paramName = ContextParamName.MenuItems.Add(name)

                '開発者向け
                If Control.ModifierKeys And Keys.Shift Then
                    Dim strType As String = String.Format("DataType : {0}", "None")
                    Dim strIdent As String = String.Format("DataIdent : {0}", _jumpIdent)

                    ContextParamName.MenuItems.Add(strType)
                    ContextParamName.MenuItems.Add(strIdent)
                End If
                ContextParamName.Show(Me.lstSettingDataSimple, New Point(e.X, e.Y))

            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' FocusedItem can be Nothing during selection changes, and the stored index is kept in that
    ''' case. The refresh rebinds the controls before UpdateControlTab0 redraws the list.
    ''' </summary>
    Private Sub lstSettingDataSimple_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstSettingDataSimple.SelectedIndexChanged
        If lstSettingDataSimple.FocusedItem IsNot Nothing Then
            IndexSettingDataSimple = lstSettingDataSimple.FocusedItem.Index
        End If
        RefreshSettingDataSimple()
        UpdateControlTab0()
    End Sub


    ''' <summary>
    ''' Reads the unit number from unit data, not from the combo box. It then builds the three
    ''' expressions from it: unit 5 gives "U5.X", "U5.Y" and "U5.JG", and -1 clears all three to
    ''' empty strings.
    ''' </summary>
    Private Sub ucbMeasurementUnitNoSimple_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ucbMeasurementUnitNoSimple.SelectedIndexChanged
        'Simpleでは個別設定の3つのデータをユニット番号セレクタからセットするように
        Dim nUnitNo As Integer = Me.UnitDataN("measurementUnitNo" & IndexSettingDataSimple.ToString("0000"))
        If nUnitNo <> -1 Then
            Me.UnitDataS("expPositionX" & IndexSettingDataSimple.ToString("0000")) = "U" & nUnitNo.ToString & ".X"
            Me.UnitDataS("expPositionY" & IndexSettingDataSimple.ToString("0000")) = "U" & nUnitNo.ToString & ".Y"
            Me.UnitDataS("expJudge" & IndexSettingDataSimple.ToString("0000")) = "U" & nUnitNo.ToString & ".JG"
        Else
            Me.UnitDataS("expPositionX" & IndexSettingDataSimple.ToString("0000")) = ""
            Me.UnitDataS("expPositionY" & IndexSettingDataSimple.ToString("0000")) = ""
            Me.UnitDataS("expJudge" & IndexSettingDataSimple.ToString("0000")) = ""
        End If
        UpdateControlTab0()

    End Sub


    ''' <summary>
    ''' Switching views keeps the same entry selected by copying the simple view's index into the
    ''' detailed view's index.
    ''' </summary>
    Private Sub chkDetailSettingSimple_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkDetailSettingSimple.CheckStateChanged
        IndexSettingData = IndexSettingDataSimple
        RefreshSettingData()
        UpdateControlTab0()
    End Sub

    ''' <summary>
    ''' Rebuilds every row from scratch. The unit column shows "number.title", or the UnitNone text
    ''' when the stored number is -1. It also shows UnitNone for the selected row while the combo's
    ''' ItemNo is still -1.
    ''' </summary>
    Private Sub InitSettingDataSimpleList()
        Me.lstSettingDataSimple.BeginUpdate()
        Me.lstSettingDataSimple.Items.Clear()
        For i As Integer = 0 To Me.DataNum - 1
            Dim li As New ListViewItem
            Me.lstSettingDataSimple.Items.Add(li)
            Me.lstSettingDataSimple.Items(i).Checked = Me(i)
            Me.lstSettingDataSimple.Items(i).Text = Me.No(i)
            Dim nUnitNo As Integer = Me.UnitDataN("measurementUnitNo" & i.ToString("0000"))
            If nUnitNo <> -1 Then
                If i = IndexSettingDataSimple And ucbMeasurementUnitNoSimple.ItemNo = -1 Then  'nUnitNoに更新されていない
                    li.SubItems.Add(GetText("UnitNone"))
                Else
                    li.SubItems.Add(nUnitNo.ToString & "." & FZ_FormBase.FZ_FormBase.GetUnitTitle(nUnitNo))
                End If
            Else
                li.SubItems.Add(GetText("UnitNone"))
            End If
            li.SubItems.Add(FZ_FormBase.FZ_FormBase.GetLanguageString(Me.UnitDataS("comment" & i.ToString("0000"))))
        Next


        'フォーカス・選択位置関連をセット
        Me.lstSettingDataSimple.Items(0).Selected = True
        Me.lstSettingDataSimple.Items(0).Focused = True
        Me.lstSettingDataSimple.EnsureVisible(0)

        ' Row 0 is marked as selected above, but the blue highlight follows
        ' IndexSettingDataSimple, so the coloured row can differ from the selected one.
        For i As Integer = 0 To Me.lstSettingDataSimple.Items.Count - 1
            If i = IndexSettingDataSimple Then
                Me.lstSettingDataSimple.Items.Item(i).ForeColor = Color.White
                Me.lstSettingDataSimple.Items.Item(i).BackColor = Color.FromArgb(51, 153, 255)
            Else
                Me.lstSettingDataSimple.Items.Item(i).ForeColor = Color.Black
                Me.lstSettingDataSimple.Items.Item(i).BackColor = Color.White
            End If
        Next
        Me.lstSettingDataSimple.EndUpdate()
    End Sub

    '
    ' @fn         Private Sub RefreshSettingDataSimpleList()
    ' @brief      リストの更新をする 簡単設定
    ' @return     Non
    ' @note       Tab0簡単設定におけるデータ設定リストを更新する
    ' @attention  テンプレート作成時の必須項目 
    '             初期スクリプトでも一度は呼ばれる
    '
    Private Sub RefreshSettingDataSimpleList()
        ' Count is read once at the start of the loop, and each pass past DataNum removes the row
        ' at position DataNum. For example, 5 rows with DataNum 3 gives removals at i = 3 and i =
        ' 4, which leaves 3 rows.
        Me.lstSettingDataSimple.BeginUpdate()
        For i As Integer = 0 To Me.lstSettingDataSimple.Items.Count - 1
            If i > Me.DataNum - 1 Then
                Me.lstSettingDataSimple.Items.RemoveAt(Me.DataNum)
            End If
        Next
        ' Existing rows are updated in place and missing ones are appended, so a change in count
        ' doesn't clear the list.
        For i As Integer = 0 To Me.DataNum - 1
            If i < Me.lstSettingDataSimple.Items.Count Then
                '既にリストに存在する場合は更新
                Me.lstSettingDataSimple.Items(i).Checked = Me(i)
                Me.lstSettingDataSimple.Items(i).SubItems(0).Text = Me.No(i)
                Dim nUnitNo As Integer = Me.UnitDataN("measurementUnitNo" & i.ToString("0000"))
                If nUnitNo <> -1 Then
                    If i = IndexSettingDataSimple And ucbMeasurementUnitNoSimple.ItemNo = -1 Then  'nUnitNoに更新されていない
                        Me.lstSettingDataSimple.Items(i).SubItems(1).Text = GetText("UnitNone")
                    Else
                        Me.lstSettingDataSimple.Items(i).SubItems(1).Text = nUnitNo.ToString & "." & FZ_FormBase.FZ_FormBase.GetUnitTitle(nUnitNo)
                    End If
                Else
                    Me.lstSettingDataSimple.Items(i).SubItems(1).Text = GetText("UnitNone")
                End If
                Me.lstSettingDataSimple.Items(i).SubItems(2).Text = FZ_FormBase.FZ_FormBase.GetLanguageString(Me.UnitDataS("comment" & i.ToString("0000")))
            Else
                '存在しない場合は追加
                Dim li As New ListViewItem
                Me.lstSettingDataSimple.Items.Add(li)
                Me.lstSettingDataSimple.Items(i).Checked = Me(i)
                Me.lstSettingDataSimple.Items(i).Text = Me.No(i)
                Dim nUnitNo As Integer = Me.UnitDataN("measurementUnitNo" & i.ToString("0000"))
                If nUnitNo <> -1 Then
                    If i = IndexSettingDataSimple And ucbMeasurementUnitNoSimple.ItemNo = -1 Then  'nUnitNoに更新されていない
                        li.SubItems.Add(GetText("UnitNone"))
                    Else
                        li.SubItems.Add(nUnitNo.ToString & "." & FZ_FormBase.FZ_FormBase.GetUnitTitle(nUnitNo))
                    End If
                Else
                    li.SubItems.Add(GetText("UnitNone"))
                End If
                li.SubItems.Add(FZ_FormBase.FZ_FormBase.GetLanguageString(Me.UnitDataS("comment" & i.ToString("0000"))))
            End If
        Next

        ' Keeps the selected index within 0 to Count - 1. The flag is lowered only around
        ' RefreshSettingDataSimple, so the controls are rebound to the corrected index.
        If Me.IndexSettingDataSimple < 0 Then
            Me.IndexSettingDataSimple = 0
            StopChangeEvent = False
            RefreshSettingDataSimple()
            StopChangeEvent = True
            Me.lstSettingDataSimple.EnsureVisible(IndexSettingDataSimple)
        End If
        If Me.IndexSettingDataSimple >= Me.lstSettingDataSimple.Items.Count Then
            Me.IndexSettingDataSimple = Me.lstSettingDataSimple.Items.Count - 1
            StopChangeEvent = False
            RefreshSettingDataSimple()
            StopChangeEvent = True
            Me.lstSettingDataSimple.EnsureVisible(IndexSettingDataSimple)
        End If
        'フォーカス・選択位置関連をセット
        For i As Integer = 0 To Me.lstSettingDataSimple.Items.Count - 1
            If i = IndexSettingDataSimple Then
                Me.lstSettingDataSimple.Items(i).UseItemStyleForSubItems = True
                Me.lstSettingDataSimple.Items.Item(i).ForeColor = Color.White
                Me.lstSettingDataSimple.Items.Item(i).BackColor = Color.FromArgb(51, 153, 255)
            Else
                Me.lstSettingDataSimple.Items(i).UseItemStyleForSubItems = True
                Me.lstSettingDataSimple.Items.Item(i).ForeColor = Color.Black
                Me.lstSettingDataSimple.Items.Item(i).BackColor = Color.White

                'ENABLEフラグ設定が未変更（行データそのまま）の場合のデータ行背景色設定
                If isVariableSet("enableFlag" & i.ToString("0000")) = True Then
                    Me.lstSettingDataSimple.Items(i).UseItemStyleForSubItems = False
                    Me.lstSettingDataSimple.Items(i).SubItems(0).BackColor = Color.Cyan
                End If
                If isEditableParam("DataSetting") = False And isEditableParam("allEditable") = False Then
                    Me.lstSettingDataSimple.Items(i).UseItemStyleForSubItems = False
                    Me.lstSettingDataSimple.Items(i).SubItems(0).BackColor = Color.Gold
                End If

            End If
        Next
        Me.lstSettingDataSimple.EndUpdate()
    End Sub

    '
    ' @fn         Private Sub RefreshSettingDataSimple()
    ' @brief      設定の更新をする 簡単設定
    ' @return     Non
    ' @note       Tab0簡単設定におけるウィンドウの設定を更新する
    ' @attention  
    '
    Private Sub RefreshSettingDataSimple()
        ' Rebinds the two simple-view controls to the selected entry. For example, index 2 binds
        ' to "measurementUnitNo0002" and "comment0002".
        If StopChangeEvent Then Exit Sub
        StopChangeEvent = True
        Me.lblNoValueSimple.Text = IndexSettingDataSimple.ToString

        Me.ucbMeasurementUnitNoSimple.DataIdent = "measurementUnitNo" & IndexSettingDataSimple.ToString("0000")
        Me.skbCommentSimple.DataIdent = "comment" & IndexSettingDataSimple.ToString("0000")

        StopChangeEvent = False
    End Sub

#End Region

#Region "詳細設定"
    ''' <summary>
    ''' Selected row in the detailed view. It is also used by the dialogs, the file path handler and
    ''' the guide's subNo.
    ''' </summary>
    Private m_indexSettingData As Integer = 0
    Public Property IndexSettingData() As Integer
        Get
            Return m_indexSettingData
        End Get
        Set(ByVal value As Integer)
            m_indexSettingData = value
        End Set
    End Property
    ''' <summary>
    ''' Mirror of valDataNumSimple_ValueChanged. The flag stops the two count inputs from copying
    ''' the value back and forth.
    ''' </summary>
    Private Sub valDataNum_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles valDataNum.ValueChanged

        UpdateControlTab0()
        If StopChangeEvent Then Exit Sub
        StopChangeEvent = True
        '変数の更新を行う（UI更新したら、UDも更新するように）
        Me.valDataNumSimple.Value = Me.valDataNum.Value
        StopChangeEvent = False
    End Sub

    ''' <summary>
    ''' Writes the backing field directly, which has the same effect as setting IndexSettingData.
    ''' </summary>
    Private Sub lstSettingData_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstSettingData.SelectedIndexChanged
        If lstSettingData.FocusedItem IsNot Nothing Then
            Me.m_indexSettingData = lstSettingData.FocusedItem.Index
        End If
        RefreshSettingData()
        UpdateControlTab0()
    End Sub

    ''' <summary>
    ''' Same right-click menu as the simple list, built from the detailed list's selection.
    ''' </summary>
    Private Sub lstSettingData_Click(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lstSettingData.MouseClick
        If isEditableParam("DataSetting") = False And isEditableParam("allEditable") = False Then
            Exit Sub
        End If

        Try
            If e.Button = System.Windows.Forms.MouseButtons.Right Then
                Dim idx As Integer = Me.lstSettingData.SelectedIndices(0)
                _jumpIdent = "enableFlag" + idx.ToString("0000")

                Dim name As String = GetListedParameterName(_jumpIdent)

                ContextParamName.MenuItems.Clear()
                paramName = ContextParamName.MenuItems.Add(name)

                '開発者向け
                If Control.ModifierKeys And Keys.Shift Then
                    Dim strType As String = String.Format("DataType : {0}", "None")
                    Dim strIdent As String = String.Format("DataIdent : {0}", _jumpIdent)

                    ContextParamName.MenuItems.Add(strType)
                    ContextParamName.MenuItems.Add(strIdent)
                End If
                ContextParamName.Show(Me.lstSettingData, New Point(e.X, e.Y))

            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Opens the parameter list at the ident saved by the last right-click menu.
    ''' </summary>
    Private Sub paramName_Click(sender As Object, e As System.EventArgs) Handles paramName.Click
        JumpToParameterList(_jumpIdent)
    End Sub
    ''' <summary>
    ''' リストのチェック: the row's check is the entry's enable flag.
    ''' </summary>
    Private Sub lstSettingData_ItemCheck(ByVal sender As Object, ByVal e As ItemCheckEventArgs)
        ' NewValue is the state after the change. This also runs when code sets Checked, writing
        ' the flag back with the same value.
        Me(e.Index) = (e.NewValue = CheckState.Checked)
    End Sub
    Private Sub lstSettingDataSimple_ItemCheck(ByVal sender As Object, ByVal e As ItemCheckEventArgs)
        Me(e.Index) = (e.NewValue = CheckState.Checked)
    End Sub
    ''' <summary>
    ''' Same expression building as the simple view. RefreshSettingData then rebinds the calculation
    ''' controls before the list is redrawn with the new text.
    ''' </summary>
    Private Sub ucbMeasurementUnitNo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ucbMeasurementUnitNo.SelectedIndexChanged
        Dim nUnitNo As Integer = Me.UnitDataN("measurementUnitNo" & IndexSettingData.ToString("0000"))
        If nUnitNo <> -1 Then
            Me.UnitDataS("expPositionX" & IndexSettingData.ToString("0000")) = "U" & nUnitNo.ToString & ".X"
            Me.UnitDataS("expPositionY" & IndexSettingData.ToString("0000")) = "U" & nUnitNo.ToString & ".Y"
            Me.UnitDataS("expJudge" & IndexSettingData.ToString("0000")) = "U" & nUnitNo.ToString & ".JG"
        Else
            Me.UnitDataS("expPositionX" & IndexSettingData.ToString("0000")) = ""
            Me.UnitDataS("expPositionY" & IndexSettingData.ToString("0000")) = ""
            Me.UnitDataS("expJudge" & IndexSettingData.ToString("0000")) = ""
        End If
        RefreshSettingData()
        UpdateControlTab0()
    End Sub

    ''' <summary>
    ''' This handler and the ones below only route each control change into UpdateControlTab0. While
    ''' a refresh is running, the calls return at once.
    ''' </summary>
    Private Sub rdoOnePoint_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoOnePoint.CheckedChanged
        UpdateControlTab0()
    End Sub

    Private Sub rdoTwoLineIntersection_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoTwoLineIntersection.CheckedChanged
        UpdateControlTab0()
    End Sub

    Private Sub calExpPositionX_CalculateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles calExpPositionX.CalculateChanged
        UpdateControlTab0()
    End Sub
    Private Sub calExpPositionY_CalculateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles calExpPositionY.CalculateChanged
        UpdateControlTab0()
    End Sub
    Private Sub calExpJudge_CalculateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles calExpJudge.CalculateChanged
        UpdateControlTab0()
    End Sub

    Private Sub limJudgeCondition_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles limJudgeCondition.ValueChanged
        UpdateControlTab0()
    End Sub

    Private Sub chkDetailSetting_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkDetailSetting.CheckStateChanged
        IndexSettingDataSimple = IndexSettingData
        RefreshSettingDataSimple()
        UpdateControlTab0()
    End Sub
    Private Sub chkDisplayImageGuide_CheckStateChanged(sender As Object, e As System.EventArgs) Handles chkDisplayImageGuide.CheckStateChanged
        UpdateControlTab0()
    End Sub
    Private Sub rdoModelImage_CheckedChanged(sender As Object, e As System.EventArgs) Handles rdoModelImage.CheckedChanged
        UpdateControlTab0()
    End Sub

    Private Sub rdoFileImage_CheckedChanged(sender As Object, e As System.EventArgs) Handles rdoFileImage.CheckedChanged
        UpdateControlTab0()
    End Sub

    ''' <summary>
    ''' Modal dialog for the selected entry. The Using block disposes it when it closes.
    ''' </summary>
    Private Sub btnDisplaySetting_Click(sender As System.Object, e As System.EventArgs) Handles btnDisplaySetting.Click
        Using newForm As New DisplaySettingFrom(Me) _
           With {.Owner = Me, .DataNo = Me.IndexSettingData}
            newForm.ShowDialog()
        End Using
    End Sub

    ''' <summary>
    ''' Stores the chosen file under the selected entry's key, then refreshes so that the capture
    ''' and camera inputs are re-checked against the new extension.
    ''' </summary>
    Private Sub fdlImageFilePath_ValueChanged(sender As Object, e As System.EventArgs) Handles fdlImageFilePath.ValueChanged
        Me.UnitDataS("imageFilePath" & IndexSettingData.ToString("0000")) = fdlImageFilePath.FileName

        UpdateControlTab0()
    End Sub
    Private Sub valCaptureNo_ValueChanged(sender As Object, e As System.EventArgs) Handles valCaptureNo.ValueChanged
        UpdateControlTab0()
    End Sub
    Private Sub valCameraNo_ValueChanged(sender As Object, e As System.EventArgs) Handles valCameraNo.ValueChanged
        UpdateControlTab0()
    End Sub


    ''' <summary>
    ''' The guide is redrawn after the dialog closes so that any settings changed in the dialog are
    ''' shown.
    ''' </summary>
    Private Sub btnDetailSetting_Click(sender As System.Object, e As System.EventArgs) Handles btnDetailSetting.Click
        Using newForm As New DetailSettingFrom(Me) _
           With {.Owner = Me, .DataNo = Me.IndexSettingData}
            newForm.ShowDialog()

        End Using
        imgGuide.Refresh()
    End Sub

    ''' <summary>
    ''' Rebuilds the detailed list from scratch. posSettingType 0 shows OnePoint, 1 shows
    ''' TwoLineIntersection, and any other value shows a fixed error text.
    ''' </summary>
    Private Sub InitSettingDataList()
        Me.lstSettingData.BeginUpdate()
        Me.lstSettingData.Items.Clear()
        For i As Integer = 0 To Me.DataNum - 1
            Dim li As New ListViewItem
            Me.lstSettingData.Items.Add(li)
            Me.lstSettingData.Items(i).Checked = Me(i)
            Me.lstSettingData.Items(i).Text = Me.No(i)
            Dim nUnitNo As Integer = Me.UnitDataN("measurementUnitNo" & i.ToString("0000"))
            If nUnitNo <> -1 Then
                If i = IndexSettingData And ucbMeasurementUnitNo.ItemNo = -1 Then 'nUnitNoに更新されていない
                    li.SubItems.Add(GetText("UnitNone"))
                Else
                    li.SubItems.Add(nUnitNo.ToString & "." & FZ_FormBase.FZ_FormBase.GetUnitTitle(nUnitNo))
                End If
            Else
                li.SubItems.Add(GetText("UnitNone"))
            End If
            Dim nPosSettingType As Integer = Me.UnitDataN("posSettingType" & i.ToString("0000"))
            If nPosSettingType = 0 Then
                li.SubItems.Add(GetText("OnePoint"))
            ElseIf nPosSettingType = 1 Then
                li.SubItems.Add(GetText("TwoLineIntersection"))
            Else
                li.SubItems.Add("ERROR#")
            End If
            li.SubItems.Add(Me.UnitDataS("expPositionX" & i.ToString("0000")))
            li.SubItems.Add(Me.UnitDataS("expPositionY" & i.ToString("0000")))
            li.SubItems.Add(Me.UnitDataS("expJudge" & i.ToString("0000")))
            ' The limits are shown with four decimals, so 1.5 is shown as "1.5000".
            li.SubItems.Add(Me.UnitDataN("lowerJudge" & i.ToString("0000")).ToString("0.0000"))
            li.SubItems.Add(Me.UnitDataN("upperJudge" & i.ToString("0000")).ToString("0.0000"))
            li.SubItems.Add(FZ_FormBase.FZ_FormBase.GetLanguageString(Me.UnitDataS("comment" & i.ToString("0000"))))
        Next


        'フォーカス・選択位置関連をセット
        Me.lstSettingData.Items(0).Selected = True
        Me.lstSettingData.Items(0).Focused = True
        Me.lstSettingData.EnsureVisible(0)

        For i As Integer = 0 To Me.lstSettingData.Items.Count - 1
            If i = IndexSettingData Then
                Me.lstSettingData.Items.Item(i).ForeColor = Color.White
                Me.lstSettingData.Items.Item(i).BackColor = Color.FromArgb(51, 153, 255)
            Else
                Me.lstSettingData.Items.Item(i).ForeColor = Color.Black
                Me.lstSettingData.Items.Item(i).BackColor = Color.White
            End If
        Next
        Me.lstSettingData.EndUpdate()
    End Sub

    '
    ' @fn         Private Sub RefreshSettingDataList()
    ' @brief      リストの更新をする　詳細設定
    ' @return     Non
    ' @note       Tab0詳細設定におけるデータ設定リストを更新する
    ' @attention  テンプレート作成時の必須項目 
    '             初期スクリプトでも一度は呼ばれる
    Private Sub RefreshSettingDataList()
        ' Same one-pass trim as the simple list. Rows at position DataNum are removed until Count
        ' equals DataNum.
        Me.lstSettingData.BeginUpdate()

        For i As Integer = 0 To Me.lstSettingData.Items.Count - 1
            If i > Me.DataNum - 1 Then
                Me.lstSettingData.Items.RemoveAt(Me.DataNum)
            End If
        Next
        ' Existing rows are updated cell by cell. Cells 3 to 8 follow the column order set in
        ' InitControl.
        For i As Integer = 0 To Me.DataNum - 1
            If i < Me.lstSettingData.Items.Count Then
                '既に同インデックスのアイテムが存在する場合は、存在する行を更新する
                Me.lstSettingData.Items(i).Checked = Me(i)
                Me.lstSettingData.Items(i).SubItems(0).Text = Me.No(i)
                Dim nUnitNo As Integer = Me.UnitDataN("measurementUnitNo" & i.ToString("0000"))
                If nUnitNo <> -1 Then
                    If i = IndexSettingData And ucbMeasurementUnitNo.ItemNo = -1 Then 'nUnitNoに更新されていない
                        Me.lstSettingData.Items(i).SubItems(1).Text = GetText("UnitNone")
                    Else
                        Me.lstSettingData.Items(i).SubItems(1).Text = nUnitNo.ToString & "." & FZ_FormBase.FZ_FormBase.GetUnitTitle(nUnitNo)
                    End If
                Else
                    Me.lstSettingData.Items(i).SubItems(1).Text = GetText("UnitNone")
                End If
                Dim nPosSettingType As Integer = Me.UnitDataN("posSettingType" & i.ToString("0000"))
                If nPosSettingType = 0 Then
                    Me.lstSettingData.Items(i).SubItems(2).Text = GetText("OnePoint")
                ElseIf nPosSettingType = 1 Then
                    Me.lstSettingData.Items(i).SubItems(2).Text = GetText("TwoLineIntersection")
                Else
                    Me.lstSettingData.Items(i).SubItems(2).Text = "#ERROR"
                End If
                Me.lstSettingData.Items(i).SubItems(3).Text = Me.UnitDataS("expPositionX" & i.ToString("0000"))
                Me.lstSettingData.Items(i).SubItems(4).Text = Me.UnitDataS("expPositionY" & i.ToString("0000"))
                Me.lstSettingData.Items(i).SubItems(5).Text = Me.UnitDataS("expJudge" & i.ToString("0000"))
                Me.lstSettingData.Items(i).SubItems(6).Text = Me.UnitDataN("lowerJudge" & i.ToString("0000")).ToString("0.0000")
                Me.lstSettingData.Items(i).SubItems(7).Text = Me.UnitDataN("upperJudge" & i.ToString("0000")).ToString("0.0000")
                Me.lstSettingData.Items(i).SubItems(8).Text = FZ_FormBase.FZ_FormBase.GetLanguageString(Me.UnitDataS("comment" & i.ToString("0000")))
            Else
                '存在しない場合は新しいアイテムを作り、追加する
                Dim li As New ListViewItem
                Me.lstSettingData.Items.Add(li)
                Me.lstSettingData.Items(i).Checked = Me(i)
                Me.lstSettingData.Items(i).Text = Me.No(i)
                Dim nUnitNo As Integer = Me.UnitDataN("measurementUnitNo" & i.ToString("0000"))
                If nUnitNo <> -1 Then
                    If i = IndexSettingData And ucbMeasurementUnitNo.ItemNo = -1 Then 'nUnitNoに更新されていない
                        li.SubItems.Add(GetText("UnitNone"))
                    Else
                        li.SubItems.Add(nUnitNo.ToString & "." & FZ_FormBase.FZ_FormBase.GetUnitTitle(nUnitNo))
                    End If
                Else
                    li.SubItems.Add(GetText("UnitNone"))
                End If
                Dim nPosSettingType As Integer = Me.UnitDataN("posSettingType" & i.ToString("0000"))
                If nPosSettingType = 0 Then
                    li.SubItems.Add(GetText("OnePoint"))
                ElseIf nPosSettingType = 1 Then
                    li.SubItems.Add(GetText("TwoLineIntersection"))
                Else
                    li.SubItems.Add("ERROR#")
                End If
                li.SubItems.Add(Me.UnitDataS("expPositionX" & i.ToString("0000")))
                li.SubItems.Add(Me.UnitDataS("expPositionY" & i.ToString("0000")))
                li.SubItems.Add(Me.UnitDataS("expJudge" & i.ToString("0000")))
                li.SubItems.Add(Me.UnitDataN("lowerJudge" & i.ToString("0000")).ToString("0.0000"))
                li.SubItems.Add(Me.UnitDataN("upperJudge" & i.ToString("0000")).ToString("0.0000"))
                li.SubItems.Add(FZ_FormBase.FZ_FormBase.GetLanguageString(Me.UnitDataS("comment" & i.ToString("0000"))))
            End If
        Next

        'インデックス値が0未満になっていた場合の対応
        If Me.IndexSettingData < 0 Then
            Me.IndexSettingData = 0
            StopChangeEvent = False
            RefreshSettingData()
            StopChangeEvent = True
            Me.lstSettingData.EnsureVisible(IndexSettingData)
        End If
        'インデックス値がデータ数を超えていた場合の対応
        If Me.IndexSettingData >= Me.lstSettingData.Items.Count Then
            Me.IndexSettingData = Me.lstSettingData.Items.Count - 1
            StopChangeEvent = False
            RefreshSettingData()
            StopChangeEvent = True
            Me.lstSettingData.EnsureVisible(IndexSettingData)
        End If

        'フォーカス・選択位置関連をセット
        For i As Integer = 0 To Me.lstSettingData.Items.Count - 1
            If i = Me.IndexSettingData Then
                Me.lstSettingData.Items(i).UseItemStyleForSubItems = True
                Me.lstSettingData.Items.Item(i).ForeColor = Color.White
                Me.lstSettingData.Items.Item(i).BackColor = Color.FromArgb(51, 153, 255)
            Else
                Me.lstSettingData.Items(i).UseItemStyleForSubItems = True
                Me.lstSettingData.Items.Item(i).ForeColor = Color.Black
                Me.lstSettingData.Items.Item(i).BackColor = Color.White

                'ENABLEフラグ設定が未変更（行データそのまま）の場合のデータ行背景色設定
                If isVariableSet("enableFlag" & i.ToString("0000")) = True Then
                    Me.lstSettingData.Items(i).UseItemStyleForSubItems = False
                    Me.lstSettingData.Items(i).SubItems(0).BackColor = Color.Cyan
                End If
                If isEditableParam("DataSetting") = False And isEditableParam("allEditable") = False Then
                    Me.lstSettingData.Items(i).UseItemStyleForSubItems = False
                    Me.lstSettingData.Items(i).SubItems(0).BackColor = Color.Gold
                End If
            End If
        Next
        Me.lstSettingData.EndUpdate()
    End Sub



    ''' <summary>
    ''' Tab0 設定タブについて、設定を更新する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub RefreshSettingData()
        ' Points every detailed-view control at the selected entry's keys. Both position-type
        ' radio buttons share "posSettingType####", and both guide-image radio buttons share
        ' "ImageGuideSettingType####". The flag keeps the handlers fired by these changes from
        ' refreshing.
        If StopChangeEvent Then Exit Sub
        StopChangeEvent = True
        Me.lblNoValue.Text = IndexSettingData.ToString
        Me.ucbMeasurementUnitNo.DataIdent = "measurementUnitNo" & IndexSettingData.ToString("0000")
        Me.rdoOnePoint.DataIdent = "posSettingType" & IndexSettingData.ToString("0000")
        Me.rdoTwoLineIntersection.DataIdent = "posSettingType" & IndexSettingData.ToString("0000")
        Me.calExpPositionX.DataIdent = "expPositionX" & IndexSettingData.ToString("0000")
        Me.calExpPositionY.DataIdent = "expPositionY" & IndexSettingData.ToString("0000")
        Me.calExpJudge.DataIdent = "expJudge" & IndexSettingData.ToString("0000")
        Me.limJudgeCondition.DataIdentLow = "lowerJudge" & IndexSettingData.ToString("0000")
        Me.limJudgeCondition.DataIdentUpp = "upperJudge" & IndexSettingData.ToString("0000")
        Me.skbComment.DataIdent = "comment" & IndexSettingData.ToString("0000")

        Me.chkDisplayImageGuide.DataIdent = "ImageGuideSetting" & IndexSettingData.ToString("0000")
        Me.rdoModelImage.DataIdent = "ImageGuideSettingType" & IndexSettingData.ToString("0000")
        Me.rdoFileImage.DataIdent = "ImageGuideSettingType" & IndexSettingData.ToString("0000")
        ' The file name is loaded from unit data before DataIdent is changed, so the control shows
        ' the new entry's path.
        Me.fdlImageFilePath.FileName = Me.UnitDataS("imageFilePath" & IndexSettingData.ToString("0000"))
        Me.fdlImageFilePath.DataIdent = "imageFilePath" & IndexSettingData.ToString("0000")
        ' Assumes the first child control of the file selector is its ImageButton.
        Dim btnIcon As ImageButton = fdlImageFilePath.Controls(0)
        'ImageButtonのIdentの設定（テキストで左上に表示）
        btnIcon.DataIdent = "imageFilePath" & IndexSettingData.ToString("0000")
        btnIcon.DataType = DATATYPE.OTHER

        Me.valCaptureNo.DataIdent = "captureNo" & IndexSettingData.ToString("0000")
        Me.valCameraNo.DataIdent = "cameraNo" & IndexSettingData.ToString("0000")
        Me.btnDisplaySetting.DataIdent = "display_Setting" & IndexSettingData.ToString("0000")
        Me.btnDetailSetting.DataIdent = "detail_Setting" & IndexSettingData.ToString("0000")

        StopChangeEvent = False
    End Sub

    ''' <summary>
    ''' 拡張子がIFZ,BFZ,BMP以外がわかる
    ''' </summary>
    ''' <param name="filename"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetFileFormat(ByVal filename As String) As Integer
        If filename.Length < 3 Then
            Return -1
        End If
        If filename.ToUpper.Substring(filename.Length - 3, 3) = "IFZ" Then
            Return FILE_FORMAT.IFZ
        ElseIf filename.ToUpper.Substring(filename.Length - 3, 3) = "BFZ" Then
            Return FILE_FORMAT.BFZ
        ElseIf filename.ToUpper.Substring(filename.Length - 3, 3) = "BMP" Then
            Return FILE_FORMAT.BMP
        Else
            Return -1
        End If
    End Function
#End Region
#End Region
End Class
