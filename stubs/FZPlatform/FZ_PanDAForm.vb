' Stand-in for the controller's platform: FZ_PanDAForm, the base form of the operator program (104) and of its tools, with the measurement, scene and display API they call, and the event sinks (MeasureInit, MeasureDisp, SceneChange, OptionEvent, ErrorProc) that the platform raises; on the plain data store.
Imports System.Collections.Generic
Imports FZPlatform

Namespace FZ_PanDAForm

    Partial Public Class FZ_PanDAForm
        Inherits FZ_FormBase.FZ_FormBase

        Public Enum ErrorCode
            Success = 0
            Failure = -1
        End Enum

        ''' <summary>How Measure waits (bit flags): wReadImage measures on an image file or a logged image, wNoRefresh keeps the display.</summary>
        <Flags()> Public Enum MeasureWait
            NoWait = 0
            wReadImage = 1
            wNoRefresh = 2
        End Enum

        Public Enum IsRemoteOperationValues
            None = 0
            Pana = 1
        End Enum

        Public Enum OPERATIONMODE
            Local = 0
            Remote = 1
        End Enum

        Public Enum RemoteOperationInfoKind
            RemoteOperationPortName
        End Enum

        Public Const Ope_OFF_LINE As Integer = FZ_FormBase.FZ_FormBase.OperatingMode.offline_single

        Private ReadOnly m_textHandles As New List(Of IntPtr)

#Region "Text tables (per window)"
        ''' <summary>
        ''' Opens the text table of ident and returns its handle. GetText(key) reads the table this
        ''' window opened first of those still open; a table opened for GetText(handle, key) meanwhile
        ''' does not change it.
        ''' </summary>
        Public Shadows Function OpenTextData(ByVal ident As String, Optional ByVal lang As Integer = 0) As IntPtr
            Dim handle As IntPtr = TextTable.Open(ident)
            SyncLock m_textHandles
                m_textHandles.Add(handle)
            End SyncLock
            Return handle
        End Function

        ''' <summary>Closes the table of handle, or without one the table GetText(key) reads.</summary>
        Public Shadows Sub CloseTextData(Optional ByVal handle As IntPtr = Nothing)
            SyncLock m_textHandles
                If handle = IntPtr.Zero Then
                    If m_textHandles.Count > 0 Then m_textHandles.RemoveAt(0)
                Else
                    m_textHandles.Remove(handle)
                End If
            End SyncLock
        End Sub

        Public Shadows Function GetText(ByVal key As String) As String
            SyncLock m_textHandles
                If m_textHandles.Count = 0 Then Return ""
                Return TextTable.GetText(m_textHandles(0), key)
            End SyncLock
        End Function

        Public Shared Shadows Function GetText(ByVal handle As IntPtr, ByVal key As String) As String
            Return TextTable.GetText(handle, key)
        End Function
#End Region

#Region "Controller"
        Public Shared Function IsRemoteOperation() As Integer
            Return DataStore.ToInt(DataStore.SystemIni().GetValue("SystemInfo", "RemoteOperation", "0"))
        End Function

        Public Shared Function GetCoreRANo() As Integer
            Return 0
        End Function

        Public Shared Function GetCoreRACount() As Integer
            Return Math.Max(1, DataStore.ToInt(DataStore.SystemIni().GetValue("SystemInfo", "CoreRACount", "1")))
        End Function

        ''' <summary>Only core RA 0 is there.</summary>
        Public Shared Function SetCurrentCoreRA(ByVal coreRANo As Integer) As Integer
            Return If(coreRANo = 0, ErrorCode.Success, ErrorCode.Failure)
        End Function

        Public Shared Function GetRemoteOperationInfo(ByVal kind As RemoteOperationInfoKind) As String
            Return DataStore.SystemIni().GetValue("SystemInfo", kind.ToString(), "")
        End Function

        ''' <summary>The bounds that option event 508 aligns the window to: [PanDA] AlignmentBounds "x,y,w,h"; -1 where unset.</summary>
        Public Shared Function GetAlignmentData(ByRef bounds As Rectangle) As Integer
            Dim text As String = DataStore.SystemIni().GetValue("PanDA", "AlignmentBounds", "")
            Dim v() As String = text.Split(","c)
            If v.Length <> 4 Then Return ErrorCode.Failure
            bounds = New Rectangle(DataStore.ToInt(v(0)), DataStore.ToInt(v(1)), DataStore.ToInt(v(2)), DataStore.ToInt(v(3)))
            Return ErrorCode.Success
        End Function

        ''' <summary>Versions: kinds 0-15 of this program, 100-115 of the controller (here the same machine).</summary>
        Public Shared Function GetApplicationVersion(ByVal kind As Integer) As String
            Dim program As System.Reflection.Assembly = If(System.Reflection.Assembly.GetEntryAssembly(), GetType(FZ_PanDAForm).Assembly)
            Select Case kind Mod 100
                Case 0
                    Return program.GetName().Name
                Case 1
                    Return program.GetName().Version.ToString()
                Case 2
                    Return System.IO.File.GetLastWriteTime(program.Location).ToString("yyyy/MM/dd")
                Case 10
                    Return Environment.OSVersion.Platform.ToString()
                Case 11
                    Return Environment.OSVersion.Version.ToString()
            End Select
            Return ""
        End Function

        ''' <summary>Restarts the controller: drops the edits not saved and starts the measurement again.</summary>
        Public Shared Sub SystemReset()
            DataStore.Reload()
            Measurement.Clear()
            MeasureInit.RaiseAll()
        End Sub

        ''' <summary>Clears the settings (system and scene data) back to their defaults, in the files too (the reset that follows reads them).</summary>
        Public Shared Sub ClearSettingData()
            Dim sys As IniFile = DataStore.SystemIni()
            For Each name As String In sys.SectionNames
                If name <> "Scene" AndAlso name <> "SystemInfo" Then sys.RemoveSection(name)
            Next
            For no As Integer = 0 To DataStore.SceneCount() - 1
                If IsSceneUsed(no) Then ClearScene(no)
            Next
            DataStore.Save()
        End Sub

        Public Shared Function ScreenCapture(ByVal file As String) As Integer
            Dim form As Form = Form.ActiveForm
            If form Is Nothing AndAlso Application.OpenForms.Count > 0 Then form = Application.OpenForms(0)
            If form Is Nothing Then Return ErrorCode.Failure
            Try
                System.IO.Directory.CreateDirectory(System.IO.Path.GetDirectoryName(LocalPath(file)))
                Using bmp As New Bitmap(form.Width, form.Height)
                    ' What the screen shows of the window (DrawToBitmap draws no panels under Mono).
                    Using g As Graphics = Graphics.FromImage(bmp)
                        g.CopyFromScreen(form.Location, Point.Empty, form.Size)
                    End Using
                    bmp.Save(LocalPath(file), System.Drawing.Imaging.ImageFormat.Bmp)
                End Using
            Catch ex As Exception
                Return ErrorCode.Failure
            End Try
            Return ErrorCode.Success
        End Function

        ''' <summary>Data transfer to the other controller (WithController mode): there is none.</summary>
        Public Shared Function SyncData(ByVal direction As Integer, ByVal kind As Integer) As Integer
            Return ErrorCode.Failure
        End Function

        Public Shared Function NonstopSync() As Integer
            Return ErrorCode.Failure
        End Function
#End Region

#Region "Measurement"
        Public Shared Function MeasureStart() As Integer
            ' A current scene group that this controller does not hold (past its scene-group count) is the environment's error.
            If GetSceneGroupNo() >= GetSceneGroupCount() Then ErrorProc.RaiseAll(ErrorProc.ErrorKind.SceneGroupNo_InvalidEnvironment)
            Measurement.Start()
            Return ErrorCode.Success
        End Function

        Public Shared Function MeasureStop(Optional ByVal mode As Integer = 0) As Integer
            Measurement.StopMeasure()
            Return ErrorCode.Success
        End Function

        Public Shared Function LockMeasureStop(ByVal mode As Integer) As Integer
            Measurement.StopMeasure()
            Return ErrorCode.Success
        End Function

        Public Shared Sub UnlockMeasureStop()
        End Sub

        ''' <summary>Measures on the camera image.</summary>
        Public Shared Function Measure(ByVal wait As MeasureWait) As Integer
            ' The cameras' state: [CameraInfo] cameraError "ch:clk,lval,dma;..."; a value not 0 is a camera not connected.
            For Each entry As String In DataStore.SystemIni().GetValue("CameraInfo", "cameraError", "").Split(";"c)
                Dim values() As String = entry.Substring(entry.IndexOf(":"c) + 1).Split(","c)
                If values.Length > 1 AndAlso Array.Exists(values, Function(v) v.Trim() <> "0") Then
                    ErrorProc.RaiseAll(ErrorProc.ErrorKind.CameraConnectError)
                    Return ErrorCode.Failure
                End If
            Next
            Return Measurement.Run("", wait)
        End Function

        ''' <summary>Measures again on an image file; a file that is not there is reported as the no-file error (44).</summary>
        Public Shared Function Measure(ByVal imageFile As String, ByVal wait As MeasureWait) As Integer
            If IsExistFile(imageFile) = 0 AndAlso IsExistDirectory(imageFile) = 0 Then
                ErrorProc.RaiseAll(ErrorProc.ErrorKind.NOFILE_ERROR)
                Return ErrorCode.Failure
            End If
            Return Measurement.Run(imageFile, wait)
        End Function

        ''' <summary>Measures again on a logged image (0: the newest).</summary>
        Public Shared Function Measure(ByVal loggingIndex As Integer, ByVal wait As MeasureWait) As Integer
            Dim file As String = Measurement.LoggedImage(loggingIndex)
            If file Is Nothing Then Return ErrorCode.Failure
            Return Measurement.Run(file, wait)
        End Function

        ''' <summary>Output of the results: 1 on, 0 off ([Measure] measureOut).</summary>
        Public Shared Function SetMeasureOut(ByVal output As Integer) As Integer
            DataStore.SystemIni().SetValue("Measure", "measureOut", output.ToString())
            Return ErrorCode.Success
        End Function

        Public Shared Function GetMeasureOut() As Integer
            Return DataStore.ToInt(DataStore.SystemIni().GetValue("Measure", "measureOut", "1"))
        End Function

        ''' <summary>The RUN signal: [Measure] runOut.</summary>
        Public Shared Function RunOut(ByVal name As String, ByVal value As Integer) As Integer
            DataStore.SystemIni().SetValue("Measure", "runOut", value.ToString())
            Return ErrorCode.Success
        End Function

        ''' <summary>The error signal; -1 clears it ([Measure] errorOut).</summary>
        Public Shared Function ErrorOut(ByVal name As String, ByVal value As Integer) As Integer
            DataStore.SystemIni().SetValue("Measure", "errorOut", If(value < 0, "0", value.ToString()))
            Return ErrorCode.Success
        End Function

        Public Shared Sub ClearMeasureData()
            Measurement.Clear()
            MeasureDisp.RaiseAll()
        End Sub

        Public Shared Sub ClearImageLogCount()
            Measurement.ClearLog()
        End Sub

        Public Shared Function SaveImage(ByVal loggingIndex As Integer, ByVal file As String) As Integer
            Return Measurement.SaveLoggedImage(loggingIndex, LocalPath(file))
        End Function

        Public Shared Function CopyImageFile(ByVal source As String, ByVal destination As String) As Integer
            Return CopyFile(source, destination)
        End Function

        Public Shared Function GetRegisteredImagePath() As String
            Return GetFzPath(FzPathKind.FZ_GLASS)
        End Function
#End Region

#Region "Data files"
        ''' <summary>Writes the system and scene data to the data folder.</summary>
        Public Shared Function SaveData() As Integer
            Try
                DataStore.Save()
            Catch ex As Exception
                Return ErrorCode.Failure
            End Try
            Return ErrorCode.Success
        End Function

        Public Shared Function SaveSystemData(Optional ByVal file As String = Nothing) As Integer
            If file Is Nothing Then Return SaveData()
            Return SaveIni(DataStore.SystemIni(), file)
        End Function

        Public Shared Function LoadSystemData(ByVal file As String) As Integer
            If IsExistFile(file) = 0 Then Return ErrorCode.Failure
            ReplaceIni(DataStore.SystemIni(), IniFile.Load(LocalPath(file)))
            Return ErrorCode.Success
        End Function

        ''' <summary>A backup: the system data and every scene in one file, sections named "&lt;part&gt;|&lt;section&gt;".</summary>
        Public Shared Function SaveBackupData(ByVal file As String) As Integer
            Dim backup As New IniFile
            CopyInto(DataStore.SystemIni(), backup, "system|")
            For no As Integer = 0 To DataStore.SceneCount() - 1
                If IsSceneUsed(no) Then CopyInto(DataStore.SceneIni(no), backup, "scene" & no.ToString() & "|")
            Next
            Return SaveIni(backup, file)
        End Function

        Public Shared Function LoadBackupData(ByVal file As String) As Integer
            If IsExistFile(file) = 0 Then Return ErrorCode.Failure
            Dim backup As IniFile = IniFile.Load(LocalPath(file))
            ReplaceIni(DataStore.SystemIni(), TakePart(backup, "system|"))
            For no As Integer = 0 To DataStore.SceneCount() - 1
                ReplaceIni(DataStore.SceneIni(no), TakePart(backup, "scene" & no.ToString() & "|"))
            Next
            SceneChange.RaiseAll()
            MeasureInit.RaiseAll()
            Return ErrorCode.Success
        End Function

        Friend Shared Function SaveIni(ByVal ini As IniFile, ByVal file As String) As Integer
            Try
                ini.Save(LocalPath(file))
            Catch ex As Exception
                Return ErrorCode.Failure
            End Try
            Return ErrorCode.Success
        End Function

        ''' <summary>Makes target hold what source holds.</summary>
        Friend Shared Sub ReplaceIni(ByVal target As IniFile, ByVal source As IniFile)
            For Each name As String In target.SectionNames
                target.RemoveSection(name)
            Next
            CopyInto(source, target, "")
        End Sub

        Private Shared Sub CopyInto(ByVal source As IniFile, ByVal target As IniFile, ByVal prefix As String)
            For Each name As String In source.SectionNames
                Dim values As Dictionary(Of String, String) = target.Section(prefix & name)
                For Each kv As KeyValuePair(Of String, String) In source.Section(name)
                    values(kv.Key) = kv.Value
                Next
            Next
        End Sub

        Private Shared Function TakePart(ByVal backup As IniFile, ByVal prefix As String) As IniFile
            Dim part As New IniFile
            For Each name As String In backup.SectionNames
                If name.StartsWith(prefix, StringComparison.OrdinalIgnoreCase) Then
                    Dim values As Dictionary(Of String, String) = part.Section(name.Substring(prefix.Length))
                    For Each kv As KeyValuePair(Of String, String) In backup.Section(name)
                        values(kv.Key) = kv.Value
                    Next
                End If
            Next
            Return part
        End Function
#End Region

#Region "Scenes"
        ''' <summary>A scene is in use when its data holds anything.</summary>
        Friend Shared Function IsSceneUsed(ByVal sceneNo As Integer) As Boolean
            Return DataStore.SceneIni(sceneNo).SectionNames.Count > 0
        End Function

        Public Shared Function ChangeScene(ByVal sceneNo As Integer) As Integer
            If sceneNo < 0 OrElse sceneNo >= DataStore.SceneCount() Then Return ErrorCode.Failure
            DataStore.SetCurrentSceneNo(sceneNo)
            Measurement.Clear()
            SceneChange.RaiseAll()
            MeasureInit.RaiseAll()
            Return ErrorCode.Success
        End Function

        ''' <summary>
        ''' Fills a list with "N.title" of the scenes (kind 0: every scene, 1: the scenes in use) and
        ''' selects the entry of selectNo (-1: the current scene).
        ''' </summary>
        Public Overloads Shared Function GetSceneTitle(ByVal kind As Integer, ByVal list As ListControl, ByVal selectNo As Integer) As Integer
            Dim items As IList = If(TypeOf list Is ComboBox, CType(CType(list, ComboBox).Items, IList), CType(CType(list, ListBox).Items, IList))
            If selectNo < 0 Then selectNo = DataStore.CurrentSceneNo()
            items.Clear()
            Dim selectIndex As Integer = -1
            For no As Integer = 0 To DataStore.SceneCount() - 1
                If kind = 1 AndAlso Not IsSceneUsed(no) Then Continue For
                If no = selectNo Then selectIndex = items.Count
                items.Add(no.ToString() & "." & GetSceneTitle(no))
            Next
            list.SelectedIndex = selectIndex
            Return ErrorCode.Success
        End Function

        ''' <summary>Kind 2: "N.title" of the scenes not in use, "" for those in use.</summary>
        Public Overloads Shared Function GetSceneTitle(ByVal kind As Integer, ByRef titles As String()) As Integer
            Dim result As New List(Of String)
            For no As Integer = 0 To DataStore.SceneCount() - 1
                result.Add(If(IsSceneUsed(no), "", no.ToString() & "." & GetSceneTitle(no)))
            Next
            titles = result.ToArray()
            Return ErrorCode.Success
        End Function

        ''' <summary>The scene number of the selected "N.title" entry (-1: none).</summary>
        Public Shared Function GetSelectedSceneNo(ByVal list As ListControl) As Integer
            Return GetSelectedSceneNo(list.Text)
        End Function

        Public Shared Function GetSelectedSceneNo(ByVal title As String) As Integer
            If title Is Nothing Then Return -1
            Dim pos As Integer = title.IndexOf("."c)
            Dim no As Integer
            If pos < 0 OrElse Not Integer.TryParse(title.Substring(0, pos), no) Then Return -1
            Return no
        End Function

        Public Shared Function GetSceneMaker(ByVal sceneNo As Integer) As String
            Return DataStore.SceneIni(sceneNo).GetValue("Scene", "Maker", "")
        End Function

        Public Shared Function GetSceneDescription(ByVal sceneNo As Integer) As String
            Return DataStore.SceneIni(sceneNo).GetValue("Scene", "Description", "")
        End Function

        Public Shared Function SaveScene(ByVal sceneNo As Integer, ByVal file As String) As Integer
            Return SaveIni(DataStore.SceneIni(sceneNo), file)
        End Function

        Public Shared Function LoadScene(ByVal sceneNo As Integer, ByVal file As String) As Integer
            If IsExistFile(file) = 0 Then Return ErrorCode.Failure
            ReplaceIni(DataStore.SceneIni(sceneNo), IniFile.Load(LocalPath(file)))
            If sceneNo = DataStore.CurrentSceneNo() Then
                SceneChange.RaiseAll()
                MeasureInit.RaiseAll()
            End If
            Return ErrorCode.Success
        End Function

        Public Shared Function CopyScene(ByVal sourceNo As Integer, ByVal destinationNo As Integer) As Integer
            If sourceNo = destinationNo Then Return ErrorCode.Failure
            ReplaceIni(DataStore.SceneIni(destinationNo), DataStore.SceneIni(sourceNo))
            Return ErrorCode.Success
        End Function

        Public Shared Function ClearScene(ByVal sceneNo As Integer) As Integer
            ReplaceIni(DataStore.SceneIni(sceneNo), New IniFile)
            If sceneNo = DataStore.CurrentSceneNo() Then MeasureInit.RaiseAll()
            Return ErrorCode.Success
        End Function
#End Region

#Region "Scene groups"
        ''' <summary>The current scene group ([Scene] CurrentSceneGroup); the scenes of the others are kept in the folder SceneGroup&lt;n&gt; of the data folder.</summary>
        Public Shared Function GetSceneGroupNo() As Integer
            Return DataStore.ToInt(DataStore.SystemIni().GetValue("Scene", "CurrentSceneGroup", "0"))
        End Function

        Public Shared Function GetSceneGroupTitle(ByVal sceneGroupNo As Integer) As String
            Dim title As String = ""
            If GetSceneGroupData(sceneGroupNo, "sceneGroupTitle", title) <> NORMAL_END Then title = "SceneGroup" & sceneGroupNo.ToString()
            Return title
        End Function

        Private Shared Function SceneGroupFolder(ByVal sceneGroupNo As Integer) As String
            Return System.IO.Path.Combine(DataStore.DataFolder(), "SceneGroup" & sceneGroupNo.ToString())
        End Function

        ''' <summary>The scenes of a scene group as one file (sections "scene&lt;n&gt;|&lt;section&gt;").</summary>
        Private Shared Function SceneGroupIni(ByVal sceneGroupNo As Integer) As IniFile
            Dim group As New IniFile
            For no As Integer = 0 To DataStore.SceneCount() - 1
                Dim scene As IniFile
                If sceneGroupNo = GetSceneGroupNo() Then
                    scene = DataStore.SceneIni(no)
                Else
                    scene = IniFile.Load(System.IO.Path.Combine(SceneGroupFolder(sceneGroupNo), "scene" & no.ToString() & ".ini"))
                End If
                CopyInto(scene, group, "scene" & no.ToString() & "|")
            Next
            Return group
        End Function

        Private Shared Sub SetSceneGroupIni(ByVal sceneGroupNo As Integer, ByVal group As IniFile)
            For no As Integer = 0 To DataStore.SceneCount() - 1
                Dim scene As IniFile = TakePart(group, "scene" & no.ToString() & "|")
                If sceneGroupNo = GetSceneGroupNo() Then
                    ReplaceIni(DataStore.SceneIni(no), scene)
                Else
                    Dim file As String = System.IO.Path.Combine(SceneGroupFolder(sceneGroupNo), "scene" & no.ToString() & ".ini")
                    If scene.SectionNames.Count > 0 Then
                        scene.Save(file)
                    ElseIf System.IO.File.Exists(file) Then
                        System.IO.File.Delete(file)
                    End If
                End If
            Next
        End Sub

        Public Shared Function SaveSceneGroup(Optional ByVal sceneGroupNo As Integer = -1, Optional ByVal file As String = Nothing) As Integer
            If sceneGroupNo < 0 Then sceneGroupNo = GetSceneGroupNo()
            If file Is Nothing Then Return SaveData()
            Return SaveIni(SceneGroupIni(sceneGroupNo), file)
        End Function

        Public Shared Function LoadSceneGroup(ByVal sceneGroupNo As Integer, ByVal file As String) As Integer
            If IsExistFile(file) = 0 Then Return ErrorCode.Failure
            Try
                SetSceneGroupIni(sceneGroupNo, IniFile.Load(LocalPath(file)))
            Catch ex As Exception
                Return ErrorCode.Failure
            End Try
            If sceneGroupNo = GetSceneGroupNo() Then
                SceneChange.RaiseAll()
                MeasureInit.RaiseAll()
            End If
            Return ErrorCode.Success
        End Function

        Public Shared Function CopySceneGroup(ByVal sourceNo As Integer, ByVal destinationNo As Integer) As Integer
            If sourceNo = destinationNo Then Return ErrorCode.Failure
            Try
                SetSceneGroupIni(destinationNo, SceneGroupIni(sourceNo))
            Catch ex As Exception
                Return ErrorCode.Failure
            End Try
            Dim title As String = ""
            If GetSceneGroupData(sourceNo, "sceneGroupTitle", title) = NORMAL_END Then SetSceneGroupData(destinationNo, "sceneGroupTitle", title)
            Return ErrorCode.Success
        End Function

        Public Shared Function ClearSceneGroup(ByVal sceneGroupNo As Integer) As Integer
            Try
                SetSceneGroupIni(sceneGroupNo, New IniFile)
            Catch ex As Exception
                Return ErrorCode.Failure
            End Try
            DataStore.SystemIni().RemoveSection(SceneGroupSection(sceneGroupNo))
            Return ErrorCode.Success
        End Function

        ''' <summary>Keeps the scenes of the current group in its folder and takes up those of sceneGroupNo.</summary>
        Public Shared Function ChangeSceneGroup(ByVal sceneGroupNo As Integer, ByVal sceneNo As Integer) As Integer
            If sceneGroupNo < 0 Then Return ErrorCode.Failure
            Dim current As Integer = GetSceneGroupNo()
            If sceneGroupNo <> current Then
                Try
                    Dim leaving As IniFile = SceneGroupIni(current)
                    Dim coming As IniFile = SceneGroupIni(sceneGroupNo)
                    DataStore.SystemIni().SetValue("Scene", "CurrentSceneGroup", sceneGroupNo.ToString())
                    SetSceneGroupIni(current, leaving)
                    SetSceneGroupIni(sceneGroupNo, coming)
                Catch ex As Exception
                    Return ErrorCode.Failure
                End Try
            End If
            Return ChangeScene(sceneNo)
        End Function
#End Region

#Region "Display windows drawn by the controller"
        ''' <summary>The image panes: [ImageWindow] Window&lt;n&gt; = "x,y,w,h,unit,sub,magnification,originX,originY,update,visible".</summary>
        Public Shared Function SetImageWindow(ByVal windowNo As Integer, ByVal x As Integer, ByVal y As Integer, ByVal width As Integer, ByVal height As Integer, ByVal unitNo As Integer, ByVal subNo As Integer, ByVal magnification As Double, ByVal originX As Integer, ByVal originY As Integer, ByVal update As Integer, ByVal visible As Integer) As Integer
            Dim values() As String = {x.ToString(), y.ToString(), width.ToString(), height.ToString(), unitNo.ToString(), subNo.ToString(), DataStore.FromDouble(magnification), originX.ToString(), originY.ToString(), update.ToString(), visible.ToString()}
            DataStore.SystemIni().SetValue("ImageWindow", "Window" & windowNo.ToString(), String.Join(",", values))
            DisplayWindows.RefreshImage(windowNo)
            Return ErrorCode.Success
        End Function

        ''' <summary>Gives the pane's control to the controller, which draws the pane's image into it.</summary>
        Public Shared Function SetImageWindow(ByVal windowNo As Integer, ByVal handle As IntPtr) As Integer
            DisplayWindows.SetImageWindow(windowNo, handle)
            Return ErrorCode.Success
        End Function

        Public Shared Function GetImageWindow(ByVal windowNo As Integer, ByRef x As Integer, ByRef y As Integer, ByRef width As Integer, ByRef height As Integer, ByRef unitNo As Integer, ByRef subNo As Integer, ByRef magnification As Double, ByRef originX As Integer, ByRef originY As Integer, ByRef update As Integer, ByRef visible As Integer) As Integer
            Dim v() As String = DataStore.SystemIni().GetValue("ImageWindow", "Window" & windowNo.ToString(), "").Split(","c)
            If v.Length < 11 Then
                x = 0 : y = 0 : width = 0 : height = 0 : unitNo = 0 : subNo = 0 : magnification = -1 : originX = 0 : originY = 0 : update = 0 : visible = 0
                Return ErrorCode.Failure
            End If
            x = DataStore.ToInt(v(0)) : y = DataStore.ToInt(v(1)) : width = DataStore.ToInt(v(2)) : height = DataStore.ToInt(v(3))
            unitNo = DataStore.ToInt(v(4)) : subNo = DataStore.ToInt(v(5)) : magnification = DataStore.ToDouble(v(6))
            originX = DataStore.ToInt(v(7)) : originY = DataStore.ToInt(v(8)) : update = DataStore.ToInt(v(9)) : visible = DataStore.ToInt(v(10))
            Return ErrorCode.Success
        End Function

        ''' <summary>The zoom of a pane; a fitted pane (magnification &lt; 0) gives the zoom that fits the image into it.</summary>
        Public Shared Function GetImageWindowMagnification(ByVal windowNo As Integer, ByRef magnification As Double) As Integer
            Dim x, y, w, h, unit, subNo, orgX, orgY, upd, vis As Integer
            Dim mag As Double
            Dim ret As Integer = GetImageWindow(windowNo, x, y, w, h, unit, subNo, mag, orgX, orgY, upd, vis)
            If mag < 0 Then
                Dim size As Size = Measurement.ImageSize()
                mag = If(w > 0 AndAlso h > 0, Math.Min(w / size.Width, h / size.Height), 1.0)
            End If
            magnification = mag
            Return ret
        End Function

        Public Shared Function SetJudgeWindow(ByVal handle As IntPtr, ByVal x As Integer, ByVal y As Integer, ByVal fontSize As Integer) As Integer
            DisplayWindows.SetJudgeWindow(handle, New Point(x, y), fontSize)
            Return ErrorCode.Success
        End Function

        Public Shared Sub RefreshJudgeWindow()
            DisplayWindows.RefreshAll()
        End Sub

        Public Shared Function SetTimeWindow(ByVal handle As IntPtr, ByVal x As Integer, ByVal y As Integer, ByVal fontSize As Single) As Integer
            DisplayWindows.SetTimeWindow(handle, New Point(x, y), fontSize)
            Return ErrorCode.Success
        End Function

        Public Shared Sub RefreshTimeWindow()
            DisplayWindows.RefreshAll()
        End Sub

        ''' <summary>The text window shows the results of one unit: [PanDA] TextWindowUnit "unit,active".</summary>
        Public Shared Function SetTextWindow(ByVal unitNo As Integer, ByVal active As Integer) As Integer
            DataStore.SystemIni().SetValue("PanDA", "TextWindowUnit", unitNo.ToString() & "," & active.ToString())
            DisplayWindows.RefreshAll()
            Return ErrorCode.Success
        End Function

        Public Shared Function SetTextWindow(ByVal handle As IntPtr) As Integer
            DisplayWindows.SetTextWindow(handle)
            Return ErrorCode.Success
        End Function

        Public Shared Function GetTextWindow(ByRef unitNo As Integer, ByRef active As Integer) As Integer
            Dim v() As String = DataStore.SystemIni().GetValue("PanDA", "TextWindowUnit", "0,1").Split(","c)
            unitNo = DataStore.ToInt(v(0))
            active = If(v.Length > 1, DataStore.ToInt(v(1)), 1)
            Return ErrorCode.Success
        End Function

        Public Shared Sub RefreshTextWindow()
            DisplayWindows.RefreshAll()
        End Sub

        Private Shared s_displayUnitNo As Integer = -1

        ''' <summary>The unit whose results and image the windows show.</summary>
        Public Shared Function GetDisplayUnitNo() As Integer
            Return s_displayUnitNo
        End Function

        Public Shared Function SetDisplayUnitNo(ByVal unitNo As Integer) As Integer
            s_displayUnitNo = unitNo
            DisplayWindows.RefreshAll()
            Return ErrorCode.Success
        End Function
#End Region

    End Class

    ''' <summary>The base of the sinks of the controller's events: the events are raised on the thread of userForm.</summary>
    Public MustInherit Class EventSink
        Private Shared ReadOnly s_sinks As New List(Of WeakReference)
        Public userForm As Form
        ''' <summary>Posts an event without arguments from another thread.</summary>
        Private ReadOnly m_post As New SinglePost

        Protected Sub New()
            SyncLock s_sinks
                s_sinks.Add(New WeakReference(Me))
            End SyncLock
        End Sub

        Protected MustOverride Sub Fire(ByVal args As Object())

        ''' <summary>Raises the event on each live sink of type T that has a window to run on.</summary>
        Protected Shared Sub RaiseOn(Of T As EventSink)(ByVal ParamArray args As Object())
            Dim sinks As New List(Of T)
            SyncLock s_sinks
                s_sinks.RemoveAll(Function(w) Not w.IsAlive)
                For Each w As WeakReference In s_sinks
                    Dim sink As T = TryCast(w.Target, T)
                    If sink IsNot Nothing Then sinks.Add(sink)
                Next
            End SyncLock
            For Each sink As T In sinks
                Dim form As Form = sink.userForm
                If form Is Nothing OrElse form.IsDisposed Then Continue For
                If form.InvokeRequired Then
                    If Not form.IsHandleCreated Then Continue For
                    If args.Length > 0 Then
                        form.BeginInvoke(New Action(Of Object())(AddressOf sink.Fire), New Object() {args})
                    Else
                        sink.m_post.Post(form, Sub() sink.Fire(args))
                    End If
                Else
                    sink.Fire(args)
                End If
            Next
        End Sub
    End Class

    Public Class MeasureInit
        Inherits EventSink
        Public Event MeasureInit()
        Protected Overrides Sub Fire(ByVal args As Object())
            RaiseEvent MeasureInit()
        End Sub
        Friend Shared Sub RaiseAll()
            RaiseOn(Of MeasureInit)()
        End Sub
    End Class

    Public Class MeasureDisp
        Inherits EventSink
        Public Event MeasureDisp()
        Protected Overrides Sub Fire(ByVal args As Object())
            RaiseEvent MeasureDisp()
        End Sub
        Friend Shared Sub RaiseAll()
            RaiseOn(Of MeasureDisp)()
        End Sub
    End Class

    Public Class SceneChange
        Inherits EventSink
        Public Event SceneChange()
        Protected Overrides Sub Fire(ByVal args As Object())
            RaiseEvent SceneChange()
        End Sub
        Friend Shared Sub RaiseAll()
            RaiseOn(Of SceneChange)()
        End Sub
    End Class

    Public Class OptionEvent
        Inherits EventSink
        Public Event OptionEvent(ByVal eventNo As Integer, ByVal parameter As Integer)
        Protected Overrides Sub Fire(ByVal args As Object())
            RaiseEvent OptionEvent(CInt(args(0)), CInt(args(1)))
        End Sub
        Friend Shared Sub RaiseAll(ByVal eventNo As Integer, ByVal parameter As Integer)
            RaiseOn(Of OptionEvent)(eventNo, parameter)
        End Sub
    End Class

    Public Class ErrorProc
        Inherits EventSink

        ''' <summary>
        ''' The errors of the controller. The program's windows name several of them under more than one
        ''' name; the names of one error share its number (ErrorProc/ErrorKind000nn of the system data).
        ''' </summary>
        Public Enum ErrorKind
            SystemError = 0
            FanError = 1
            FAN_ERROR = 1
            CoreRAConnectionError = 2
            USB_ERROR = 2
            TimeOverError = 3
            TIMEOVER_ERROR = 3
            UwfOverlayExhausted = 4
            OVERLAY_ECEED_ERROR = 4
            CameraConnectError = 10
            CAMERA_NOCONNECT = 10
            ERR_KIND_CAMERA = 10
            CameraConnectError2 = 11
            CAMERA_DISCONNECT = 11
            CameraConnectError_camPort = 12
            MULTI_CAMERA_NOCONNECT = 12
            MainLightError = 13
            LIGHTBAR_ERROR = 13
            ViewSampleError = 20
            SAMPLEVIEW_ERROR = 20
            ParallelCancel = 30
            PARALLEL_ERROR = 30
            ViewSampleErrorPLC = 31
            SAMPLEVIEW_ERRORPLC = 31
            CameraCurrentError = 32
            PARALLEL_CURRENT_ERROR = 32
            DATALOAD_ERROR = 40
            RAMDiskError = 41
            DATASYNC_ERROR = 41
            GID_ERROR = 42
            SwitchGroup_Measuring = 43
            SWITCHACQGROUP_ERROR = 43
            SwitchGroupFailed = 44
            NOFILE_ERROR = 44
            ChangeScene = 45
            USBNOUSE_ERROR = 45
            SwitchGroup = 46
            SceneGroupNo_InvalidEnvironment = 47
            COMMUNICATION_ERROR = 50
            METER_NOCONNECT = 51
            DataLoggingError = 60
            PLCLinkError = 61
            UwfOverlayError = 62
        End Enum

        Public Event ErrorProc(ByVal kind As ErrorKind)
        Protected Overrides Sub Fire(ByVal args As Object())
            RaiseEvent ErrorProc(CType(args(0), ErrorKind))
        End Sub
        Friend Shared Sub RaiseAll(ByVal kind As ErrorKind)
            RaiseOn(Of ErrorProc)(kind)
        End Sub
    End Class

    Namespace CommonMain
        ''' <summary>The camera information of the controller (section CameraInfo of the system data).</summary>
        Public Class CameraInfo
        End Class
    End Namespace

End Namespace
