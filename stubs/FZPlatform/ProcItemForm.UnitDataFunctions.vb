' Stand-in for the controller's platform: the unit data of the setting window as functions, and
' the report of an error the window caught.
Namespace ProcItemForm

    Partial Public Class ProcItemForm

        Public Function GetUnitDataN(ByVal dataName As String) As Double
            Return UnitDataN(dataName)
        End Function

        Public Function GetUnitDataS(ByVal dataName As String) As String
            Return UnitDataS(dataName)
        End Function

        ''' <summary>Tells the user of an error the window caught.</summary>
        Public Sub DspErrMsg(ByVal ex As Exception)
            System.Diagnostics.Trace.WriteLine(ex.ToString())
            MessageBox.Show(Me, ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Sub

    End Class

End Namespace
