' Stand-in for the controller's platform: the device information that 082 EcatMpuUpDate reads:
' the model code ([SystemInfo] ModelCode of the system data: 0 the standard model, 8 the T9 model).
Imports FZPlatform

Namespace EcatDeviceInfo

    Public NotInheritable Class ModelInfo

        Public Shared Function GetModelCode() As Integer
            Return DataStore.ToInt(DataStore.SystemIni().GetValue("SystemInfo", "ModelCode", "0"))
        End Function

    End Class

End Namespace
