' Stand-in for the controller's platform: the test measurement a setting window runs on an image file
' of its list (plain: the scene's units are run on the stored data, no image processing). What the
' device measures of a unit on the image is what the data folder's file "Unit<unitNo>.<image file name>.txt"
' holds (name=value lines, e.g. Unit64.part2.bmp.txt).
Imports FZPlatform

Namespace FZ_PanDAForm

    Partial Public Class FZ_PanDAForm

        ''' <summary>Measures once on imageFile; mode and units name how and which units the window shows.</summary>
        Public Shared Function TestMeasure(ByVal imageFile As String, ByVal mode As Integer, ByVal units() As Integer) As Integer
            Dim result As Integer = Measure(imageFile, MeasureWait.wReadImage)
            If result <> ErrorCode.Success Then Return result
            For unitNo As Integer = 0 To DataStore.UnitCount() - 1
                FZ_FormBase.FZ_FormBase.SetDeviceResults(unitNo, System.IO.Path.GetFileName(LocalPath(imageFile)))
            Next
            Return result
        End Function

    End Class

End Namespace
