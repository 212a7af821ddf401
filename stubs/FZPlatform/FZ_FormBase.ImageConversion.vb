' Stand-in for the controller's platform: the image conversion the image file save dialog (076) calls.
' A logged measurement holds one image (the measured file, or the blank camera image); an image file
' holds one image where it loads as a picture. Format codes: 0 BMP, 10000 + quality JPEG, 20000 + level PNG.
Imports System.Drawing
Imports System.Drawing.Imaging
Imports FZPlatform

Namespace FZ_FormBase

    Partial Public Class FZ_FormBase

        ''' <summary>The number of images of a logged measurement (0: the newest).</summary>
        Public Shared Function GetImageCount(ByVal loggingIndex As Integer) As Integer
            Return If(Measurement.LoggedImage(loggingIndex) Is Nothing, 0, 1)
        End Function

        ''' <summary>The number of images an image file holds (0 where it is none).</summary>
        Public Shared Function GetImageCount(ByVal file As String) As Integer
            Try
                Using img As Image = Image.FromFile(LocalPath(file))
                    Return 1
                End Using
            Catch ex As Exception
                Return 0
            End Try
        End Function

        ''' <summary>Writes image imageNo of a logged measurement to a file in the given format.</summary>
        Public Shared Function ConvertImageFile(ByVal loggingIndex As Integer, ByVal dest As String, ByVal imageNo As Integer, ByVal format As Integer) As Integer
            Dim temp As String = System.IO.Path.GetTempFileName()
            Try
                If imageNo <> 0 OrElse Measurement.SaveLoggedImage(loggingIndex, temp) <> 0 Then Return ERROR_END
                Return ConvertImageFile(temp, dest, imageNo, format)
            Finally
                System.IO.File.Delete(temp)
            End Try
        End Function

        ''' <summary>Writes image imageNo of an image file to a file in the given format.</summary>
        Public Shared Function ConvertImageFile(ByVal file As String, ByVal dest As String, ByVal imageNo As Integer, ByVal format As Integer) As Integer
            If imageNo <> 0 Then Return ERROR_END
            Try
                Using img As New Bitmap(LocalPath(file))
                    If format >= 10000 AndAlso format <= 10100 Then
                        Dim jpeg As ImageCodecInfo = Array.Find(ImageCodecInfo.GetImageEncoders(), Function(c) c.FormatID = ImageFormat.Jpeg.Guid)
                        Using quality As New EncoderParameters(1)
                            quality.Param(0) = New EncoderParameter(Encoder.Quality, CLng(format - 10000))
                            img.Save(LocalPath(dest), jpeg, quality)
                        End Using
                    ElseIf format >= 20000 AndAlso format <= 20009 Then
                        img.Save(LocalPath(dest), ImageFormat.Png)
                    ElseIf format = 0 Then
                        img.Save(LocalPath(dest), ImageFormat.Bmp)
                    Else
                        Return ERROR_END
                    End If
                End Using
            Catch ex As Exception
                Return ERROR_END
            End Try
            Return NORMAL_END
        End Function

    End Class

End Namespace
