' Stand-in for the controller's platform: editing the unit flow of a scene (the flow editor, 054).
' The units of a scene are the sections [Unit0], [Unit1], ... of its file, numbered without gaps:
' inserting, deleting, moving and copying a unit renumbers the sections after it. A folder is a
' unit "FolderStart" closed by a unit "FolderEnd"; uni_Last_UnitNo is the number of the folder's end.
' The controller keeps its edits where every program sees them; here each edit is written to the
' data files at once (the flow editor is a program of its own, FZ_PanDA reads the files after it).
Imports System.Collections.Generic
Imports FZPlatform

Namespace FZ_FormBase

    Partial Public Class FZ_FormBase

        Private Const FOLDER_START As String = "FolderStart"
        Private Const FOLDER_END As String = "FolderEnd"

        ''' <summary>The number of the FolderEnd that closes the folder starting at unitNo; -1 where unitNo starts no folder.</summary>
        Private Shared Function LastUnitNo(ByVal unitNo As Integer) As Integer
            If GetUnitItemIdent(unitNo) <> FOLDER_START Then Return -1
            Dim level As Integer = 0
            For no As Integer = unitNo To DataStore.UnitCount() - 1
                Select Case GetUnitItemIdent(no)
                    Case FOLDER_START : level += 1
                    Case FOLDER_END : level -= 1
                End Select
                If level = 0 Then Return no
            Next
            Return -1
        End Function

        ''' <summary>The sections of a scene's units, in order.</summary>
        Private Shared Function UnitSections(ByVal ini As IniFile, ByVal count As Integer) As List(Of Dictionary(Of String, String))
            Dim list As New List(Of Dictionary(Of String, String))
            For no As Integer = 0 To count - 1
                list.Add(New Dictionary(Of String, String)(ini.Section(DataStore.UnitSection(no)), StringComparer.OrdinalIgnoreCase))
            Next
            Return list
        End Function

        ''' <summary>Writes the units back as [Unit0] ... of the current scene and saves the data.</summary>
        Private Shared Sub WriteUnits(ByVal units As List(Of Dictionary(Of String, String)))
            Dim ini As IniFile = DataStore.SceneIni(DataStore.CurrentSceneNo())
            Dim old As Integer = DataStore.UnitCount()
            For no As Integer = 0 To Math.Max(old, units.Count) - 1
                ini.RemoveSection(DataStore.UnitSection(no))
            Next
            For no As Integer = 0 To units.Count - 1
                Dim section As Dictionary(Of String, String) = ini.Section(DataStore.UnitSection(no))
                For Each kv As KeyValuePair(Of String, String) In units(no)
                    section(kv.Key) = kv.Value
                Next
            Next
            DataStore.Save()
        End Sub

        Private Shared Function CurrentUnits() As List(Of Dictionary(Of String, String))
            Return UnitSections(DataStore.SceneIni(DataStore.CurrentSceneNo()), DataStore.UnitCount())
        End Function

        ''' <summary>Inserts a unit of the item at unitNo (unitNo = the unit count appends). It holds the data set of the item as a unit of the same item in the scene holds it.</summary>
        Public Shared Function InsertUnit(ByVal unitNo As Integer, ByVal itemIdent As String) As Integer
            Dim units As List(Of Dictionary(Of String, String)) = CurrentUnits()
            If unitNo < 0 OrElse unitNo > units.Count OrElse String.IsNullOrEmpty(itemIdent) Then Return ERROR_END
            Dim unit As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            Dim model As Dictionary(Of String, String) = units.Find(Function(u) u.ContainsKey(DataStore.KEY_ITEM_IDENT) AndAlso u(DataStore.KEY_ITEM_IDENT) = itemIdent)
            If model IsNot Nothing Then unit = New Dictionary(Of String, String)(model, StringComparer.OrdinalIgnoreCase)
            unit(DataStore.KEY_ITEM_IDENT) = itemIdent
            unit(DataStore.KEY_UNIT_TITLE) = itemIdent
            units.Insert(unitNo, unit)
            WriteUnits(units)
            Return NORMAL_END
        End Function

        Public Shared Function DeleteUnit(ByVal unitNo As Integer) As Integer
            Dim units As List(Of Dictionary(Of String, String)) = CurrentUnits()
            If unitNo < 0 OrElse unitNo >= units.Count Then Return ERROR_END
            units.RemoveAt(unitNo)
            WriteUnits(units)
            Return NORMAL_END
        End Function

        ''' <summary>Moves the unit srcNo so that it stands at dstNo.</summary>
        Public Shared Function MoveUnit(ByVal srcNo As Integer, ByVal dstNo As Integer) As Integer
            Dim units As List(Of Dictionary(Of String, String)) = CurrentUnits()
            If srcNo < 0 OrElse srcNo >= units.Count OrElse dstNo < 0 OrElse dstNo >= units.Count Then Return ERROR_END
            Dim unit As Dictionary(Of String, String) = units(srcNo)
            units.RemoveAt(srcNo)
            units.Insert(dstNo, unit)
            WriteUnits(units)
            Return NORMAL_END
        End Function

        ''' <summary>Copies count units from srcNo of a scene, inserting them at dstNo of the current scene.</summary>
        Public Shared Function CopyUnit(ByVal sceneNo As Integer, ByVal srcNo As Integer, ByVal dstNo As Integer, ByVal count As Integer) As Integer
            If sceneNo < 0 Then sceneNo = DataStore.CurrentSceneNo()
            Dim source As List(Of Dictionary(Of String, String)) = UnitSections(DataStore.SceneIni(sceneNo), DataStore.UnitCount(sceneNo))
            Dim units As List(Of Dictionary(Of String, String)) = CurrentUnits()
            If srcNo < 0 OrElse count < 1 OrElse srcNo + count > source.Count OrElse dstNo < 0 OrElse dstNo > units.Count Then Return ERROR_END
            For i As Integer = 0 To count - 1
                units.Insert(dstNo + i, New Dictionary(Of String, String)(source(srcNo + i), StringComparer.OrdinalIgnoreCase))
            Next
            WriteUnits(units)
            Return NORMAL_END
        End Function

        Public Shared Function SetUnitTitle(ByVal unitNo As Integer, ByVal title As String) As Integer
            If Not DataStore.UnitExists(unitNo) Then Return ERROR_END
            DataStore.SetUnitValue(unitNo, DataStore.KEY_UNIT_TITLE, title)
            DataStore.Save()
            Return NORMAL_END
        End Function

        ''' <summary>Saves count units of a scene from unitNo to a unit file ([Unit0] ... as in a scene file).</summary>
        Public Shared Function SaveUnit(ByVal sceneNo As Integer, ByVal unitNo As Integer, ByVal count As Integer, ByVal file As String) As Integer
            Dim units As List(Of Dictionary(Of String, String)) = UnitSections(DataStore.SceneIni(sceneNo), DataStore.UnitCount(sceneNo))
            If unitNo < 0 OrElse count < 1 OrElse unitNo + count > units.Count Then Return ERROR_END
            Dim ini As New IniFile
            For no As Integer = 0 To count - 1
                For Each kv As KeyValuePair(Of String, String) In units(unitNo + no)
                    ini.SetValue(DataStore.UnitSection(no), kv.Key, kv.Value)
                Next
            Next
            Try
                ini.Save(LocalPath(file))
            Catch ex As Exception
                Return ERROR_END
            End Try
            Return NORMAL_END
        End Function

        ''' <summary>Inserts the units of a unit file at unitNo of the current scene.</summary>
        Public Shared Function LoadUnit(ByVal unitNo As Integer, ByVal file As String) As Integer
            If Not System.IO.File.Exists(LocalPath(file)) Then Return ERROR_END
            Dim ini As IniFile = IniFile.Load(LocalPath(file))
            Dim count As Integer = 0
            While ini.HasSection(DataStore.UnitSection(count))
                count += 1
            End While
            Dim units As List(Of Dictionary(Of String, String)) = CurrentUnits()
            If count = 0 OrElse unitNo < 0 OrElse unitNo > units.Count Then Return ERROR_END
            units.InsertRange(unitNo, UnitSections(ini, count))
            WriteUnits(units)
            Return NORMAL_END
        End Function

        ''' <summary>Tells the user that the operation stopped on an error.</summary>
        Public Sub ShowMsgExceptionErr()
            System.Windows.Forms.MessageBox.Show("The operation stopped on an error.", "Error")
        End Sub

    End Class

    ''' <summary>The small image pane of a unit (its image shown by number and sub number).</summary>
    Partial Public Class ImageWindowS
        Inherits System.Windows.Forms.UserControl

        Public unitNo As Integer
        Public subNo As Integer
    End Class

End Namespace
