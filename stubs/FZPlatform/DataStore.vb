' Stand-in for the controller's platform: the store of system, scene and unit data.
' It keeps them in plain INI-style files in one data folder, named by the environment variable
' FZ_DATA_DIR (default: the folder "data" beside the program):
'   system.ini          system data ([section] name=value); [Scene] CurrentScene, SceneCount
'   scene<N>.ini        scene N: [Scene] Title, and one section [Unit<n>] per unit holding
'                       ItemIdent, UnitTitle and the unit's data by name.
' Reads and writes go to the loaded copy; Save writes it to the files, Reload drops the edits.
Imports System.Collections.Generic
Imports System.Globalization

Namespace FZPlatform

    Public Module DataStore

        Public Const ENV_DATA_DIR As String = "FZ_DATA_DIR"
        Public Const KEY_ITEM_IDENT As String = "ItemIdent"
        Public Const KEY_UNIT_TITLE As String = "UnitTitle"
        Public Const SYSTEM_FILE As String = "system.ini"

        Private m_system As IniFile
        Private ReadOnly m_scenes As New Dictionary(Of Integer, IniFile)

        ''' <summary>The data folder: FZ_DATA_DIR, or "data" beside the program.</summary>
        Public Function DataFolder() As String
            Dim folder As String = Environment.GetEnvironmentVariable(ENV_DATA_DIR)
            If String.IsNullOrEmpty(folder) Then folder = Path.Combine(ProgramFolder(), "data")
            Return Path.GetFullPath(folder)
        End Function

        ''' <summary>The program folder (the controller's program folder: bin/).</summary>
        Public Function ProgramFolder() As String
            Return AppDomain.CurrentDomain.BaseDirectory
        End Function

        Public Function SceneFile(ByVal sceneNo As Integer) As String
            Return Path.Combine(DataFolder(), "scene" & sceneNo.ToString() & ".ini")
        End Function

        Public Function SystemIni() As IniFile
            If m_system Is Nothing Then m_system = IniFile.Load(Path.Combine(DataFolder(), SYSTEM_FILE))
            Return m_system
        End Function

        Public Function SceneIni(ByVal sceneNo As Integer) As IniFile
            Dim ini As IniFile = Nothing
            If Not m_scenes.TryGetValue(sceneNo, ini) Then
                ini = IniFile.Load(SceneFile(sceneNo))
                m_scenes(sceneNo) = ini
            End If
            Return ini
        End Function

        ''' <summary>Writes the loaded system and scene data to the data folder.</summary>
        Public Sub Save()
            If m_system IsNot Nothing Then m_system.Save(Path.Combine(DataFolder(), SYSTEM_FILE))
            For Each kv As KeyValuePair(Of Integer, IniFile) In m_scenes
                ' A scene not in use that has no file gets none (nor does a scene number that was only read, e.g. -1).
                If kv.Value.SectionNames.Count > 0 OrElse File.Exists(SceneFile(kv.Key)) Then kv.Value.Save(SceneFile(kv.Key))
            Next
        End Sub

        ''' <summary>Drops every edit not saved: the next read loads the files again.</summary>
        Public Sub Reload()
            m_system = Nothing
            m_scenes.Clear()
        End Sub

        Public Function CurrentSceneNo() As Integer
            Return ToInt(SystemIni().GetValue("Scene", "CurrentScene", "0"))
        End Function

        Public Sub SetCurrentSceneNo(ByVal sceneNo As Integer)
            SystemIni().SetValue("Scene", "CurrentScene", sceneNo.ToString())
        End Sub

        Public Function SceneCount() As Integer
            Return ToInt(SystemIni().GetValue("Scene", "SceneCount", "32"))
        End Function

        Public Function UnitSection(ByVal unitNo As Integer) As String
            Return "Unit" & unitNo.ToString()
        End Function

        ''' <summary>Number of units of a scene: units are numbered from 0 without gaps.</summary>
        Public Function UnitCount(Optional ByVal sceneNo As Integer = -1) As Integer
            Dim ini As IniFile = SceneIni(If(sceneNo < 0, CurrentSceneNo(), sceneNo))
            Dim count As Integer = 0
            While ini.HasSection(UnitSection(count))
                count += 1
            End While
            Return count
        End Function

        Public Function UnitExists(ByVal unitNo As Integer, Optional ByVal sceneNo As Integer = -1) As Boolean
            Return unitNo >= 0 AndAlso SceneIni(If(sceneNo < 0, CurrentSceneNo(), sceneNo)).HasSection(UnitSection(unitNo))
        End Function

        ''' <summary>Reads a unit's value by name; False where the unit or the name is not there.</summary>
        Public Function TryGetUnitValue(ByVal unitNo As Integer, ByVal name As String, ByRef value As String, Optional ByVal sceneNo As Integer = -1) As Boolean
            Return SceneIni(If(sceneNo < 0, CurrentSceneNo(), sceneNo)).TryGetValue(UnitSection(unitNo), name, value)
        End Function

        Public Function GetUnitValue(ByVal unitNo As Integer, ByVal name As String, Optional ByVal sceneNo As Integer = -1) As String
            Dim value As String = ""
            If Not TryGetUnitValue(unitNo, name, value, sceneNo) Then Return ""
            Return value
        End Function

        ''' <summary>True where the unit holds the data name (a unit holds the fixed data set of its item).</summary>
        Public Function UnitHasValue(ByVal unitNo As Integer, ByVal name As String, Optional ByVal sceneNo As Integer = -1) As Boolean
            Dim value As String = ""
            Return TryGetUnitValue(unitNo, name, value, sceneNo)
        End Function

        ''' <summary>While not Nothing, gathers the names of the unit values written (a setting window's Load).</summary>
        Public WrittenNames As HashSet(Of String)

        Public Sub SetUnitValue(ByVal unitNo As Integer, ByVal name As String, ByVal value As String, Optional ByVal sceneNo As Integer = -1)
            WrittenNames?.Add(name)
            SceneIni(If(sceneNo < 0, CurrentSceneNo(), sceneNo)).SetValue(UnitSection(unitNo), name, value)
        End Sub

        Public Function ToDouble(ByVal text As String) As Double
            Dim value As Double
            If Double.TryParse(text, NumberStyles.Float, CultureInfo.InvariantCulture, value) Then Return value
            Return 0
        End Function

        Public Function ToInt(ByVal text As String) As Integer
            Return CInt(Math.Round(ToDouble(text)))
        End Function

        Public Function FromDouble(ByVal value As Double) As String
            Return value.ToString("R", CultureInfo.InvariantCulture)
        End Function

    End Module

End Namespace
