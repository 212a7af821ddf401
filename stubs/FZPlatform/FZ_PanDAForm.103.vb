' Stand-in for the controller's platform: the test measurement a setting window runs on an image file
' of its list (plain: the scene's units are run on the stored data, no image processing).
Namespace FZ_PanDAForm

    Partial Public Class FZ_PanDAForm

        ''' <summary>Measures once on imageFile; mode and units name how and which units the window shows.</summary>
        Public Shared Function TestMeasure(ByVal imageFile As String, ByVal mode As Integer, ByVal units() As Integer) As Integer
            Return Measure(imageFile, MeasureWait.wReadImage)
        End Function

    End Class

End Namespace
