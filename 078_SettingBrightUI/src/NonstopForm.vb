''' <summary>
''' Shows a dialog for the brightness judgement limits and the last measured brightness values, all
''' read from unit data when it loads. OK writes only the limit values back under the same keys, and
''' Cancel writes nothing. The per-colour R, G and B panel is shown only for a colour camera
''' setting. The OK and Cancel buttons follow whichever tab is selected.
''' </summary>
Public Class NonstopForm

    Private Sub NonstopForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        tabMenu1.Text = GetText("GrpJudgeSetting")
        Me.btnOK.Text = GetText("OK")
        Me.btnCancel.Text = GetText("Cancel")
        tsbNonstop.TabControl = tcNonstop

        ' The colour group is made visible only when this setting equals 1; any other value leaves
        ' its designer visibility as it is.
        If get_UnitDataN("cameraColor") = 1 Then
            GroupPanel2.Visible = True
        End If

        '==================================================================================
        'リミットボックスに値の反映
        valsetLowerBright.Value = get_UnitDataN("lowerCount")
        lmtBright.LowValue = get_UnitDataN("lowerAverage")
        lmtBright.UppValue = get_UnitDataN("upperAverage")
        limBrightR.LowValue = get_UnitDataN("lowerAverageR")
        limBrightR.UppValue = get_UnitDataN("upperAverageR")
        limBrightG.LowValue = get_UnitDataN("lowerAverageG")
        limBrightG.UppValue = get_UnitDataN("upperAverageG")
        limBrightB.LowValue = get_UnitDataN("lowerAverageB")
        limBrightB.UppValue = get_UnitDataN("upperAverageB")

        'ラベルに判定結果の反映
        lblCountVal.Text = Format(get_UnitDataN("count"), "0.0000")
        lblBright.Text = Format(get_UnitDataN("average"), "0.0000")
        lblBrightR.Text = Format(get_UnitDataN("averageR"), "0.0000")
        lblBrightG.Text = Format(get_UnitDataN("averageG"), "0.0000")
        lblBrightB.Text = Format(get_UnitDataN("averageB"), "0.0000")
        '==================================================================================
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        set_UnitDataN("lowerCount", valsetLowerBright.Value)
        set_UnitDataN("lowerAverage", lmtBright.LowValue)
        set_UnitDataN("upperAverage", lmtBright.UppValue)
        set_UnitDataN("lowerAverageR", limBrightR.LowValue)
        set_UnitDataN("upperAverageR", limBrightR.UppValue)
        set_UnitDataN("lowerAverageG", limBrightG.LowValue)
        set_UnitDataN("upperAverageG", limBrightG.UppValue)
        set_UnitDataN("lowerAverageB", limBrightB.LowValue)
        set_UnitDataN("upperAverageB", limBrightB.UppValue)
        ' DialogResult is set before Close so the caller can tell OK from Cancel.
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub
    Private Sub tcNonstop_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tcNonstop.SelectedIndexChanged
        Dim index As Integer = tcNonstop.SelectedIndex

        ' SelectedIndex is -1 when no tab is selected, so that case is skipped.
        If index >= 0 Then
            ' A control has only one parent, so adding the buttons here moves them off the
            ' previous tab page.
            tcNonstop.TabPages(index).Controls.Add(Me.btnOK)
            tcNonstop.TabPages(index).Controls.Add(Me.btnCancel)
        End If
    End Sub

End Class
