' Declares the controls and settings fields of a processing-item form built on ProcItemForm, along
' with how the form is constructed and disposed. The constructor runs InitializeComponent to
' create the controls held in the WithEvents fields. Dispose releases the components container and
' then hands off to the base form.
Imports FZ_CustomControl
Imports ProcItemForm

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses attach event handlers to these controls, and assigning a new
    ''' control to a field moves those handlers to it.
    ''' </summary>
    Friend WithEvents ValueSetControl3 As FZ_CustomControl.ValueSetControl
    Friend WithEvents CheckBoxEx1 As FZ_CustomControl.CheckBoxEx
    Friend WithEvents LabelEx1 As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx5 As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx6 As FZ_CustomControl.LabelEx
    Friend WithEvents grpCrossPointCond As FZ_CustomControl.GroupPanel
    Friend WithEvents numCornerAngle As FZ_CustomControl.NumericBox
    Friend WithEvents valCornerAngleRange As FZ_CustomControl.ValueSetControl
    Friend WithEvents LabelEx10 As FZ_CustomControl.LabelEx
    Friend WithEvents lblCornerAngle As FZ_CustomControl.LabelEx
    Friend WithEvents valFindLineCount As FZ_CustomControl.ValueSetControl
    Friend WithEvents grpFindCond As FZ_CustomControl.GroupPanel
    Friend WithEvents LimitBox1 As FZ_CustomControl.LimitBox
    Friend WithEvents lblFindLineCount As FZ_CustomControl.LabelEx
    Friend WithEvents lblUnderRun0 As FZ_CustomControl.LabelEx
    Friend WithEvents lblUnderRun1 As FZ_CustomControl.LabelEx
    Friend WithEvents LimitBox4 As FZ_CustomControl.LimitBox
    Friend WithEvents grpCrossColor As FZ_CustomControl.GroupPanel
    Friend WithEvents radCornerColorBoth As FZ_CustomControl.RadioButtonEx
    Friend WithEvents radCornerColorB As FZ_CustomControl.RadioButtonEx
    Friend WithEvents radCornerColorW As FZ_CustomControl.RadioButtonEx
    Friend WithEvents grpRefUnit As FZ_CustomControl.GroupPanel
    Friend WithEvents ucbRefUnit As FZ_CustomControl.UnitComboBox
    Friend WithEvents grpRefType As FZ_CustomControl.GroupPanel
    Friend WithEvents rdoRefUnitType As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoRefDirectType As FZ_CustomControl.RadioButtonEx
    Friend WithEvents vscAngle As FZ_CustomControl.ValueSetControl
    Friend WithEvents lblAngle As FZ_CustomControl.LabelEx
    Friend WithEvents chkOutPutCoordinate As FZ_CustomControl.CheckBoxEx
    Friend WithEvents grpOutPutValue As FZ_CustomControl.GroupPanel
    Friend WithEvents lblOutPutValueTH As FZ_CustomControl.LabelEx
    Friend WithEvents lblOutPutValueY As FZ_CustomControl.LabelEx
    Friend WithEvents lblOutPutValueX As FZ_CustomControl.LabelEx
    Friend WithEvents lblTH As FZ_CustomControl.LabelEx
    Friend WithEvents lblY As FZ_CustomControl.LabelEx
    Friend WithEvents lblX As FZ_CustomControl.LabelEx
    Friend WithEvents chkRefDataSetting As FZ_CustomControl.CheckBoxEx
    Friend WithEvents lblPosition As FZ_CustomControl.LabelEx

#Region "定义信息"
    Private bInit As Boolean = False
    Private CUSTOMNO As Integer = 5   '按钮特殊外形的个数  加减1相对于背景图片上按钮的个数

    Private nowEdit As Boolean = False
    ''' <summary>
    ''' Each of the three arrays holds five entries, so any index from 0 to 4 reads a value from all
    ''' three. Adding an entry to one array without the others breaks that alignment.
    ''' </summary>
    Private LINECCONNECTANGLE As Integer() = {3, 4, 5, 6, 8}
    Private LINECCONNECTTIPDIST As Integer() = {10, 20, 30, 50, 100}
    Private LINECCONNECTSEAMDIST As Integer() = {5, 5, 6, 8, 10}

#End Region

    ''' <summary>
    ''' The control fields have no initializers, so they stay Nothing until InitializeComponent
    ''' runs.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only on an explicit Dispose call, not from the finalizer, so managed
        ' components are released only then. The Nothing check covers a form whose container was
        ' never created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in both cases so ProcItemForm can release its own resources.
        MyBase.Dispose(disposing)
    End Sub
End Class
