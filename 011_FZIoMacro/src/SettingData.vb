' Reads settings for the IO macro kind from an INI file, and code templates from a template file,
' both found under the folder returned by GetCoreRAPath. Numeric settings go through GetIniValue.
' GetIniValue maps the kind to the INI path, loads one section with GetProfileData and returns the
' value of the first matching key. Each template property reopens the same template file on every
' access, splits it on the page marker and returns one segment by position. The macro and backup
' paths add the number from GetCoreRANo to the file name.
Imports System.IO
Imports FZ_FormBase.FZ_FormBase

Public Class SettingData

    Public Enum MacroIdentKind
        Macro_IO = 2
    End Enum


    ''' <summary>
    ''' Returns -1 when the INI file, section or key is missing or the text is not numeric. The
    ''' setter is empty, so assigned values have no effect.
    ''' </summary>
    Public Shared Property CommandCount(ByVal kind As MacroIdentKind) As Integer
        Get

            Dim val As Integer = -1
            Dim tmp As String = GetIniValue(kind, "Common", "CommandCount")
            If IsNumeric(tmp) Then
                val = CInt(tmp)
            End If
            Return val
        End Get
        Set(ByVal Value As Integer)

        End Set
    End Property


    ''' <summary>
    ''' Follows the same -1 rule as CommandCount, but reads the ArgmentCount key of the Common
    ''' section.
    ''' </summary>
    Public Shared ReadOnly Property ArgmentCount(ByVal kind As MacroIdentKind) As Integer
        Get
            Dim val As Integer = -1
            Dim tmp As String = GetIniValue(kind, "Common", "ArgmentCount")
            If IsNumeric(tmp) Then
                val = CInt(tmp)
            End If
            Return val
        End Get
    End Property


    ''' <summary>
    ''' This value ends with CRLF, but the template getters split on the bare marker. So each
    ''' segment after the first begins with whatever followed the marker on its line.
    ''' </summary>
    Public Shared ReadOnly Property PageDelimiter() As String
        Get
            Return "'!Page" & vbCrLf
        End Get
    End Property

    Public Shared ReadOnly Property FixedCodeTemplate() As String
        Get
            Dim val As String
            Dim f As StreamReader = File.OpenText(FZ_FormBase.FZ_FormBase.GetCoreRAPath() & "FZ-IoMacroTemplate.mcr")
            val = f.ReadToEnd()
            ' The text before the first marker is index 0. For example, "A'!PageB'!PageC'!PageD"
            ' gives A, B, C and D to the Fixed, Gen, User and Func properties. A file with fewer
            ' markers makes the higher indices throw IndexOutOfRangeException.
            Dim tokens() As String = Split(val, "'!Page")
            Dim res As String = tokens(0)
            f.Close()
            Return res
        End Get
    End Property

    Public Shared ReadOnly Property GenCodeTemplate() As String
        Get
            Dim val As String
            Dim f As StreamReader = File.OpenText(FZ_FormBase.FZ_FormBase.GetCoreRAPath() & "FZ-IoMacroTemplate.mcr")
            val = f.ReadToEnd()
            Dim tokens() As String = Split(val, "'!Page")
            Dim res As String = tokens(1)
            f.Close()
            Return res
        End Get
    End Property

    Public Shared ReadOnly Property UserCodeTemplate() As String
        Get
            Dim val As String
            Dim f As StreamReader = File.OpenText(FZ_FormBase.FZ_FormBase.GetCoreRAPath() & "FZ-IoMacroTemplate.mcr")
            val = f.ReadToEnd()
            Dim tokens() As String = Split(val, "'!Page")
            Dim res As String = tokens(2)
            f.Close()
            Return res
        End Get
    End Property

    Public Shared ReadOnly Property FuncCodeTemplate() As String
        Get
            Dim val As String
            Dim f As StreamReader = File.OpenText(FZ_FormBase.FZ_FormBase.GetCoreRAPath() & "FZ-IoMacroTemplate.mcr")
            val = f.ReadToEnd()
            Dim tokens() As String = Split(val, "'!Page")
            Dim res As String = tokens(3)
            f.Close()
            Return res
        End Get
    End Property

    ''' <summary>
    ''' Returns an empty string when the file does not exist or the key is absent. GetProfileData
    ''' fills parallel lists of entry names and values, plus their count, and the loop takes the
    ''' first entry equal to key.
    ''' </summary>
    Public Shared Function GetIniValue(ByVal file As String, ByVal section As String, ByVal key As String) As String
        Dim ret As String
        Dim profile_entrys As New ArrayList
        Dim profile_values As New ArrayList
        Dim count As Integer = 0
        Dim val As String

        ret = ""

        'ファイルなし
        If Not IO.File.Exists(file) Then
            Return ret
        End If

        'ファイル読込み
        Call GetProfileData _
            (file, _
            section, _
            profile_entrys, _
            profile_values, _
            count)

        For i As Integer = 0 To count - 1
            val = CStr(profile_entrys(i))
            If val = key Then
                ret = CStr(profile_values(i))
                Exit For
            End If
        Next

        Return ret
    End Function

    ''' <summary>
    ''' For a kind without a path, IniFilePath gives an empty string. File.Exists returns False for
    ''' that, so the result is also empty.
    ''' </summary>
    Public Shared Function GetIniValue(ByVal kind As MacroIdentKind, ByVal section As String, ByVal key As String) As String
        Dim ret As String
        ret = GetIniValue(IniFilePath(kind), section, key)
        Return ret
    End Function

    Public Shared ReadOnly Property IniFilePath(ByVal kind As MacroIdentKind) As String
        Get
            Select Case kind
                Case MacroIdentKind.Macro_IO
                    Return FZ_FormBase.FZ_FormBase.GetCoreRAPath() & "FZ-IoMacro.ini"
            End Select
            ' Reached for any kind other than Macro_IO.
            Return ""
        End Get
    End Property

    Public Shared ReadOnly Property MacroFilePath(ByVal kind As MacroIdentKind) As String
        Get
            Select Case kind
                Case MacroIdentKind.Macro_IO
                    ' The core path is joined with no separator, so it must already end with one.
                    ' For example, a core number of 3 gives "$$Macro_IO_TMP3.mcr" in that folder.
                    Return FZ_FormBase.FZ_FormBase.GetCoreRAPath() & "$$Macro_IO_TMP" & FZ_PanDAForm.FZ_PanDAForm.GetCoreRANo().ToString() & ".mcr"
            End Select
            Return ""
        End Get
    End Property

    Public Shared ReadOnly Property MacroBackupFilePath(ByVal kind As MacroIdentKind) As String
        Get
            Select Case kind
                Case MacroIdentKind.Macro_IO
                    ' Built the same way as MacroFilePath, with BAK in place of TMP.
                    Return FZ_FormBase.FZ_FormBase.GetCoreRAPath() & "$$Macro_IO_BAK" & FZ_PanDAForm.FZ_PanDAForm.GetCoreRANo().ToString() & ".mcr"
            End Select
            Return ""
        End Get
    End Property

End Class
