''' <summary>
''' A modal editor for one output item. The caller sets OutputData and DataTypeMessageMap before
''' showing it. On Load, InitControl resets the inputs and fills the type combo from the map, then
''' SetControlData copies the item's current type, value, title and string settings into the
''' controls. OK checks that a type is selected, writes the trimmed inputs and the type-specific
''' configuration back into the same OutputIOData object, and closes with DialogResult.OK. Cancel
''' closes without touching the item. Picking the String type enables the group holding size and
''' code page.
''' </summary>
Public Class OutputDataEditForm
    Inherits FZ_FormBase.FZ_FormBase

#Region "Property"
    ''' <summary>
    ''' The item being edited. btnOK_Click calls its update methods through this reference, so the
    ''' caller sees the changes on its own object.
    ''' </summary>
    Private m_clsOutputData As OutputIOData = Nothing

    Public Property OutputData() As OutputIOData
        Get
            Return m_clsOutputData
        End Get
        Set(ByVal value As OutputIOData)
            m_clsOutputData = value
        End Set
    End Property

    ''' <summary>
    ''' Maps numeric data type keys to display text. It must be set before the form loads, because
    ''' SetMessage enumerates it to build the combo items.
    ''' </summary>
    Private m_dicDataTypeMessageMap As Dictionary(Of Integer, String) = Nothing

    Public Property DataTypeMessageMap() As Dictionary(Of Integer, String)
        Get
            Return m_dicDataTypeMessageMap
        End Get
        Set(ByVal value As Dictionary(Of Integer, String))
            m_dicDataTypeMessageMap = value
        End Set
    End Property
#End Region

    ''' <summary>
    ''' Defaults for the numeric inputs. numSize 10 and numCodePage 0 are used on init and whenever
    ''' the item has no string configuration.
    ''' </summary>
    Private Enum ControlInitValues
        numOffset = 0
        numSize = 10
        numCodePage = 0
    End Enum

    ''' <summary>
    ''' InitControl must run first: it fills the combo through SetMessage, and SetControlData needs
    ''' those items to find the item's type.
    ''' </summary>
    Private Sub TestForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        InitControl()
        SetControlData()
    End Sub

    Private Sub btnSelectVariableName_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectVariableName.Click
        Dim result As DialogResult
        ' The current text is passed in as the starting value. Any result other than OK leaves the
        ' field unchanged.
        Dim path As String = System.IO.Path.Combine(GetCoreRAPath, "VariableManager.dll")
        Dim variableName As String = ""
        result = OutputDataSupport2.VariableManagerFunction.ShowVariableAssignForm(path, _
            skbDataValue.TextString, "*", variableName)
        If (result <> DialogResult.OK) Then
            Exit Sub
        End If

        skbDataValue.TextString = variableName
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Validation only checks that a type is chosen. An empty value or title is accepted.
        If (CheckInputControl() = False) Then
            Exit Sub
        End If
        With m_clsOutputData
            Dim selectItem As OutputDataSupport2.ComboBoxData = CType(cmbDataType.SelectedItem, OutputDataSupport2.ComboBoxData)
            ' Value and title are trimmed before storing, e.g. " A1 " is saved as "A1".
            .UpdateOutputData(CType(selectItem.Value, OutputDataSupport2.OutputData.DataTypes), skbDataValue.TextString.Trim, skbTitle.TextString.Trim)
            ' Only String takes user settings (size and code page). Integer and Double apply fixed
            ' configurations with no arguments.
            Select Case .DataType
                Case OutputDataSupport2.OutputData.DataTypes.Integer
                    .SetIntegerConfig()
                Case OutputDataSupport2.OutputData.DataTypes.Double
                    .SetDoubleConfig()
                Case OutputDataSupport2.OutputData.DataTypes.String
                    .SetStringConfig(numSize.Value, numCodePage.Value)
            End Select

        End With
        Me.DialogResult = DialogResult.OK

        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub cmbDataType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDataType.SelectedIndexChanged
        Dim selectItem As OutputDataSupport2.ComboBoxData = CType(cmbDataType.SelectedItem, OutputDataSupport2.ComboBoxData)
        ' SelectedItem is Nothing while no entry is selected, for example after SelectedIndex is
        ' set to -1 or the DataSource is cleared.
        If (selectItem Is Nothing) Then
            Exit Sub
        End If
        Dim dataType As OutputDataSupport2.OutputData.DataTypes = CType(selectItem.Value, OutputDataSupport2.OutputData.DataTypes)
        Select Case dataType
            Case OutputDataSupport2.OutputData.DataTypes.Integer
                grpStringConfig.Enabled = False
            Case OutputDataSupport2.OutputData.DataTypes.Double
                grpStringConfig.Enabled = False
            Case OutputDataSupport2.OutputData.DataTypes.String
                grpStringConfig.Enabled = True
        End Select
    End Sub

    Private Sub skbVariableName_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim variableName As String = skbDataValue.TextString.Trim
        Dim variableValue As String = ""

        ' If the trimmed text resolves as a variable, the field keeps the trimmed name; otherwise
        ' it is cleared.
        If (OutputDataSupport2.VariableManagerFunction.GetVariableValue(variableName, variableValue) = True) Then
            skbDataValue.TextString = variableName
        Else
            skbDataValue.TextString = ""
        End If

    End Sub

    Private Sub InitControl()
        cmbDataType.SelectedIndex = -1

        skbDataValue.TextString = ""
        skbTitle.TextString = ""
        ' The variable picker is hidden on Windows CE.
        If (Environment.OSVersion.Platform = PlatformID.WinCE) Then
            btnSelectVariableName.Visible = False
        End If

        numSize.Value = ControlInitValues.numSize
        numCodePage.Value = ControlInitValues.numCodePage

        SetMessage()
    End Sub

    Private Sub SetControlData()
        If (m_clsOutputData Is Nothing) Then
            Exit Sub
        End If

        With m_clsOutputData
            ' When a matching entry exists, the change handler is called directly so the string
            ' group follows the type. Below, the group is then set again from whether StringCfg
            ' exists.
            Dim index As Integer = OutputDataSupport2.ComboBoxData.FindValueIndex(cmbDataType, .DataType, True)
            If (index >= 0) Then
                cmbDataType_SelectedIndexChanged(cmbDataType, EventArgs.Empty)
            End If
            skbDataValue.TextString = .DataValue
            skbTitle.TextString = .Title

            ' With no string configuration, the defaults are shown and the group is disabled, even
            ' if the type is String.
            If (m_clsOutputData.StringCfg Is Nothing) Then
                grpStringConfig.Enabled = False
                numSize.Value = ControlInitValues.numSize
                numCodePage.Value = ControlInitValues.numCodePage
            Else
                grpStringConfig.Enabled = True
                numSize.Value = .StringCfg.Size
                numCodePage.Value = .StringCfg.CodePage
            End If
        End With

    End Sub

    Private Sub SetMessage()
        ' Stored for CheckInputControl. The text is used as a format string whose {0} receives the
        ' field name.
        m_strErrorNoneSelectMsg = MessageManager.GetText("ErrorNoneSelect")
        Me.Text = MessageManager.GetText("OutputDataEditFormTitle")
        btnOK.Text = MessageManager.GetText("OK")
        btnCancel.Text = MessageManager.GetText("Cancel")

        ' DropDownList blocks typed text, so every selection is a ComboBoxData built below.
        cmbDataType.DropDownStyle = ComboBoxStyle.DropDownList
        ' The source is cleared before rebuilding, so repeated calls replace the items rather than
        ' binding twice.
        cmbDataType.DataSource = Nothing
        Dim cmbDataSource As New List(Of OutputDataSupport2.ComboBoxData)
        For Each elem As KeyValuePair(Of Integer, String) In m_dicDataTypeMessageMap
            ' None, CSV and FileName are not offered, so this dialog can only produce Integer,
            ' Double or String items.
            If (elem.Key = OutputDataSupport2.OutputData.DataTypes.None) OrElse _
               (elem.Key = OutputDataSupport2.OutputData.DataTypes.CSV) OrElse _
               (elem.Key = OutputDataSupport2.OutputData.DataTypes.FileName) Then
                Continue For
            End If
            cmbDataSource.Add(New OutputDataSupport2.ComboBoxData(elem.Value, elem.Key))
        Next
        cmbDataType.DataSource = cmbDataSource
        ' These names refer to the Value and Name properties of ComboBoxData.
        cmbDataType.ValueMember = "Value"
        cmbDataType.DisplayMember = "Name"

        lblDataType.Text = MessageManager.GetText("ListColumnDataType")
        lblDataValue.Text = MessageManager.GetText("ListColumnDataValue")
        lblTitle.Text = MessageManager.GetText("ListColumnTitle")
        grpStringConfig.TitleText = MessageManager.GetText("StringConfig")
        lblCodePageComment.Text = MessageManager.GetText("CodePageComment")
        lblSize.Text = MessageManager.GetText("SizeTitle")
        lblCodePage.Text = MessageManager.GetText("CodePageTitle")
    End Sub

#Region "入力チェック"
    Private m_strErrorNoneSelectMsg As String = ""

    Private Function CheckInputControl() As Boolean
        ' IO区分の未選択チェック
        If (cmbDataType.SelectedIndex = -1) Then
            cmbDataType.Focus()
            ShowInputErrorMessage(m_strErrorNoneSelectMsg, lblDataType)
            Return False
        End If
        Return True
    End Function

    Private Sub ShowInputErrorMessage(ByVal baseMessage As String, ByVal itemLabel As FZ_CustomControl.LabelEx)
        ' Both full-width and ASCII colons are stripped, so a label "Data type:" becomes "Data
        ' type" in the message.
        Dim itemName As String = itemLabel.Text.Replace("：", "")
        itemName = itemName.Replace(":", "")
        FZ_CustomControl.MessageDialog.Show(Me, String.Format(baseMessage, itemName), True)
    End Sub
#End Region


End Class
