' Binds a dialog's checkbox and two buttons to unit data whose keys come from XML attributes read
' in LoadSetting. OnUpdate_State pulls the current values into the controls, and runs after
' loading, on focus and on value updates. Control events write back through SetUnitData.
Imports FZ_FormBase.FZ_FormBase
Imports System.Windows.Forms

Public Class ReregisterModelWindow

    Public Sub New()

        ' この呼び出しは Windows フォーム デザイナで必要です。
        Me.InitializeComponent()
        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Me.chkSaveModelImage.Text = GetText("MakeModel")
        Me.btnDelete.Text = GetText("ModelDel")
        Me.btnRegist.Text = GetText("ModelReregist")
    End Sub

    ''' <summary>
    ''' Set only while OnUpdate_State is assigning control values, so the resulting CheckedChanged
    ''' event does not write the value straight back.
    ''' </summary>
    Private m_isSuspend As Boolean = False
    ''' <summary>
    ''' These four strings are attribute values read from the node and used as unit data keys, not
    ''' data values.
    ''' </summary>
    Private m_reRegist As String
    Private m_modelExist As String
    Private m_saveImage As String
    Private m_delete As String

    Public Overrides Sub LoadSetting(ByVal unitNo As Integer, ByVal info As VariableManager.XmlNodeInfo, ByVal paramDefine As VariableManager.ParamDefinitionCollection)
        MyBase.LoadSetting(unitNo, info, paramDefine)
        m_reRegist = info.GetAttribute("reRegist")
        m_modelExist = info.GetAttribute("modelImageExist")
        m_saveImage = info.GetAttribute("saveImageFlag")
        m_delete = info.GetAttribute("delete")
        ' Refreshes right away so the controls show the stored state as soon as settings load.
        Me.OnUpdate_State()
    End Sub

    Private Sub OnUpdate_State()
        m_isSuspend = True
        Dim bExist As Boolean = GetUnitDataBool(m_modelExist, False)
        ' Both buttons share one enabled state, so neither can be used while the model-exists flag
        ' reads false.
        Me.btnRegist.Enabled = bExist
        Me.btnDelete.Enabled = bExist
        Me.chkSaveModelImage.Checked = GetUnitDataBool(m_saveImage, False)
        m_isSuspend = False
    End Sub

    Public Overrides Sub GotFocusProc()
        MyBase.GotFocusProc()
        OnUpdate_State()
    End Sub

    Public Overrides Sub LostFocusProc()
        MyBase.LostFocusProc()

    End Sub

    Public Overrides Sub ValueUpdatedProc()
        MyBase.ValueUpdatedProc()
        OnUpdate_State()
    End Sub

    Private Sub chkSaveModelImage_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSaveModelImage.CheckedChanged
        If m_isSuspend Then Return
        Dim val As Double = 0
        ' A checked box writes 1, and an unchecked box keeps 0.
        If chkSaveModelImage.Checked Then
            val = 1
        End If
        SetUnitData(UnitNo, m_saveImage, val)
    End Sub

    Private Sub btnRegist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegist.Click
        SetUnitData(UnitNo, m_reRegist, 1)
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        SetUnitData(UnitNo, m_delete, 0)
        ' Refreshes after the write so the button states and the image reflect the deletion.
        OnUpdate_State()
        ImageUpdate()
    End Sub

End Class
