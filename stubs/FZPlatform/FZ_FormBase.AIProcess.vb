' Stand-in for the controller's platform: the AI processes of the fine matching analysis item, which
' the device runs when a UI sets their start flag to 1 ("learningData.create.start",
' "settingOptimization.process.start"). The device's computation is not here: a process ends at once
' (its progress 100, result 1, cancel 0) with the results that the data folder's file
' "Unit<unitNo>.<process>.txt" holds (name=value lines, e.g. Unit64.settingOptimization.process.txt),
' and the learning writes its model file ("learningData.saveFileName", the list of its images).
Imports FZPlatform

Namespace FZ_FormBase

    Partial Public Class FZ_FormBase

        ''' <summary>True where dataName=value starts an AI process of the unit, which then has run.</summary>
        Private Shared Function DeviceProcess(ByVal unitNo As Integer, ByVal dataName As String, ByVal value As Double) As Boolean
            If value <> 1 OrElse (dataName <> "learningData.create.start" AndAlso dataName <> "settingOptimization.process.start") Then Return False
            Dim process As String = dataName.Substring(0, dataName.Length - ".start".Length)
            For Each name As String In {".progress", ".progress.imageLogging", ".progress.learning", ".progress.dataSaving", ".result", ".cancel"}
                If DataStore.UnitHasValue(unitNo, process & name) Then DataStore.SetUnitValue(unitNo, process & name, If(name = ".result", "1", If(name = ".cancel", "0", "100")))
            Next
            SetDeviceResults(unitNo, process)
            If process = "learningData.create" Then
                Dim images As New System.Collections.Generic.List(Of String)
                For i As Integer = 0 To DataStore.ToInt(DataStore.GetUnitValue(unitNo, "learningData.imageFileList.number")) - 1
                    images.Add(DataStore.GetUnitValue(unitNo, "learningData.imageFileList.property" & i.ToString("000")))
                Next
                Try
                    System.IO.File.WriteAllLines(LocalPath(GetAbsolutePath(DataStore.GetUnitValue(unitNo, "learningData.saveFileName"))), images.ToArray())
                Catch ex As Exception
                    DataStore.SetUnitValue(unitNo, "learningData.create.result", "3")
                End Try
            End If
            Return True
        End Function

        ''' <summary>Sets the unit's values that the data folder's file "Unit&lt;unitNo&gt;.&lt;name&gt;.txt" holds (name=value lines), where the unit holds the name.</summary>
        Friend Shared Sub SetDeviceResults(ByVal unitNo As Integer, ByVal name As String)
            Dim results As String = System.IO.Path.Combine(DataStore.DataFolder(), "Unit" & unitNo.ToString() & "." & name & ".txt")
            If Not System.IO.File.Exists(results) Then Return
            For Each line As String In System.IO.File.ReadAllLines(results)
                Dim pair() As String = line.Split(New Char() {"="c}, 2)
                If pair.Length = 2 AndAlso DataStore.UnitHasValue(unitNo, pair(0)) Then DataStore.SetUnitValue(unitNo, pair(0), pair(1))
            Next
        End Sub

    End Class

End Namespace
