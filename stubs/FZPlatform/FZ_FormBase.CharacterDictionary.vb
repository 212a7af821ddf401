' Stand-in for the controller's platform: the character dictionary of a unit whose item keeps one (its
' data "patternEnable": the ON/OFF digit of every pattern, character after character in code order, as
' many for each as its two digits of "patternNum" count). The unit's selection ("codeNo", "indexNo")
' shows that character's digits in "enableAll", the pattern's in "enable", and "valid" = 1 where the
' pattern is there. Writing "enable"/"enableAll" sets the pattern/all of the character, "code" moves the
' pattern to that character (to its end); reading "delete"/"deleteAll" deletes them. "dicSave"/"dicLoad"
' write/read the dictionary to/from a file (patternNum and patternEnable, one a line).
Imports FZPlatform

Namespace FZ_FormBase

    Partial Public Class FZ_FormBase

        Public Const DICTIONARY_PATTERNS As String = "patternEnable"

        ''' <summary>Carries out the dictionary command dataName (already stored) of a unit that keeps a dictionary.</summary>
        Private Shared Sub DictionaryCommand(ByVal unitNo As Integer, ByVal dataName As String)
            If Not DataStore.UnitHasValue(unitNo, DICTIONARY_PATTERNS) Then Return
            Dim counts As New List(Of Integer)
            Dim patternNum As String = DataStore.GetUnitValue(unitNo, "patternNum")
            For code As Integer = 0 To patternNum.Length \ 2 - 1
                counts.Add(DataStore.ToInt(patternNum.Substring(code * 2, 2)))
            Next
            Dim states As String = DataStore.GetUnitValue(unitNo, DICTIONARY_PATTERNS)
            Dim codeNo As Integer = DataStore.ToInt(DataStore.GetUnitValue(unitNo, "codeNo"))
            Dim indexNo As Integer = DataStore.ToInt(DataStore.GetUnitValue(unitNo, "indexNo"))
            If codeNo < 0 OrElse codeNo >= counts.Count Then Return
            Dim first As Integer = 0
            For code As Integer = 0 To codeNo - 1
                first += counts(code)
            Next
            Dim valid As Boolean = indexNo >= 0 AndAlso indexNo < counts(codeNo)
            Dim value As String = DataStore.GetUnitValue(unitNo, dataName)
            Select Case dataName
                Case "enable"
                    If valid Then states = states.Remove(first + indexNo, 1).Insert(first + indexNo, If(DataStore.ToInt(value) = 0, "0", "1"))
                Case "enableAll"
                    states = states.Remove(first, counts(codeNo)).Insert(first, New String(If(DataStore.ToInt(value) = 0, "0"c, "1"c), counts(codeNo)))
                Case "code"
                    Dim newCode As Integer = DataStore.ToInt(value)
                    If valid AndAlso newCode >= 0 AndAlso newCode < counts.Count AndAlso newCode <> codeNo Then
                        Dim state As String = states.Substring(first + indexNo, 1)
                        states = states.Remove(first + indexNo, 1)
                        counts(codeNo) -= 1
                        Dim last As Integer = 0
                        For code As Integer = 0 To newCode
                            last += counts(code)
                        Next
                        states = states.Insert(last, state)
                        counts(newCode) += 1
                    End If
                Case "delete"
                    If valid Then states = states.Remove(first + indexNo, 1) : counts(codeNo) -= 1
                Case "deleteAll"
                    states = states.Remove(first, counts(codeNo)) : counts(codeNo) = 0
            End Select
            patternNum = ""
            For Each count As Integer In counts
                patternNum &= count.ToString("00")
            Next
            DataStore.SetUnitValue(unitNo, "patternNum", patternNum)
            DataStore.SetUnitValue(unitNo, DICTIONARY_PATTERNS, states)
            first = 0
            For code As Integer = 0 To codeNo - 1
                first += counts(code)
            Next
            valid = indexNo >= 0 AndAlso indexNo < counts(codeNo)
            DataStore.SetUnitValue(unitNo, "enableAll", states.Substring(first, counts(codeNo)))
            DataStore.SetUnitValue(unitNo, "valid", If(valid, "1", "0"))
            If valid Then DataStore.SetUnitValue(unitNo, "enable", states.Substring(first + indexNo, 1))
        End Sub

        ''' <summary>True where dataName is a dictionary file command of a unit that keeps a dictionary; result: its outcome.</summary>
        Private Shared Function DictionaryFileCommand(ByVal unitNo As Integer, ByVal dataName As String, ByVal path As String, ByRef result As Integer) As Boolean
            If (dataName <> "dicSave" AndAlso dataName <> "dicLoad") OrElse Not DataStore.UnitHasValue(unitNo, DICTIONARY_PATTERNS) Then Return False
            result = ERROR_END
            Try
                path = System.IO.Path.Combine(DataStore.DataFolder(), LocalPath(path))
                If dataName = "dicSave" Then
                    System.IO.File.WriteAllLines(path, {DataStore.GetUnitValue(unitNo, "patternNum"), DataStore.GetUnitValue(unitNo, DICTIONARY_PATTERNS)})
                Else
                    Dim lines As String() = System.IO.File.ReadAllLines(path)
                    Dim total As Integer = 0
                    For code As Integer = 0 To lines(0).Length \ 2 - 1
                        total += Integer.Parse(lines(0).Substring(code * 2, 2))
                    Next
                    ' A file that is no dictionary of as many characters leaves the unit's as it was.
                    If lines(0).Length <> DataStore.GetUnitValue(unitNo, "patternNum").Length OrElse lines(1).Length <> total OrElse lines(1).Trim("01".ToCharArray()) <> "" Then Return True
                    DataStore.SetUnitValue(unitNo, "patternNum", lines(0))
                    DataStore.SetUnitValue(unitNo, DICTIONARY_PATTERNS, lines(1))
                    DictionaryCommand(unitNo, dataName)
                End If
                result = NORMAL_END
            Catch ex As Exception
            End Try
            Return True
        End Function

    End Class

End Namespace
