' Stand-in for the controller's platform: FZ_FormBase, the base form of the platform's windows
' and the holder of its shared API (unit, scene and system data; text tables), working on the
' plain data store of this stand-in (FZPlatform.DataStore).
Imports FZPlatform

Namespace FZ_FormBase

    Partial Public Class FZ_FormBase
        Inherits System.Windows.Forms.Form

        Public Const NORMAL_END As Integer = 0
        Public Const ERROR_END As Integer = -1

        Private Shared s_textHandle As IntPtr = IntPtr.Zero

#Region "Text tables"
        ''' <summary>Opens the text table of ident; GetText(key) reads from the last table opened.</summary>
        Public Shared Function OpenTextData(ByVal ident As String, Optional ByVal lang As Integer = 0) As IntPtr
            s_textHandle = TextTable.Open(ident)
            Return s_textHandle
        End Function

        Public Shared Sub CloseTextData(Optional ByVal handle As IntPtr = Nothing)
        End Sub

        Public Shared Function GetText(ByVal handle As IntPtr, ByVal key As String) As String
            Return TextTable.GetText(handle, key)
        End Function

        Public Shared Function GetText(ByVal key As String) As String
            Return TextTable.GetText(s_textHandle, key)
        End Function
#End Region

#Region "Unit data"
        Public Shared Function GetUnitData(ByVal unitNo As Integer, ByVal dataName As String, ByRef value As Double) As Integer
            Dim text As String = ""
            If dataName = "delete" OrElse dataName = "deleteAll" Then DictionaryCommand(unitNo, dataName)
            If Not DataStore.TryGetUnitValue(unitNo, dataName, text) Then Return ERROR_END
            value = DataStore.ToDouble(text)
            Return NORMAL_END
        End Function

        Public Shared Function GetUnitData(ByVal unitNo As Integer, ByVal dataName As String, ByRef value As Integer) As Integer
            Dim number As Double
            Dim result As Integer = GetUnitData(unitNo, dataName, number)
            If result = NORMAL_END Then value = CInt(Math.Round(number))
            Return result
        End Function

        Public Shared Function GetUnitData(ByVal unitNo As Integer, ByVal dataName As String, ByRef value As String) As Integer
            Dim text As String = ""
            If Not DataStore.TryGetUnitValue(unitNo, dataName, text) Then Return ERROR_END
            value = text
            Return NORMAL_END
        End Function

        Public Shared Function SetUnitData(ByVal unitNo As Integer, ByVal dataName As String, ByVal value As Double) As Integer
            If DeviceProcess(unitNo, dataName, value) Then Return NORMAL_END
            If Not DataStore.UnitHasValue(unitNo, dataName) Then Return ERROR_END
            DataStore.SetUnitValue(unitNo, dataName, DataStore.FromDouble(value))
            DictionaryCommand(unitNo, dataName)
            WhiteBalanceReport(unitNo, dataName, value)
            Return NORMAL_END
        End Function

        Public Shared Function SetUnitData(ByVal unitNo As Integer, ByVal dataName As String, ByVal value As Integer) As Integer
            Return SetUnitData(unitNo, dataName, CDbl(value))
        End Function

        Public Shared Function SetUnitData(ByVal unitNo As Integer, ByVal dataName As String, ByVal value As String) As Integer
            Dim result As Integer
            If MacroFileCommand(unitNo, dataName, value, result) Then Return result
            If DictionaryFileCommand(unitNo, dataName, value, result) Then Return result
            If Not DataStore.UnitHasValue(unitNo, dataName) Then Return ERROR_END
            DataStore.SetUnitValue(unitNo, dataName, value)
            Return NORMAL_END
        End Function

        Public Shared Function GetUnitItemIdent(ByVal unitNo As Integer) As String
            Return GetUnitItemIdent(-1, unitNo)
        End Function

        ' The two-number forms take the scene first, as their callers pass it.
        Public Shared Function GetUnitItemIdent(ByVal sceneNo As Integer, ByVal unitNo As Integer) As String
            Return DataStore.GetUnitValue(unitNo, DataStore.KEY_ITEM_IDENT, sceneNo)
        End Function

        Public Shared Function GetUnitTitle(ByVal unitNo As Integer) As String
            Return GetUnitTitle(-1, unitNo)
        End Function

        Public Shared Function GetUnitTitle(ByVal sceneNo As Integer, ByVal unitNo As Integer) As String
            Return DataStore.GetUnitValue(unitNo, DataStore.KEY_UNIT_TITLE, sceneNo)
        End Function

        Public Shared Function GetUnitCount() As Integer
            Return DataStore.UnitCount()
        End Function
#End Region

#Region "Scene and system data"
        Public Shared Function GetSceneNo() As Integer
            Return DataStore.CurrentSceneNo()
        End Function

        Public Shared Function GetSceneCount() As Integer
            Return DataStore.SceneCount()
        End Function

        Public Shared Function GetSceneTitle(ByVal sceneNo As Integer) As String
            Return DataStore.SceneIni(sceneNo).GetValue("Scene", "Title", "Scene " & sceneNo.ToString())
        End Function

        Public Shared Function GetSystemData(ByVal section As String, ByVal key As String, ByRef value As String) As Integer
            Dim text As String = ""
            If Not DataStore.SystemIni().TryGetValue(section, key, text) Then Return ERROR_END
            value = text
            Return NORMAL_END
        End Function

        Public Shared Function SetSystemData(ByVal section As String, ByVal key As String, ByVal value As String) As Integer
            Dim result As Integer
            If MacroIOCommand(section, key, value, result) Then Return result
            DataStore.SystemIni().SetValue(section, key, value)
            Return NORMAL_END
        End Function
#End Region

    End Class

End Namespace
