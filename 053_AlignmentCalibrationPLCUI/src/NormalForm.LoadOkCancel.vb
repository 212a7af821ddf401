' Prepares the form on load by initialising controls and filling the scene, unit, data and
' sampling views in a fixed order, then closes it with an OK or Cancel dialog result.
Option Strict Off
Option Explicit On

Imports Utility
Imports CommonTool
Imports FileUtility
Imports FileUtility.GPTIniUtility
Imports FileUtility.XMLUtility
Imports ProcItemForm.BaseForm
Imports ProcItemForm.IProcItemForm
Imports ProcItemForm.ProcItemForm
Imports ProcessParameter.ProcessParameterData
Imports ProcessParameter.ProcessParameterEditor
Imports FZ_CustomControl

Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

#Region " FORM LOAD"
    Private Sub NormalForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        InitControl()
        tsbNormal.TabControl = tcNormal
        ' Lists are built before the reference unit is selected and the data is refreshed, so
        ' those later steps run against freshly filled lists.
        MakeSceneList()
        RefreshUnitList()
        SelectRefUnitNo()
        RefreshData()
        RefreshSamplingSetting()
        checkCalibrationData()

        ' Runs last, so the schedule shows the state left by every earlier refresh.
        DisplaySchedule()

    End Sub
#End Region


#Region " OK/Cancel "

    ''' <summary>OKボタン押下時</summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' A caller using ShowDialog reads this value after the form closes.
        DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>Cancelボタン押下時</summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

#End Region

End Class
'* EOF
