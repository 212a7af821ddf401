''' <summary>
''' Starts the program by asking the unit setup which form type to show, running that form until it
''' closes, then ending the setup.
''' </summary>
Module Main

    Public Sub Main()
        StartUnitForm()
    End Sub

    Public Sub StartUnitForm()
        Select Case ProcItemForm.Initialize.BeginSetupUnit()
            Case ApplicationGUIType._UNIT_FORM
                'ユニットTypeによるフォームの処理
                Application.Run(New NormalForm)
            Case ApplicationGUIType._Nonstop_FORM
                'ユニットTypeによるフォームの処理
                Application.Run(New NonstopForm)
        End Select

        ' Runs only after the chosen form closes, or at once if neither form type matched.
        ProcItemForm.Initialize.EndSetupUnit()
    End Sub

End Module
