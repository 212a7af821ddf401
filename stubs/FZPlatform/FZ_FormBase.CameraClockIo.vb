' Stand-in for the controller's platform: the members the system settings program (105) calls.
' The cameras connected are listed in system.ini [CameraConnect] Camera<n>=<type name>; the
' controller clock is this machine's clock shifted by [SystemInfo] ControllerTimeOffset (seconds),
' which SetTime writes. An I/O module's line ends in a loopback plug: what SendData sends on a module,
' ReceiveData receives back from it.
Imports FZPlatform

Namespace FZ_FormBase

    Partial Public Class FZ_FormBase

        ''' <summary>The clocks SetTime and GetTime reach.</summary>
        Public Enum TimeKind
            ControllerTime
        End Enum

        ''' <summary>A date and time, field by field.</summary>
        Public Structure SystemTime
            Public Year As Integer
            Public Month As Integer
            Public Day As Integer
            Public Hour As Integer
            Public Minute As Integer
            Public Second As Integer
        End Structure

        ''' <summary>The system-info bits of the controller's communication.</summary>
        Public Enum SystemInfo_1
            SystemInfo_COMMUNICATION_IP = 64
        End Enum

        ''' <summary>The adapter names of the controller's two LAN ports.</summary>
        Public Const LAN_PORT1 As String = "LAN1"
        Public Const LAN_PORT2 As String = "LAN2"

        ''' <summary>The type name of the camera connected as cameraNo; "" where none is.</summary>
        Public Shared Function GetCameraType(ByVal cameraNo As Integer, ByVal kind As Integer) As String
            Return DataStore.SystemIni().GetValue("CameraConnect", "Camera" & cameraNo.ToString(), "")
        End Function

        Public Shared Function GetTime(ByVal kind As TimeKind, ByRef time As SystemTime) As Integer
            Dim now As Date = Date.Now.AddSeconds(DataStore.ToDouble(DataStore.SystemIni().GetValue("SystemInfo", "ControllerTimeOffset", "0")))
            time = New SystemTime With {.Year = now.Year, .Month = now.Month, .Day = now.Day, .Hour = now.Hour, .Minute = now.Minute, .Second = now.Second}
            Return NORMAL_END
        End Function

        Public Shared Function SetTime(ByVal kind As TimeKind, ByRef time As SystemTime) As Integer
            Dim target As New Date(time.Year, time.Month, time.Day, time.Hour, time.Minute, time.Second)
            DataStore.SystemIni().SetValue("SystemInfo", "ControllerTimeOffset", CLng((target - Date.Now).TotalSeconds).ToString())
            Return NORMAL_END
        End Function

        ''' <summary>The bytes sent on each I/O module, not yet received back.</summary>
        Private Shared ReadOnly s_loopback As New Dictionary(Of String, List(Of Byte))

        Public Shared Function SendData(ByVal ioModule As String, ByRef data As Byte(), ByVal length As Integer, ByVal target As String, ByVal timeout As Integer) As Integer
            SyncLock s_loopback
                If Not s_loopback.ContainsKey(ioModule) Then s_loopback(ioModule) = New List(Of Byte)
                s_loopback(ioModule).AddRange(data.Take(length))
            End SyncLock
            Return NORMAL_END
        End Function

        Public Shared Function ReceiveData(ByVal ioModule As String, ByRef data As Byte(), ByRef length As Integer, ByVal target As String, ByVal timeout As Integer) As Integer
            SyncLock s_loopback
                Dim line As List(Of Byte) = Nothing
                data = If(s_loopback.TryGetValue(ioModule, line), line.ToArray(), New Byte() {})
                length = data.Length
                s_loopback.Remove(ioModule)
            End SyncLock
            Return NORMAL_END
        End Function

    End Class

End Namespace
