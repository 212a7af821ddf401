''' <summary>
''' Runs setup, shows the form type that setup returns until the form closes, then ends setup.
''' </summary>
Module Main

	Sub Main()

		' Any other returned type opens no form, but EndSetupUnit still runs afterwards.
		Select Case ProcItemForm.Initialize.BeginSetupUnit()
            Case ProcItemForm.PROGRAM_TYPE.NORMAL
				Application.Run(New NormalForm)

            Case ProcItemForm.PROGRAM_TYPE.NONSTOP
				Application.Run(New NonstopForm)

		End Select

		' ÂêÑ¥¼¯Õâ•¥¡Õ›·¤Ïïˆ
		ProcItemForm.Initialize.EndSetupUnit()

	End Sub


End Module
