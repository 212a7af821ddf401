' Stand-in for the controller's platform: the parts of FZ_FormBase's shared API that the operator program (104) calls (system, global and profile data, paths, files, programs, access control), on the plain data store.
Imports System.Collections.Generic
Imports System.Diagnostics
Imports FZPlatform

Namespace FZ_FormBase

    Partial Public Class FZ_FormBase

        Public Enum FzPathKind
            Normal
            FZ0PATH
            FlashZilla
            InstallPath
            USB
            Real
            CoreRA
            RAPath
            CurrentFolder
            Execute
            Data_Folder
            FZData
            Macro
            SETTING
            SETTING_USER_SETTING
            SystemsDirectory
            FZ_PATH_System
            PATH_COREPATH
            FZ_GLASS
            FZ_PanDA
            Net
            LayoutDirectory
            LayoutRoot
            PathMedPackage
            SCENE_DATA
            TABS_DATA
            Root
            fzPath
            iniPath
            macroPath
            pathData
            FirstFolderPath
            DATA_FOLDER_PATH
            System
            RamPath
            UsbPath
            CorePath
        End Enum

        Public Enum SystemInfoKind
            RunMode
            UWFOverlay
            VeryVeryAdvanced
            CustomerKind
            DriveInfo
            USB_Status
            HardwareID
            HardwareFunctionList
            CheckUsbDrive
            ModelType
            SystemVersion
            TypeOnAF
            Inspect
            USE_CAMERA_NO_MAX
            FZVersion
            OFFLINE_FLAG
            SYS_ACTMODE
            FS_SYSTEM_CAMTYPE
            UI_JiBo
            CoaxiaLinkCamNum
            FZ_CTRL_INFO
            Capability
            SystemType
            STS_COMMUNICATION
            IoModuleUseInfo
            SystemBitData
            IO_MODULE_INFO
            ModelCode
            Hardware_Option
            SupportedFeature
            machineKind
            SIA_CFG1
        End Enum

        Public Enum OperatingMode
            Normal = 0
            NonStopStorage2
            LineSupervisory
            ObserveMode
            PanelAdjustment
            ColorAdjustment
            WithController
            RemoteOperation
            Remote_Editing
            offline_single
            offline_dual
            online_single
            online_dual
            SemiEA
            Maintenance
            ONLINE_MODE
            MultiLine
            goRobot
            Run
            Release
            OPE_MODE_PAUSE
            Software
            OPERATING_MODE_SLAVE
            Teaching
            OPERATING_MODE_RUN
            RunMode
            GAI
            Inspection
            CoreControl
            Runnning
            Offline = offline_single
            Online = online_single
        End Enum

        Public Enum MemoryInfoKind
            PagedSystemMemory
            WorkingSet
            UwfOverlayRemain
        End Enum

        Public Enum ImageLogInfoKind
            CountAll
            LOGGINGIMAGE
        End Enum

        Public Enum UnitInfoKind
            CameraNo
            PicLayerNum
            uni_Last_UnitNo
        End Enum

        ''' <summary>The edges of a window being moved or sized (bit flags, as the windows' mouse modes hold them); All moves the whole window.</summary>
        Public Enum FormMove
            None = 0
            Left = &H1
            Right = &H10
            Top = &H100
            Bottom = &H1000
            All = &H10000
        End Enum

        ''' <summary>Where the write filter keeps its overlay (SystemInfoKind.UWFOverlay).</summary>
        Public Enum UwfOverlay
            Ram = 0
            Disk = 1
        End Enum

        <Flags()> Public Enum CustomerKindFlags
            None = 0
            appMX2 = 1
        End Enum

        Private Shared ReadOnly s_globalData As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        Private Shared s_loginAccount As String = Nothing

#Region "System, global, scene and profile data"
        ''' <summary>Registers a system data value with its default: an existing value stays.</summary>
        Public Shared Function AddSystemData(ByVal section As String, ByVal key As String, ByVal value As String) As Integer
            Dim text As String = Nothing
            If Not DataStore.SystemIni().TryGetValue(section, key, text) Then DataStore.SystemIni().SetValue(section, key, value)
            Return NORMAL_END
        End Function

        ''' <summary>Data shared by the programs while the controller runs (not saved).</summary>
        Public Shared Function GetGlobalData(ByVal key As String, ByRef value As String) As Integer
            SyncLock s_globalData
                Dim text As String = Nothing
                If Not s_globalData.TryGetValue(key, text) Then Return ERROR_END
                value = text
            End SyncLock
            Return NORMAL_END
        End Function

        Public Shared Function SetGlobalData(ByVal key As String, ByVal value As String) As Integer
            SyncLock s_globalData
                s_globalData(key) = value
            End SyncLock
            Return NORMAL_END
        End Function

        Public Shared Function GetSceneData(ByVal sceneNo As Integer, ByVal key As String, ByRef value As String) As Integer
            Dim text As String = Nothing
            If Not DataStore.SceneIni(If(sceneNo < 0, DataStore.CurrentSceneNo(), sceneNo)).TryGetValue("Scene", key, text) Then Return ERROR_END
            value = text
            Return NORMAL_END
        End Function

        ''' <summary>Setting sceneTemplate creates the scene: empty ("") or from the template file (FZ_PanDA\SceneTemplate or the tabs folder).</summary>
        Public Shared Function SetSceneData(ByVal sceneNo As Integer, ByVal key As String, ByVal value As String) As Integer
            If sceneNo < 0 Then sceneNo = DataStore.CurrentSceneNo()
            If key = "sceneTemplate" Then
                Dim template As New IniFile
                If value <> "" Then
                    Dim file As String = LocalPath(System.IO.Path.Combine(GetFzPath(FzPathKind.FZ_PanDA), "SceneTemplate", value))
                    If Not System.IO.File.Exists(file) Then file = LocalPath(System.IO.Path.Combine(GetFzPath(FzPathKind.TABS_DATA), value))
                    If Not System.IO.File.Exists(file) Then Return ERROR_END
                    template = IniFile.Load(file)
                End If
                FZ_PanDAForm.FZ_PanDAForm.ReplaceIni(DataStore.SceneIni(sceneNo), template)
            End If
            DataStore.SceneIni(sceneNo).SetValue("Scene", key, value)
            Return NORMAL_END
        End Function

        ''' <summary>Scene group data: section [SceneGroup&lt;n&gt;] of the system data (-1: the current group).</summary>
        Public Shared Function GetSceneGroupData(ByVal sceneGroupNo As Integer, ByVal key As String, ByRef value As String) As Integer
            Return GetSystemData(SceneGroupSection(sceneGroupNo), key, value)
        End Function

        Public Shared Function SetSceneGroupData(ByVal sceneGroupNo As Integer, ByVal key As String, ByVal value As String) As Integer
            Return SetSystemData(SceneGroupSection(sceneGroupNo), key, value)
        End Function

        Friend Shared Function SceneGroupSection(ByVal sceneGroupNo As Integer) As String
            If sceneGroupNo < 0 Then sceneGroupNo = DataStore.ToInt(DataStore.SystemIni().GetValue("Scene", "CurrentSceneGroup", "0"))
            Return "SceneGroup" & sceneGroupNo.ToString()
        End Function

        ''' <summary>Reads every name=value of a section of an INI-style file; count is the number read (-1: no such file).</summary>
        Public Shared Function GetProfileData(ByVal file As String, ByVal section As String, ByRef names As ArrayList, ByRef values As ArrayList, ByRef count As Integer) As Integer
            If names Is Nothing Then names = New ArrayList
            If values Is Nothing Then values = New ArrayList
            count = 0
            Dim path As String = LocalPath(file)
            If Not System.IO.File.Exists(path) Then
                count = -1
                Return ERROR_END
            End If
            Dim ini As IniFile = IniFile.Load(path)
            If ini.HasSection(section) Then
                For Each kv As KeyValuePair(Of String, String) In ini.Section(section)
                    names.Add(kv.Key)
                    values.Add(kv.Value)
                Next
            End If
            count = names.Count
            Return NORMAL_END
        End Function

        Public Shared Function SetProfileData(ByVal file As String, ByVal section As String, ByVal name As String, ByVal value As String) As Integer
            Dim path As String = LocalPath(file)
            Try
                Dim ini As IniFile = IniFile.Load(path)
                ini.SetValue(section, name, value)
                ini.Save(path)
            Catch ex As Exception
                Return ERROR_END
            End Try
            Return NORMAL_END
        End Function
#End Region

#Region "Paths and files"
        ''' <summary>A path as the code writes it (Windows separators) as this machine takes it.</summary>
        Friend Shared Function LocalPath(ByVal path As String) As String
            If path Is Nothing Then Return ""
            Return path.Replace("\"c, System.IO.Path.DirectorySeparatorChar)
        End Function

        Private Shared Function WithSeparator(ByVal folder As String) As String
            If Not folder.EndsWith(System.IO.Path.DirectorySeparatorChar) Then folder &= System.IO.Path.DirectorySeparatorChar
            Return folder
        End Function

        ''' <summary>
        ''' The program folder (bin/) for the program paths; the data folder, or a folder in it,
        ''' for the data paths. Each ends with a separator.
        ''' </summary>
        Public Shared Function GetFzPath(ByVal kind As FzPathKind) As String
            Select Case kind
                Case FzPathKind.CoreRA, FzPathKind.RAPath, FzPathKind.CurrentFolder, FzPathKind.Real, FzPathKind.PATH_COREPATH
                    Return WithSeparator(DataStore.ProgramFolder())
                Case FzPathKind.USB
                    Return WithSeparator(System.IO.Path.Combine(DataStore.DataFolder(), "USBDisk"))
                Case FzPathKind.FZ0PATH, FzPathKind.FlashZilla, FzPathKind.InstallPath, FzPathKind.Normal, FzPathKind.Data_Folder, FzPathKind.FZData, FzPathKind.SystemsDirectory, FzPathKind.FZ_PATH_System, FzPathKind.Root
                    Return WithSeparator(DataStore.DataFolder())
                Case FzPathKind.Net, FzPathKind.FZ_PanDA, FzPathKind.Macro, FzPathKind.LayoutRoot, FzPathKind.PathMedPackage, FzPathKind.LayoutDirectory
                    Return WithSeparator(System.IO.Path.Combine(DataStore.DataFolder(), "PanDA"))
                Case FzPathKind.SETTING, FzPathKind.SETTING_USER_SETTING
                    Return WithSeparator(System.IO.Path.Combine(DataStore.DataFolder(), "Setting"))
                Case FzPathKind.FZ_GLASS
                    Return WithSeparator(System.IO.Path.Combine(DataStore.DataFolder(), "Image"))
                Case FzPathKind.SCENE_DATA, FzPathKind.TABS_DATA
                    Return WithSeparator(System.IO.Path.Combine(DataStore.DataFolder(), "Scene"))
                Case FzPathKind.fzPath
                    Return WithSeparator(DataStore.DataFolder())
                Case FzPathKind.macroPath
                    Return WithSeparator(System.IO.Path.Combine(DataStore.DataFolder(), "PanDA"))
                Case FzPathKind.CorePath
                    ' The core's settings folder: CoreRA in the data folder (its parent holds the lines' SettingData<n>).
                    Return WithSeparator(System.IO.Directory.CreateDirectory(System.IO.Path.Combine(DataStore.DataFolder(), "CoreRA")).FullName)
                Case FzPathKind.RamPath
                    Return WithSeparator(DataStore.DataFolder())
                Case FzPathKind.UsbPath
                    Return WithSeparator(System.IO.Path.Combine(DataStore.DataFolder(), "USBDisk"))
            End Select
            Return WithSeparator(DataStore.DataFolder())
        End Function

        Public Shared Function GetCoreRAPath() As String
            Return GetFzPath(FzPathKind.CoreRA)
        End Function

        Public Shared Function GetAbsolutePath(ByVal path As String) As String
            ' A drive of the controller (<RAMDisk>, <USBDisk>, ...) is the folder of that name in the data folder.
            Dim drive As System.Text.RegularExpressions.Match = System.Text.RegularExpressions.Regex.Match(path, "^<(\w+)>")
            If drive.Success Then Return System.IO.Path.Combine(DataStore.DataFolder(), drive.Groups(1).Value) & path.Substring(drive.Length)
            If System.IO.Path.IsPathRooted(LocalPath(path)) Then Return path
            Return System.IO.Path.Combine(GetCoreRAPath(), path)
        End Function

        ''' <summary>1 where the file exists, else 0.</summary>
        Public Shared Function IsExistFile(ByVal path As String) As Integer
            Return If(System.IO.File.Exists(LocalPath(path)), 1, 0)
        End Function

        Public Shared Function IsExistDirectory(ByVal path As String) As Integer
            Return If(System.IO.Directory.Exists(LocalPath(path)), 1, 0)
        End Function

        Public Shared Function CreateDirectory(ByVal path As String) As Integer
            Try
                System.IO.Directory.CreateDirectory(LocalPath(path))
            Catch ex As Exception
                Return ERROR_END
            End Try
            Return NORMAL_END
        End Function

        ''' <summary>Copies a file (overwriting) or a whole folder.</summary>
        Public Shared Function CopyFile(ByVal source As String, ByVal destination As String) As Integer
            Try
                Dim src As String = LocalPath(source)
                Dim dst As String = LocalPath(destination)
                If System.IO.Directory.Exists(src) Then
                    Microsoft.VisualBasic.FileIO.FileSystem.CopyDirectory(src, dst, True)
                Else
                    Dim folder As String = System.IO.Path.GetDirectoryName(dst)
                    If folder <> "" Then System.IO.Directory.CreateDirectory(folder)
                    System.IO.File.Copy(src, dst, True)
                End If
            Catch ex As Exception
                Return ERROR_END
            End Try
            Return NORMAL_END
        End Function

        ''' <summary>Removes a file or a whole folder.</summary>
        Public Shared Function RemoveFile(ByVal path As String) As Integer
            Try
                Dim p As String = LocalPath(path)
                If System.IO.Directory.Exists(p) Then
                    System.IO.Directory.Delete(p, True)
                ElseIf System.IO.File.Exists(p) Then
                    System.IO.File.Delete(p)
                Else
                    Return ERROR_END
                End If
            Catch ex As Exception
                Return ERROR_END
            End Try
            Return NORMAL_END
        End Function

        ''' <summary>
        ''' Lists the entries matching a pattern ("folder\*.bmp"): mode 1 files, 2 folders, 4 and 8 also
        ''' hidden and system ones. Each entry is "name\size\last write time".
        ''' </summary>
        Public Shared Function GetFileList(ByVal pattern As String, ByVal mode As Integer, ByRef list As String()) As Integer
            Dim result As New List(Of String)
            Try
                Dim p As String = LocalPath(pattern)
                Dim folder As String = System.IO.Path.GetDirectoryName(p)
                Dim mask As String = System.IO.Path.GetFileName(p)
                If mask = "" Then mask = "*"
                If mask = "*.*" Then mask = "*"
                If System.IO.Directory.Exists(folder) Then
                    Dim info As New System.IO.DirectoryInfo(folder)
                    Dim hidden As Boolean = (mode And &HC) <> 0
                    If (mode And 1) <> 0 Then
                        For Each f As System.IO.FileInfo In info.GetFiles(mask)
                            If Not hidden AndAlso (f.Attributes And (System.IO.FileAttributes.Hidden Or System.IO.FileAttributes.System)) <> 0 Then Continue For
                            result.Add(f.Name & "\" & f.Length.ToString() & "\" & f.LastWriteTime.ToString("yyyy/MM/dd HH:mm:ss"))
                        Next
                    End If
                    If (mode And 2) <> 0 Then
                        For Each d As System.IO.DirectoryInfo In info.GetDirectories(mask)
                            If Not hidden AndAlso (d.Attributes And (System.IO.FileAttributes.Hidden Or System.IO.FileAttributes.System)) <> 0 Then Continue For
                            result.Add(d.Name & "\0\" & d.LastWriteTime.ToString("yyyy/MM/dd HH:mm:ss"))
                        Next
                    End If
                End If
            Catch ex As Exception
                list = result.ToArray()
                Return ERROR_END
            End Try
            list = result.ToArray()
            Return NORMAL_END
        End Function

        ''' <summary>The drive letters of the controller: its system drive C and, while the folder USBDisk of the data folder is there, the USB disk E (an empty list would mean a CE controller).</summary>
        Public Shared Function GetDriveList(ByRef drives As String()) As Integer
            drives = If(System.IO.Directory.Exists(GetFzPath(FzPathKind.USB)), New String() {"C", "E"}, New String() {"C"})
            Return NORMAL_END
        End Function

        ''' <summary>Fetches a file of the controller into a local file (both are local here).</summary>
        Public Shared Function GetFile(ByVal source As String, ByVal destination As String) As Integer
            Return CopyFile(source, destination)
        End Function

        Public Shared Function PutFile(ByVal source As String, ByVal destination As String) As Integer
            Return CopyFile(source, destination)
        End Function
#End Region

#Region "Programs"
        Private Shared Function StartProgram(ByVal file As String, ByVal arguments As String) As Process
            Dim path As String = LocalPath(file)
            If Not System.IO.Path.IsPathRooted(path) Then path = System.IO.Path.Combine(GetCoreRAPath(), path)
            If Not System.IO.File.Exists(path) Then Return Nothing
            Dim info As ProcessStartInfo
            If Type.GetType("Mono.Runtime") IsNot Nothing AndAlso path.EndsWith(".exe", StringComparison.OrdinalIgnoreCase) Then
                info = New ProcessStartInfo("mono", """" & path & """ " & arguments)
            Else
                info = New ProcessStartInfo(path, arguments)
            End If
            info.UseShellExecute = False
            info.WorkingDirectory = System.IO.Path.GetDirectoryName(path)
            Return Process.Start(info)
        End Function

        ''' <summary>Runs a program and waits for its end; its exit code, or -1 where it cannot start.</summary>
        Public Shared Function Execute(ByVal file As String, ByVal arguments As String) As Integer
            Try
                Using p As Process = StartProgram(file, arguments)
                    If p Is Nothing Then Return ERROR_END
                    ReleaseMouseCapture()
                    p.WaitForExit()
                    DataStore.Reload()
                    Return p.ExitCode
                End Using
            Catch ex As Exception
                Return ERROR_END
            End Try
        End Function

        ''' <summary>Starts a program without waiting; once it ends, the data are read again as it left them.</summary>
        Public Shared Function Execute2(ByVal file As String, ByVal arguments As String) As Integer
            Try
                Dim p As Process = StartProgram(file, arguments)
                If p Is Nothing Then Return ERROR_END
                If Application.OpenForms.Count > 0 Then p.SynchronizingObject = Application.OpenForms(0)
                AddHandler p.Exited, Sub(sender, e) DataStore.Reload()
                p.EnableRaisingEvents = True
            Catch ex As Exception
                Return ERROR_END
            End Try
            Return NORMAL_END
        End Function

        ''' <summary>
        ''' Setup of a unit: saves the data, runs the unit's UI program (bin/&lt;ItemIdent&gt;_UI.exe
        ''' &lt;unitNo&gt; &lt;mode&gt;), waits for it and reads the data it saved.
        ''' </summary>
        Public Shared Function SetupUnit(ByVal unitNo As Integer, ByVal mode As Integer) As Integer
            If Not DataStore.UnitExists(unitNo) Then Return ERROR_END
            Dim exe As String = GetUnitItemIdent(unitNo) & "_UI.exe"
            If IsExistFile(System.IO.Path.Combine(GetCoreRAPath(), exe)) = 0 Then Return ERROR_END
            DataStore.Save()
            If Execute(exe, unitNo.ToString() & " " & mode.ToString()) = ERROR_END Then Return ERROR_END
            Return NORMAL_END
        End Function

        Public Shared Function ShowHelp(ByVal key As String) As Integer
            Return ERROR_END
        End Function
#End Region

#Region "Controller information"
        ''' <summary>The controller's settings of kind: [SystemInfo] of the system data (0 where unset).</summary>
        Public Shared Function GetSystemInfo(ByVal kind As SystemInfoKind) As Integer
            Return DataStore.ToInt(DataStore.SystemIni().GetValue("SystemInfo", kind.ToString(), "0"))
        End Function

        Public Shared Function GetOperatingMode() As OperatingMode
            Return CType(GetSystemInfoValue("OperatingMode"), OperatingMode)
        End Function

        Private Shared Function GetSystemInfoValue(ByVal key As String) As Integer
            Return DataStore.ToInt(DataStore.SystemIni().GetValue("SystemInfo", key, "0"))
        End Function

        ''' <summary>Memory figures in MB of this process (the overlay: the free space of the data folder's disk).</summary>
        Public Shared Function GetMemoryInfo(ByVal kind As MemoryInfoKind) As Integer
            Select Case kind
                Case MemoryInfoKind.WorkingSet
                    Return CInt(Environment.WorkingSet \ (1024 * 1024))
                Case MemoryInfoKind.PagedSystemMemory
                    Return CInt(Process.GetCurrentProcess().PagedSystemMemorySize64 \ (1024 * 1024))
                Case MemoryInfoKind.UwfOverlayRemain
                    Try
                        Return CInt(Math.Min(Integer.MaxValue, New System.IO.DriveInfo(DataStore.DataFolder()).AvailableFreeSpace \ (1024 * 1024)))
                    Catch ex As Exception
                        Return Integer.MaxValue
                    End Try
            End Select
            Return 0
        End Function

        Public Shared Function GetIoModuleIdent(ByVal moduleNo As Integer) As String
            Return DataStore.SystemIni().GetValue("IoModule", "ioIdent" & moduleNo.ToString(), "")
        End Function

        Public Shared Function GetUnitInfo(ByVal unitNo As Integer, ByVal kind As UnitInfoKind) As Integer
            If kind = UnitInfoKind.uni_Last_UnitNo Then Return LastUnitNo(unitNo)
            Return DataStore.ToInt(DataStore.GetUnitValue(unitNo, kind.ToString()))
        End Function
#End Region

#Region "Access control"
        ''' <summary>
        ''' 1 where the function or layout may be used, 0 where it asks for a login: it is listed with a
        ''' nonzero level in [AccessControl] of the system data and nobody is logged in.
        ''' </summary>
        Public Shared Function CheckAccessControl(ByVal name As String) As Integer
            If DataStore.ToInt(DataStore.SystemIni().GetValue("AccessControl", name, "0")) = 0 Then Return 1
            If s_loginAccount IsNot Nothing Then Return 1
            Return 0
        End Function

        ''' <summary>0 and the account logged in, or -1 where nobody is logged in.</summary>
        Public Shared Function GetUserLoginInfo(ByRef account As String) As Integer
            If s_loginAccount Is Nothing Then Return ERROR_END
            account = s_loginAccount
            Return NORMAL_END
        End Function

        ''' <summary>Logs an account in: the password must match [AccessControl] User_&lt;account&gt; of the system data.</summary>
        Public Shared Function UserLogin(ByVal account As String, ByVal password As String) As Integer
            Dim stored As String = Nothing
            If Not DataStore.SystemIni().TryGetValue("AccessControl", "User_" & account, stored) OrElse stored <> password Then Return ERROR_END
            s_loginAccount = account
            RaiseOptionEvent(1, 0)
            Return NORMAL_END
        End Function

        Public Shared Sub UserLogout()
            s_loginAccount = Nothing
            RaiseOptionEvent(1, 0)
        End Sub
#End Region

#Region "Events, measurement results and logging"
        ''' <summary>Raises an option event on the program's windows (FZ_PanDAForm.OptionEvent).</summary>
        Public Shared Function RaiseOptionEvent(ByVal eventNo As Integer, ByVal parameter As Integer) As Integer
            FZ_PanDAForm.OptionEvent.RaiseAll(eventNo, parameter)
            Return NORMAL_END
        End Function

        ''' <summary>1 OK, -1 NG, 0 not measured.</summary>
        Public Shared Function GetUnitJudge(ByVal unitNo As Integer) As Integer
            Return Measurement.UnitJudge(unitNo)
        End Function

        Public Shared Function GetTotalJudge() As Integer
            Return Measurement.TotalJudge()
        End Function

        Public Shared Function GetImageLogInfo(ByVal kind As ImageLogInfoKind) As Integer
            Return Measurement.LogCount()
        End Function

        ''' <summary>Saves the image of the newest measurement to a file.</summary>
        Public Shared Function ImageLogging(ByVal file As String) As Integer
            Return Measurement.SaveLoggedImage(0, LocalPath(file))
        End Function
#End Region

#Region "Language"
        ''' <summary>The language of the texts: [Configuration] language (jpn, eng, ...).</summary>
        Public Shared Function GetLanguage() As String
            Return DataStore.SystemIni().GetValue("Configuration", "language", "eng")
        End Function

        ''' <summary>
        ''' A text given in several languages ("\jpn\text\eng\text\") in the current language (else the
        ''' first); any other text as it is.
        ''' </summary>
        Public Shared Function GetLanguageString(ByVal text As String) As String
            If text Is Nothing OrElse Not text.StartsWith("\") Then Return text
            Dim parts() As String = text.Trim("\"c).Split("\"c)
            If parts.Length < 2 Then Return text
            For i As Integer = 0 To parts.Length - 2 Step 2
                If String.Equals(parts(i), GetLanguage(), StringComparison.OrdinalIgnoreCase) Then Return parts(i + 1)
            Next
            Return parts(1)
        End Function
#End Region

    End Class

    ''' <summary>The pane in which the controller draws an image (FZ_PanDAForm.SetImageWindow).</summary>
    Public Class ImageWindowM
        Inherits System.Windows.Forms.UserControl
    End Class

    ''' <summary>
    ''' A macro program of a window: its lines, subroutines ("*NAME" up to RETURN) and variables. It runs
    ''' assignments (name = number, "text" or name) and END; any other statement is an error (-1).
    ''' </summary>
    Public Class Macro_UI
        Implements IDisposable

        Public Const RESULT_END As Integer = 6
        Private m_lines As New List(Of String)
        Private ReadOnly m_variables As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)

        Public Sub New(ByVal program As String, ByVal mode As Integer)
            If Not String.IsNullOrEmpty(program) Then m_lines.AddRange(program.Replace(vbCr, "").Split(CChar(vbLf)))
        End Sub

        Public Function LoadProgram(ByVal file As String) As Integer
            Dim path As String = FZ_FormBase.LocalPath(file)
            If Not System.IO.File.Exists(path) Then Return FZ_FormBase.ERROR_END
            m_lines = New List(Of String)(System.IO.File.ReadAllLines(path))
            Return FZ_FormBase.NORMAL_END
        End Function

        Public Function SaveProgram(ByVal file As String) As Integer
            Dim path As String = FZ_FormBase.LocalPath(file)
            System.IO.Directory.CreateDirectory(System.IO.Path.GetDirectoryName(path))
            System.IO.File.WriteAllLines(path, m_lines.ToArray())
            Return FZ_FormBase.NORMAL_END
        End Function

        ''' <summary>The subroutine names; option 0 leaves out repeats.</summary>
        Public Function GetSubroutineList(ByRef list As String(), ByVal [option] As Integer) As Integer
            Dim names As New List(Of String)
            For Each line As String In m_lines
                Dim t As String = line.Trim()
                If t.StartsWith("*") AndAlso t.Length > 1 Then
                    Dim name As String = t.Substring(1).Trim()
                    If [option] <> 0 OrElse Not names.Contains(name) Then names.Add(name)
                End If
            Next
            list = names.ToArray()
            Return FZ_FormBase.NORMAL_END
        End Function

        Public Function SetVariable(ByVal name As String, ByVal data As Object) As Integer
            m_variables(name) = data
            Return FZ_FormBase.NORMAL_END
        End Function

        Public Function GetVariable(ByVal name As String, ByRef data As Object) As Integer
            If Not m_variables.TryGetValue(name, data) Then Return FZ_FormBase.ERROR_END
            Return FZ_FormBase.NORMAL_END
        End Function

        Public Function DirectExecute(ByVal commandLine As String) As Integer
            Return Execute(commandLine)
        End Function

        Public Function GotoSubroutine(ByVal labelName As String) As Integer
            Dim start As Integer = m_lines.FindIndex(Function(l) String.Equals(l.Trim(), "*" & labelName, StringComparison.OrdinalIgnoreCase))
            If start < 0 Then Return FZ_FormBase.ERROR_END
            For i As Integer = start + 1 To m_lines.Count - 1
                Dim t As String = m_lines(i).Trim()
                If String.Equals(t, "RETURN", StringComparison.OrdinalIgnoreCase) Then Return FZ_FormBase.NORMAL_END
                Dim result As Integer = Execute(t)
                If result <> FZ_FormBase.NORMAL_END Then Return result
            Next
            Return FZ_FormBase.NORMAL_END
        End Function

        Public Function CallSubroutine(ByVal labelName As String, ByRef arguments As Object()) As Integer
            Return GotoSubroutine(labelName)
        End Function

        Private Function Execute(ByVal statement As String) As Integer
            Dim t As String = statement.Trim()
            If t = "" OrElse t.StartsWith("'") Then Return FZ_FormBase.NORMAL_END
            If String.Equals(t, "END", StringComparison.OrdinalIgnoreCase) Then Return RESULT_END
            Dim pos As Integer = t.IndexOf("="c)
            If pos <= 0 Then Return FZ_FormBase.ERROR_END
            Dim name As String = t.Substring(0, pos).Trim()
            Dim expr As String = t.Substring(pos + 1).Trim()
            Dim number As Double
            If expr.Length >= 2 AndAlso expr.StartsWith("""") AndAlso expr.EndsWith("""") Then
                m_variables(name) = expr.Substring(1, expr.Length - 2)
            ElseIf Double.TryParse(expr, Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, number) Then
                m_variables(name) = number
            ElseIf m_variables.ContainsKey(expr) Then
                m_variables(name) = m_variables(expr)
            Else
                Return FZ_FormBase.ERROR_END
            End If
            Return FZ_FormBase.NORMAL_END
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            m_variables.Clear()
        End Sub
    End Class

End Namespace
