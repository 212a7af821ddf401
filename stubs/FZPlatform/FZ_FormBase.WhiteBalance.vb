' Stand-in for the controller's platform: the camera image taken again after a camera's settings
' changed. There is no camera: the blank image stays as it is. A camera reports the white balance
' set on it: the unit's "_whiteBalance" (value,min,max,step of red/green/blue) follows
' whiteBalanceR/G/B.
Imports FZPlatform

Namespace FZ_FormBase

    Partial Public Class FZ_FormBase

        Public Shared Sub ImageUpdate()
        End Sub

        ''' <summary>Where dataName (already stored) is a colour's white balance, the unit reports it as that colour's value in "_whiteBalance".</summary>
        Private Shared Sub WhiteBalanceReport(ByVal unitNo As Integer, ByVal dataName As String, ByVal value As Double)
            Dim colour As Integer = Array.IndexOf(New String() {"whiteBalanceR", "whiteBalanceG", "whiteBalanceB"}, dataName)
            Dim report As String = ""
            If colour < 0 OrElse Not DataStore.TryGetUnitValue(unitNo, "_whiteBalance", report) OrElse report = "" Then Return
            Dim groups() As String = report.Split("/"c)
            Dim fields() As String = groups(colour).Split(","c)
            fields(0) = value.ToString("0.000", System.Globalization.CultureInfo.InvariantCulture)
            groups(colour) = String.Join(",", fields)
            DataStore.SetUnitValue(unitNo, "_whiteBalance", String.Join("/", groups))
        End Sub

    End Class

End Namespace
