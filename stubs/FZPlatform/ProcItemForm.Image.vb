' Stand-in for the controller's platform: the figures and the camera image of the unit that a
' processing item's setting window edits. The camera image is a blank image of [SystemInfo]
' ImageWidth x ImageHeight (640 x 480 where unset), monochrome unless [SystemInfo] ImageColor is 1.
Imports FZPlatform

Namespace ProcItemForm

    ''' <summary>The pixel format of a camera image (GetImageFormat).</summary>
    Public Enum IMAGE_BITS
        IMG_8BIT = 0
        IMG_24BIT = 1
    End Enum

    Partial Public Class ProcItemForm

        ''' <summary>The most figures a region of a processing item holds.</summary>
        Public Const MAXREGION As Integer = 8

        Public Function GetUnitFigure(ByVal figNo As Integer, ByRef kind As Integer, ByRef data() As Integer) As Integer
            Return FZ_FormBase.FZ_FormBase.GetUnitFigure(unitNo, figNo, kind, data)
        End Function

        Public Function SetUnitFigure(ByVal figNo As Integer, ByRef data() As Integer) As Integer
            Return FZ_FormBase.FZ_FormBase.SetUnitFigure(unitNo, figNo, data)
        End Function

        ''' <summary>The format of the image of camera imageNo: 0 monochrome, 1 colour.</summary>
        Public Function GetImageFormat(ByVal imageNo As Integer) As Integer
            Return DataStore.ToInt(DataStore.SystemIni().GetValue("SystemInfo", "ImageColor", "0"))
        End Function

        ''' <summary>The size of the image of camera imageNo; 0 when known.</summary>
        Public Function GetImageSize(ByVal imageNo As Integer, ByRef width As Integer, ByRef height As Integer) As Integer
            Dim size As System.Drawing.Size = Measurement.ImageSize()
            width = size.Width
            height = size.Height
            Return FZ_FormBase.FZ_FormBase.NORMAL_END
        End Function

        ''' <summary>Takes the camera image again with the unit's settings: the blank image stays as it is.</summary>
        Public Sub ImageUpdate()
        End Sub

    End Class

End Namespace
