' Holds the shared helpers and definitions the forms use: enums and constants for file extensions,
' folders, layouts and shortcut functions, plus Win32 and native DLL imports. Path helpers build
' folder paths from the base path returned by FZ_FormBase, and GetDefaultPath falls back through
' the USB folder, E:\ and the RAM disk folder. The INI readers wrap FZ_FormBase.GetSystemData and
' return the caller's default when the lookup or the parse fails. USB ejection opens a volume
' handle and runs the lock, dismount, allow-removal and eject control codes, retrying the
' sequence. Other helpers choose a dialog type, query monitors and window styles, snap moves to a
' grid, and react to a low UWF overlay by stopping measurement and offering save-and-reset.
Imports System.Runtime.InteropServices
Imports FJ_MainLineXP

Imports Ionic.Zip
Imports System.ComponentModel
Imports System.Drawing.Text

''' <summary>
''' 各フォームで使用する定数と変数を定義するクラス
''' </summary>
Public Class FZ_SharedClass

#Region "各フォームで使用する定数と変数を定義するクラス"

    ''' <summary>
    ''' GetFileExtension maps each member to its extension or filter string; FILE_EXT_SCN is an
    ''' alias with the same value as SCN.
    ''' </summary>
    Public Enum FILE_EXT
        [All] = 0
        IFZ = 1
        BYR = 2
        BMP = 3
        CSV = 4
        SCN = 5
        SGP = 6
        INI = 7
        BKD = 8
        LOGIMG = 9
        LOG = 10
        BFZ = 11
        JPG = 12
        JFZ = 13
        PNG = 14
        PFZ = 15
        BMPTYPE = 16
        JPGTYPE = 17
        PNGTYPE = 18
        ALLTYPE = 19
        FILE_EXT_SCN = SCN
    End Enum

    Public Enum FOLDERNAME
        [Root]
        [RAMDisk]
        [USBDisk]
        FLD_SCENEDATA = Root
        WORK
        LAST_UNIT_SAVE
    End Enum

#End Region

#Region "Public Define"
    Public Const DN_HAS_PROBLEM = &H400
    Public Const DIGCF_PRESENT = &H2
    Public Const DIGCF_ALLCLASSES = &H4
    Public Const DIGCF_DEVICEINTERFACE = &H10
    Public Const CM_DRP_PHYSICAL_DEVICE_OBJECT_NAME = &HF
    Public Const SPDRP_SERVICE = &H4


    ''' <summary>
    ''' LayoutProperty is declared with this as its upper bound, so the table holds 128 entries,
    ''' indexed 0 to 127.
    ''' </summary>
    Public Const LAYOUT_NO_MAX = 127


    Public Const IDENT_FZ_PANDA = "FZ-PanDA"
    Public Const IDENT_FZMAIN = "FZ-Main"


    Public Enum LayoutState
        Undefined = -2
        Disabled = 0
        Enabled = 1
    End Enum

    Public Enum LayoutType
        Normal = 0
        Adjustment = -1
        Run = -2
        Coexistence = -3
        Maint = -2
    End Enum

    Public Enum FZ_Error
        NoErr = 0
    End Enum

    ''' <summary>
    ''' Option events sent to the other station after a layout change: UpdateAll reloads the local
    ''' side's layout (767), RefreshLayout the remote side's (511).
    ''' </summary>
    Public Enum RemoteCommand
        RefreshLayout = 511
        UpdateAll = 767
    End Enum

    ''' <summary>
    ''' One entry of the LayoutProperty table; the State field starts at 0 (Disabled) until it is
    ''' assigned.
    ''' </summary>
    Public Structure _layoutProperty
        Public Title As String
        Public Runout As Integer
        Public Output As Integer
        Public MacroProgram As String
        Public State As LayoutState
        Public Type As LayoutType
    End Structure

    ''' <summary>
    ''' SC_OPERATION starts at -1, so the following members run from 0 (SC_MEASURE) to 13
    ''' (SC_CLRPARALLEL), and COUNT comes out as 14.
    ''' </summary>
    Public Enum SC_FUNC
        SC_OPERATION = -1
        SC_MEASURE
        SC_SCNCHANGE
        SC_NONSTOP
        SC_DATASAVE
        SC_SAVELOGIMG
        SC_IMAGEMODE
        SC_IMAGEZOOM
        SC_CLRMEASURE
        SC_CLRLOGIMAGE
        SC_SYSTEMINFO
        SC_REBOOT
        SC_MEASURE_C
        SC_CLRERROR
        SC_CLRPARALLEL
        COUNT
    End Enum

    ''' <summary>
    ''' This is process-wide shared state; every form that reads or writes a layout entry uses this
    ''' same array.
    ''' </summary>
    Public Shared LayoutProperty(LAYOUT_NO_MAX) As _layoutProperty
#End Region

#Region "Win32API"
    <DllImport("kernel32.dll", EntryPoint:="GetDiskFreeSpaceEx", CharSet:=CharSet.Unicode)>
    Public Shared Function GetDiskFreeSpaceEx(ByVal lpDirectoryName As String, ByRef lpFreeBytesAvailable As Long, ByRef lpTotalNumberOfBytes As Long, ByRef lpTotalNumberOfFreeBytes As Long) As Boolean
    End Function
    ''' <summary>
    ''' The returned volume handle is used by EjectUSBDrive. Comparing it with INVALID_HANDLE_VALUE
    ''' (-1) is how a failed open is detected.
    ''' </summary>
    <DllImport("kernel32.dll", EntryPoint:="CreateFile")>
    Private Shared Function CreateFile(ByVal lpFileName As String, _
                                       ByVal dwDesiredAccess As Integer, _
                                       ByVal dwShareMode As Integer, _
                                       ByVal lpSecurityAttributes As System.IntPtr, _
                                       ByVal dwCreationDisposition As Integer, _
                                       ByVal dwFLagsAndAttributes As Integer, _
                                       ByVal hTemplateFile As System.IntPtr _
                                       ) As System.IntPtr
    End Function
    <DllImport("kernel32.dll", EntryPoint:="CloseHandle")>
    Private Shared Function CloseHandle(ByVal handle As System.IntPtr _
                                        ) As Boolean
    End Function
    <DllImport("kernel32.dll", EntryPoint:="DeviceIoControl")>
    Private Shared Function DeviceIoControl(ByVal hDevice As System.IntPtr, _
                                            ByVal dwIoControlCode As Integer, _
                                            ByVal lpInBuffer As System.IntPtr, _
                                            ByVal nInBufferSize As Integer, _
                                            ByVal lpOutBuffer As System.IntPtr, _
                                            ByVal nOutBufferSize As Integer, _
                                            ByRef lpBytesReturned As Integer, _
                                            ByVal lpOverlapped As System.IntPtr _
                                            ) As Boolean
    End Function
    ''' <summary>
    ''' This overload passes the input buffer as a managed Byte array, which EjectUSBDrive needs for
    ''' the one-byte IOCTL_STORAGE_MEDIA_REMOVAL input; the IntPtr overload serves the calls that
    ''' take no input.
    ''' </summary>
    <DllImport("kernel32.dll", EntryPoint:="DeviceIoControl")>
    Private Shared Function DeviceIoControl(ByVal hDevice As System.IntPtr, _
                                            ByVal dwIoControlCode As Integer, _
                                            ByVal lpInBuffer() As Byte, _
                                            ByVal nInBufferSize As Integer, _
                                            ByVal lpOutBuffer As System.IntPtr, _
                                            ByVal nOutBufferSize As Integer, _
                                            ByRef lpBytesReturned As Integer, _
                                            ByVal lpOverlapped As System.IntPtr _
                                            ) As Boolean
    End Function

    ''' <summary>
    ''' The ANSI entry point is used; GetDriveType masks its result before anything compares it with
    ''' the DRIVE_* constants.
    ''' </summary>
    <DllImport("kernel32.dll", EntryPoint:="GetDriveTypeA", SetLastError:=True)>
    Private Shared Function GetDriveTypeA(ByVal drive As String) As Long
    End Function
    Private Declare Function GetSystemMetrics Lib "user32.dll" (ByVal nIndex As Integer) As Integer


    ' FZ_VBSupport2.dllを追加する
    <DllImport("FZ-VBSupport2.dll", EntryPoint:="RaiseOptionEvent", CharSet:=CharSet.Unicode)>
    Private Shared Function RaiseOptionEvent2(ByVal coreRANo As Integer, ByVal eventNo As Integer, ByVal parameter As Integer) As Integer
    End Function

    ''' <summary>
    ''' A 32-bit user32 exports only GetWindowLong, while a 64-bit one exports GetWindowLongPtr, so
    ''' both entry points are declared and GetWindowLongPtr picks between them at run time.
    ''' </summary>
    <DllImport("User32.dll", EntryPoint:="GetWindowLong")>
    Private Shared Function GetWindowLongPtr_32(ByVal hWnd As IntPtr, ByVal nIndex As Integer) As IntPtr
    End Function
    <DllImport("User32.dll", EntryPoint:="GetWindowLongPtr")>
    Private Shared Function GetWindowLongPtr_64(ByVal hWnd As IntPtr, ByVal nIndex As Integer) As IntPtr
    End Function
    <DllImport("user32.dll", SetLastError:=True, CharSet:=CharSet.Auto)>
    Public Shared Function WaitForInputIdle(ByVal hProcess As IntPtr, ByVal dwMilliseconds As UInteger) As Integer
    End Function
#End Region

#Region "Private Define"
    Private Shared ReadOnly INVALID_HANDLE_VALUE As IntPtr = New IntPtr(-1)
    Const GENERIC_READ = &H80000000
    Const FILE_SHARE_READ = &H1
    Const OPEN_EXISTING = 3
    Const FSCTL_LOCK_VOLUME = &H90018
    Const FSCTL_UNLOCK_VOLUME = &H9001C
    Const FSCTL_DISMOUNT_VOLUME = &H90020
    Const IOCTL_STORAGE_MEDIA_REMOVAL = &H2D4804
    Const IOCTL_STORAGE_EJECT_MEDIA = &H2D4808
    Const DRIVE_UNKNOWN = 0
    Const DRIVE_NO_ROOT_DIR = 1
    Const DRIVE_REMOVABLE = 2
    Const DRIVE_FIXED = 3
    Const DRIVE_REMOTE = 4
    Const DRIVE_CDROM = 5
    Const DRIVE_RAMDISK = 6

    Const GWL_STYLE As Integer = -16
    Const WS_CHILD As UInt32 = &H40000000UI

    ''' <summary>
    ''' Caches the result of isPC: 0 means not yet queried, 1 means PC, and -1 means not a PC.
    ''' </summary>
    Private Shared _isPC As Integer

#End Region

    ''' <summary>
    ''' Sequential layout keeps the three Integer fields in declaration order, so the class lines up
    ''' with the native three-int structure when it is marshalled.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential)>
    Private Class STORAGE_DEVICE_NUMBER
        Public deviceType As Integer
        Public DeviceNumber As Integer
        Public PartitionNumber As Integer
    End Class

#Region "USB Control"
    ''' <summary>
    ''' Opens the volume for reading with the path form \\.\X: (for example "E:" becomes \\.\E:).
    ''' Each attempt runs lock, dismount, allow-removal and eject in that order and stops at the
    ''' first step that fails. The whole sequence is retried up to 20 times with a 25 ms pause,
    ''' about half a second in all. Returns False immediately if the handle cannot be opened.
    ''' </summary>
    Public Shared Function EjectUSBDrive(ByVal drive As String) As Boolean
        Dim hDevice As IntPtr
        hDevice = CreateFile(String.Format("\\.\{0}", drive), GENERIC_READ, FILE_SHARE_READ, IntPtr.Zero, OPEN_EXISTING, 0, IntPtr.Zero)
        If INVALID_HANDLE_VALUE.Equals(hDevice) Then
            Return False
        End If
        Dim lock As Integer = 0
        Do
            ' Locking first means the dismount and the eject act on a volume that no other handle
            ' is writing through; if the lock fails, the attempt is retried after the pause.
            If DeviceIoControl(hDevice, FSCTL_LOCK_VOLUME, IntPtr.Zero, 0, IntPtr.Zero, 0, 0, IntPtr.Zero) Then
                If DeviceIoControl(hDevice, FSCTL_DISMOUNT_VOLUME, IntPtr.Zero, 0, IntPtr.Zero, 0, 0, IntPtr.Zero) Then
                    ' A single zero byte is the PREVENT_MEDIA_REMOVAL input with prevention turned
                    ' off, which allows the media to be removed before the eject request.
                    Dim InBuf(0) As Byte
                    InBuf(0) = 0
                    If DeviceIoControl(hDevice, IOCTL_STORAGE_MEDIA_REMOVAL, InBuf, InBuf.Length, IntPtr.Zero, 0, 0, IntPtr.Zero) Then
                        ' The eject call's own result is not checked; reaching this line after the
                        ' three earlier steps succeed counts as success.
                        DeviceIoControl(hDevice, IOCTL_STORAGE_EJECT_MEDIA, IntPtr.Zero, 0, IntPtr.Zero, 0, 0, IntPtr.Zero)
                        Exit Do
                    End If
                End If
            End If
            ' The counter goes up only on a failed attempt, because the successful path leaves the
            ' loop through Exit Do before this point.
            Threading.Thread.Sleep(25)
            lock += 1
        Loop Until lock > 19

        ' The unlock is sent whether or not the eject succeeded, and the handle is then closed on
        ' both paths so it does not stay open.
        DeviceIoControl(hDevice, _
                    FSCTL_UNLOCK_VOLUME, IntPtr.Zero, 0, IntPtr.Zero, 0, 0, IntPtr.Zero)
        CloseHandle(hDevice)
        ' Success on the first try leaves lock at 0 and returns True. After 20 failed attempts
        ' lock is 20 and the function returns False.
        Return lock <= 19

    End Function

    Public Shared Function GetDriveType(ByVal drive As String) As Long
        ' Keeps only the low four bits of the API result, so the value falls in 0 to 15 before it
        ' is compared with the DRIVE_* codes.
        GetDriveType = 15 And GetDriveTypeA(drive)
    End Function

    ''' <summary>
    ''' FZ_FormBase.GetDriveList fills the array, and each entry gets ":\" appended, so an entry "C"
    ''' becomes the root path "C:\".
    ''' </summary>
    Public Shared Function GetDrives() As String()
        Dim drives() As String = Nothing
        FZ_FormBase.FZ_FormBase.GetDriveList(drives)
        For I = 0 To drives.Length - 1
            drives(I) = drives(I) & ":\"
        Next
        Return drives
    End Function

    ''' <summary>
    ''' Only DRIVE_REMOVABLE (2) counts as USB. DRIVE_REMOTE Or DRIVE_RAMDISK is 6, so the first
    ''' test matches types 6 and 7 and returns False, and every other type also falls through to
    ''' False.
    ''' </summary>
    Public Shared Function IsUsbDrive(ByVal DriveLetter As String) As Boolean
        Dim DriveType As Long

        DriveType = GetDriveType(DriveLetter)

        If (DriveType And (DRIVE_REMOTE Or DRIVE_RAMDISK)) = (DRIVE_REMOTE Or DRIVE_RAMDISK) Then
            ' PocketPC through ActiveSync (using MobileDevice?) or an RDP Drive
            Return False
        ElseIf DriveType = DRIVE_REMOVABLE Then
            ' USB Detected
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Every folder is built on the Normal base path from FZ_GetFzPath plus a fixed subfolder, and
    ''' that base is expected to end with a backslash. Values that no Case matches return an empty
    ''' string, so callers must handle "".
    ''' </summary>
    Public Shared Function GetFolderPath(ByVal name As FOLDERNAME) As String
        Dim basePath As String = FZ_FormBase.FZ_FormBase.GetFzPath(FZ_FormBase.FZ_FormBase.FzPathKind.Normal)

        Select Case name
            Case FOLDERNAME.Root
                Return basePath

            Case FOLDERNAME.RAMDisk
                Return basePath & "RAMDisk\"

            Case FOLDERNAME.USBDisk
                Return basePath & "USBDisk\"

            Case FOLDERNAME.WORK, FOLDERNAME.LAST_UNIT_SAVE
                Return basePath & "Work\"

            Case Else
                Return ""
        End Select

    End Function

    ''' <summary>
    ''' Nothing stays Nothing and "" stays "", so neither gains a stray backslash. "C:\Data" becomes
    ''' "C:\Data\", and "C:\Data\" is returned unchanged.
    ''' </summary>
    Public Shared Function SetTerminateBackslash(ByVal str As String) As String
        If str Is Nothing Then
            Return Nothing
        ElseIf str = "" Then
            Return ""
        ElseIf str(str.Length - 1) = "\" Then
            Return str
        Else
            Return str & "\"
        End If
    End Function

#End Region


    ''' <summary>
    ''' Compound members return filter lists in which only the first extension lacks the leading
    ''' "*". Prefixing "*" to BMPTYPE's result gives "*.bmp|*.bfz". Unknown values return "".
    ''' </summary>
    Public Shared Function GetFileExtension(ByVal no As FILE_EXT) As String
        Select Case no
            Case FILE_EXT.All
                Return ".*"
            Case FILE_EXT.IFZ
                Return ".ifz"
            Case FILE_EXT.BYR
                Return ".byr"
            Case FILE_EXT.BMP
                Return ".bmp"
            Case FILE_EXT.CSV
                Return ".csv"
            Case FILE_EXT.SCN
                Return ".scn"
            Case FILE_EXT.SGP
                Return ".sgp"
            Case FILE_EXT.INI
                Return ".ini"
            Case FILE_EXT.BKD
                Return ".bkd"
            Case FILE_EXT.LOGIMG
                Return ".ifz|*.byr|*.bfz|*.jfz|*.pfz"
            Case FILE_EXT.LOG
                Return ".log"
            Case FILE_EXT.BFZ
                Return ".bfz"
            Case FILE_EXT.JPG
                Return ".jpg"
            Case FILE_EXT.JFZ
                Return ".jfz"
            Case FILE_EXT.PNG
                Return ".png"
            Case FILE_EXT.PFZ
                Return ".pfz"
            Case FILE_EXT.BMPTYPE
                Return ".bmp|*.bfz"
            Case FILE_EXT.JPGTYPE
                Return ".jpg|*.jfz"
            Case FILE_EXT.PNGTYPE
                Return ".png|*.pfz"
            Case FILE_EXT.ALLTYPE
                Return ".*|*.bfz|*.jfz|*.pfz"
            Case Else
                Return ""
        End Select
    End Function

    ''' <summary>
    ''' メッセージ表示する共通ダイアログの関数
    ''' 引数にYES_NO_ALL,ALL_YES_NO_CANCEL,CLOSE,EXECUTE_CANCELであれば確認フォームで表示、それ以外はメッセージダイアログで表示
    ''' </summary>
    ''' <param name="title"></param>
    ''' <param name="msg"></param>
    ''' <param name="type"></param>
    ''' <param name="eng_mode"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overloads Shared Function ShowMsg(ByVal title As String, ByVal msg As String, Optional ByVal type As ConfirmForm.BUTTON_TYPE = ConfirmForm.BUTTON_TYPE.OK, Optional ByVal eng_mode As Boolean = False) As DialogResult

        ' These four button sets have no MessageBoxButtons equivalent, so they are shown with
        ' ConfirmForm. The form is disposed as soon as FJ_ShowDialog returns its result.
        If type = ConfirmForm.BUTTON_TYPE.YES_NO_ALL Or _
            type = ConfirmForm.BUTTON_TYPE.ALL_YES_NO_CANCEL Or _
            type = ConfirmForm.BUTTON_TYPE.CLOSE Or _
            type = ConfirmForm.BUTTON_TYPE.EXECUTE_CANCEL Then

            Dim dlg As New ConfirmForm(title, type, eng_mode)
            dlg.Message = msg

            Dim result As DialogResult = MainWindow.FJ_ShowDialog(dlg)
            dlg.Dispose()
            Return result
        Else
            ' The remaining types map to standard buttons. Any type that no Case covers keeps the
            ' OK default set here.
            Dim btn As MessageBoxButtons = MessageBoxButtons.OK
            Select Case type
                Case ConfirmForm.BUTTON_TYPE.OK
                    btn = MessageBoxButtons.OK
                Case ConfirmForm.BUTTON_TYPE.OK_CANCEL
                    btn = MessageBoxButtons.OKCancel
                Case ConfirmForm.BUTTON_TYPE.YES_NO
                    btn = MessageBoxButtons.YesNo
            End Select
            Return FZ_CustomControl.MessageDialog.Show(msg, title, btn)
        End If
    End Function

    'Fn+"G"'～Fn+"["'のショートカットに対応する文字列をファンクション番号から取得する
    Public Shared Function GetShortcutID(ByVal no As Integer) As String
        ' Returns the shortcut's identifier string for an SC_FUNC value, and an empty string for
        ' anything outside SC_OPERATION through SC_CLRPARALLEL.
        Select Case no
            Case SC_FUNC.SC_OPERATION
                Return "SC_OPERATION"   '0:技術者モード/操作画面[key"G"]
            Case SC_FUNC.SC_MEASURE
                Return "SC_MEASURE"     '1:AUTO測定START/STOP[key"H"]
            Case SC_FUNC.SC_SCNCHANGE
                Return "SC_SCNCHANGE"   '2:SCNファイル入力[key"I"]
            Case SC_FUNC.SC_NONSTOP
                Return "SC_NONSTOP"     '3:NONSTOP測定START/STOP[key"J"]
            Case SC_FUNC.SC_DATASAVE
                Return "SC_DATASAVE"    '4:セーブ/[key"K"]
            Case SC_FUNC.SC_SAVELOGIMG
                Return "SC_SAVELOGIMG"  '5:LOGロギングIMG名[key"L"]　自動保存のロギング中にも保存
            Case SC_FUNC.SC_IMAGEMODE
                Return "SC_IMAGEMODE"   '6:IMAGEモード保存/[key"M"]
            Case SC_FUNC.SC_IMAGEZOOM
                Return "SC_IMAGEZOOM"   '7:IMAGEズームトグル/[key"N"]
            Case SC_FUNC.SC_CLRMEASURE
                Return "SC_CLRMEASURE"  '8:測定データクリア/[key"O"]
            Case SC_FUNC.SC_CLRLOGIMAGE
                Return "SC_CLRLOGIMAGE" '9:LOGIMGデータクリア/[key"P"]
            Case SC_FUNC.SC_SYSTEMINFO
                Return "SC_SYSTEMINFO"  '10:システム情報[key"Q"]
            Case SC_FUNC.SC_REBOOT
                Return "SC_REBOOT"      '11:REBOOT[key"R"]
            Case SC_FUNC.SC_MEASURE_C
                Return "SC_MEASURE_C"   '12:AUTO測定START[key"S"]　←　連続測定軸選択見送りのため
            Case SC_FUNC.SC_CLRERROR
                Return "SC_CLRERROR"    '13:エラークリア[key"T"]
            Case SC_FUNC.SC_CLRPARALLEL
                Return "SC_CLRPARALLEL"    '14:[key"U"]
            Case Else
                Return ""
        End Select
    End Function

    Public Shared Function GetShortcutCount() As Integer
        ' COUNT is 14, one more than SC_CLRPARALLEL, because the enum starts counting at 0 after
        ' SC_OPERATION's -1.
        Return SC_FUNC.COUNT
    End Function
    ''' <summary>
    ''' INIファイルの[str1]のデータをstr2から取り出してINT[int型]にする
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function GetSystemDataInt(ByVal str1 As String, ByVal str2 As String, ByVal def As Integer) As Integer
        ' Any nonzero status from GetSystemData returns the default without parsing. Otherwise
        ' Integer.Parse turns "12" into 12, while "abc" or an empty value throws and also yields
        ' the default.
        Dim strData As String = ""
        'INIファイルの[str1]のデータをstr2から取り出してstrDataにINT[str型]で格納
        If FZ_FormBase.FZ_FormBase.GetSystemData(str1, str2, strData) <> 0 Then Return def
        Try
            Dim intData As Integer = Integer.Parse(strData)
            Return intData
        Catch
            Return def
        End Try
    End Function

    ''' <summary>
    ''' INIファイルの[str1]のデータをstr2から取り出してBOOLEAN[bool型]にする
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function GetSystemDataBool(ByVal str1 As String, ByVal str2 As String, ByVal def As Boolean) As Boolean
        ' Boolean.Parse accepts only "True" or "False", ignoring case and surrounding spaces, so a
        ' stored "1" or "yes" returns the default.
        Dim strData As String = ""
        'INIファイルの[str1]のデータをstr2から取り出してstrDataにBOOLEAN[str型]で格納
        If FZ_FormBase.FZ_FormBase.GetSystemData(str1, str2, strData) <> 0 Then Return def
        Try
            Dim boolData As Boolean = Boolean.Parse(strData)
            Return boolData
        Catch
            Return def
        End Try
    End Function

    ''' <summary>
    ''' INIファイルの[str1]のデータをstr2から取り出してSRING[str型]にする
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function GetSystemDataStr(ByVal str1 As String, ByVal str2 As String, ByVal def As String) As String
        ' The default is used only when GetSystemData reports a nonzero status. An empty string
        ' that is read successfully is returned as is.
        Dim strData As String = ""
        If FZ_FormBase.FZ_FormBase.GetSystemData(str1, str2, strData) <> 0 Then Return def
        Try
            Dim getData As String = strData
            Return getData
        Catch
            Return def
        End Try
    End Function
    ''' <summary>
    ''' モニタ数を返す
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared Function GetMonitorNum() As Integer
        ' Windows CE is treated as having exactly one monitor; other platforms ask
        ' GetSystemMetrics for the monitor count.
        If Environment.OSVersion.Platform = PlatformID.WinCE Then
            Return 1
        Else
            Return FZ_SharedClass.GetSystemMetrics(80) ' SM_CMONITORS
        End If
    End Function
    ''' <summary>
    ''' モニタ座標を返す
    ''' </summary>
    ''' <remarks></remarks>
    Public Shared Function GetMonitorSize(ByVal N As Integer) As System.Drawing.Rectangle
        ' Returns an empty rectangle for an index outside 0 to count-1. Index 0, or any index on
        ' Windows CE, returns the primary screen bounds. Every index of 1 or more returns the same
        ' rectangle: the virtual screen minus the primary screen's width.
        If N < 0 Or N >= FZ_SharedClass.GetMonitorNum() Then Return New Rectangle(0, 0, 0, 0)

        Dim rect As System.Drawing.Rectangle = New Drawing.Rectangle()

        Dim DesktopSize As Rectangle
        DesktopSize = Screen.PrimaryScreen.Bounds

        If Environment.OSVersion.Platform = PlatformID.WinCE Or N = 0 Then
            Return DesktopSize
        End If

        ' With two 1920x1080 screens side by side and the primary on the left, the virtual width
        ' is 3840, so the width is 1920 and the virtual left is 0.
        rect.Width = FZ_SharedClass.GetSystemMetrics(78) - DesktopSize.Width ' SM_CXVIRTUALSCREEN
        rect.Height = FZ_SharedClass.GetSystemMetrics(79) ' SM_CYVIRTUALSCREEN
        rect.X = FZ_SharedClass.GetSystemMetrics(76) ' SM_XVIRTUALSCREEN
        ' A virtual left edge of 0 means the primary screen starts at the origin, so the second
        ' area is placed right after it. In the example above, X becomes 1920.
        If rect.X = 0 Then rect.X = DesktopSize.Width

        rect.Y = FZ_SharedClass.GetSystemMetrics(77) ' SM_YVIRTUALSCREEN

        Return rect
    End Function

    Public Shared Sub CheckMemoryRemain()
        ' The same event number 509 with parameter 0 is sent either way: directly through the
        ' support DLL on core 0 when not under remote operation, or otherwise through
        ' FZ_FormBase.RaiseOptionEvent.
        If FZ_PanDAForm.FZ_PanDAForm.IsRemoteOperation() = 0 Then
            FZ_SharedClass.RaiseOptionEvent2(0, 509, 0)
        Else
            FZ_FormBase.FZ_FormBase.RaiseOptionEvent(509, 0)
        End If
    End Sub

    ''' <summary>
    ''' Tries the USBDisk folder, then E:\, and returns the RAMDisk folder without checking it when
    ''' neither of the others exists.
    ''' </summary>
    Public Shared Function GetDefaultPath() As String
        Dim path As String = FZ_SharedClass.GetFolderPath(FZ_SharedClass.FOLDERNAME.USBDisk)
        If FZ_FormBase.FZ_FormBase.IsExistDirectory(path) Then
            Return path
        End If

        path = "E:\"
        If FZ_FormBase.FZ_FormBase.IsExistDirectory(path) Then
            Return path
        End If

        Return FZ_SharedClass.GetFolderPath(FZ_SharedClass.FOLDERNAME.RAMDisk)
    End Function

    Public Shared Function isPC() As Boolean
        ' Because the field is an Integer, comparing it with Nothing tests for 0, so the system
        ' query runs only on the first call and later calls use the cached 1 or -1.
        If _isPC = Nothing Then
            If FZ_FormBase.FZ_FormBase.GetSystemInfo(FZ_FormBase.FZ_FormBase.SystemInfoKind.VeryVeryAdvanced) = 0 Then
                _isPC = 1
            Else
                _isPC = -1
            End If
        End If

        If _isPC = 1 Then Return True
        Return False
    End Function

    <DebuggerStepThrough()>
    Public Shared Function GetWindowLongPtr(ByVal hWnd As IntPtr, ByVal nIndex As Integer) As IntPtr
        ' IntPtr.Size is 8 in a 64-bit process, where the Ptr entry point returns the full
        ' pointer-sized value.
        If (IntPtr.Size = 8) Then
            Return GetWindowLongPtr_64(hWnd, nIndex)
        Else
            Return GetWindowLongPtr_32(hWnd, nIndex)
        End If
    End Function

    Public Shared Function IsChild(ByVal hWnd As IntPtr) As Boolean
        ' Reads the window style and tests the WS_CHILD bit, so a top-level window returns False.
        Dim style As Integer = CInt(GetWindowLongPtr(hWnd, GWL_STYLE))
        Return (style And WS_CHILD) = WS_CHILD
    End Function

    ''' <summary>
    ''' Snaps a proposed move so that the moving edge lands on a grid line, rounding back toward the
    ''' start: Floor for a positive move and Ceiling for zero or a negative one. A moveFlag of 0
    ''' returns False and leaves ptMove untouched. Axes without a flag keep their original delta,
    ''' and the result is True if any axis was snapped. gridSize must not be 0, or the division
    ''' makes the result meaningless.
    ''' </summary>
    Public Shared Function GetNearlyGrid(ByVal moveFlag As Integer, ByVal gridSize As Integer, ByVal rectTarget As Rectangle, ByRef ptMove As Point) As Boolean
        Dim result As Boolean = False

        If moveFlag = 0 Then
            Return result
        End If

        Dim signX As Integer = Math.Sign(ptMove.X)
        Dim SignY As Integer = Math.Sign(ptMove.Y)
        Dim moveX As Integer = ptMove.X
        Dim moveY As Integer = ptMove.Y

        ' The All flag forces left and top snapping. Example: Left=10, move 27, grid 8 gives 37/8
        ' = 4.625, floored to 4, so 32 - 10 = 22. A move of -7 gives ceiling(3/8) = 1, so 8 - 10 =
        ' -2.
        If ((moveFlag And FZ_FormBase.FZ_FormBase.FormMove.Left) = FZ_FormBase.FZ_FormBase.FormMove.Left) Or (moveFlag = FZ_FormBase.FZ_FormBase.FormMove.All) Then
            If signX = 1 Then
                moveX = (Math.Floor(CDbl(rectTarget.Left + ptMove.X) / gridSize) * gridSize) - rectTarget.Left
            Else
                moveX = (Math.Ceiling(CDbl(rectTarget.Left + ptMove.X) / gridSize) * gridSize) - rectTarget.Left
            End If
            result = True
        End If
        ' When both Left and Right are set, this block runs second and its value replaces the
        ' left-edge result for X.
        If ((moveFlag And FZ_FormBase.FZ_FormBase.FormMove.Right) = FZ_FormBase.FZ_FormBase.FormMove.Right) Then
            If signX = 1 Then
                moveX = (Math.Floor(CDbl(rectTarget.Right + ptMove.X) / gridSize) * gridSize) - rectTarget.Right
            Else
                moveX = (Math.Ceiling(CDbl(rectTarget.Right + ptMove.X) / gridSize) * gridSize) - rectTarget.Right
            End If
            result = True
        End If

        ' Works the same way as the horizontal blocks. A zero Y move takes the Ceiling branch and
        ' can still shift the edge down to the next grid line.
        If ((moveFlag And FZ_FormBase.FZ_FormBase.FormMove.Top) = FZ_FormBase.FZ_FormBase.FormMove.Top) Or (moveFlag = FZ_FormBase.FZ_FormBase.FormMove.All) Then
            If SignY = 1 Then
                moveY = (Math.Floor(CDbl(rectTarget.Top + ptMove.Y) / gridSize) * gridSize) - rectTarget.Top
            Else
                moveY = (Math.Ceiling(CDbl(rectTarget.Top + ptMove.Y) / gridSize) * gridSize) - rectTarget.Top
            End If
            result = True
        End If
        ' When both Top and Bottom are set, this block runs second and its value replaces the
        ' top-edge result for Y.
        If ((moveFlag And FZ_FormBase.FZ_FormBase.FormMove.Bottom) = FZ_FormBase.FZ_FormBase.FormMove.Bottom) Then
            If SignY = 1 Then
                moveY = (Math.Floor(CDbl(rectTarget.Bottom + ptMove.Y) / gridSize) * gridSize) - rectTarget.Bottom
            Else
                moveY = (Math.Ceiling(CDbl(rectTarget.Bottom + ptMove.Y) / gridSize) * gridSize) - rectTarget.Bottom
            End If
            result = True
        End If

        ptMove.X = moveX
        ptMove.Y = moveY

        Return result
    End Function

    ''' <summary>
    ''' Euclid's algorithm, with the larger value swapped into leftValue first. GCD(12, 18) swaps to
    ''' 18 and 12, then 18 Mod 12 = 6 and 12 Mod 6 = 0, returning 6. A zero argument returns the
    ''' other value, so GCD(0, 0) is 0.
    ''' </summary>
    Public Shared Function GCD(ByVal leftValue As Integer, ByVal rightValue As Integer) As Integer
        Dim temp As Integer

        If leftValue < rightValue Then
            temp = leftValue
            leftValue = rightValue
            rightValue = temp
        End If

        Do While rightValue <> 0
            temp = leftValue Mod rightValue
            leftValue = rightValue
            rightValue = temp
        Loop

        GCD = leftValue

    End Function

    ''' <summary>
    ''' Acts only when the UWF overlay is on disk and fewer than 100 units of overlay remain. If
    ''' measurement cannot be stopped, the warning is still shown but measurement is not restarted.
    ''' After a successful stop, MeasureStart runs once the warning dialog returns, even if a reset
    ''' was requested.
    ''' </summary>
    Public Shared Sub CheckUwfOverlayAvailable()
        Dim useDisk As Integer = FZ_FormBase.FZ_FormBase.GetSystemInfo(FZ_FormBase.FZ_FormBase.SystemInfoKind.UWFOverlay)
        If useDisk <> FZ_FormBase.FZ_FormBase.UwfOverlay.Disk Then Return

        Dim remain As Integer = FZ_FormBase.FZ_FormBase.GetMemoryInfo(FZ_FormBase.FZ_FormBase.MemoryInfoKind.UwfOverlayRemain)
        If remain >= 100 Then Return

        'オーバーレイ残量が100MB未満

        If FZ_PanDAForm.FZ_PanDAForm.MeasureStop(0) <> FZ_PanDAForm.FZ_PanDAForm.ErrorCode.Success Then
            FZ_SharedClass.ShowUwfOverlayWarning()
        Else
            FZ_SharedClass.ShowUwfOverlayWarning()
            FZ_PanDAForm.FZ_PanDAForm.MeasureStart()
        End If
    End Sub

    ''' <summary>
    ''' Loads every message text before the dialog opens and closes the text buffer right away, so
    ''' no text handle stays open while the dialog waits. Semicolons in the texts become line
    ''' breaks.
    ''' </summary>
    Private Shared Sub ShowUwfOverlayWarning()
        Dim text1 As String
        Dim text2 As String

        Dim hStrBuffer As IntPtr = FZ_FormBase.FZ_FormBase.OpenTextData(FZ_SharedClass.IDENT_FZ_PANDA, 0)
        text1 = FZ_FormBase.FZ_FormBase.GetText(hStrBuffer, "ErrorUwfOverlayWarning").Replace(";", vbCrLf)
        text2 = FZ_FormBase.FZ_FormBase.GetText(hStrBuffer, "SaveDataErrorAccess4") & _
                FZ_FormBase.FZ_FormBase.GetText(hStrBuffer, "SaveDataErrorAccess5") & _
                FZ_FormBase.FZ_FormBase.GetText(hStrBuffer, "SaveDataErrorAccess6") & _
                FZ_FormBase.FZ_FormBase.GetText(hStrBuffer, "SaveDataErrorAccess7")
        Dim title As String = FZ_FormBase.FZ_FormBase.GetText(hStrBuffer, "ErrorTitle")
        FZ_FormBase.FZ_FormBase.CloseTextData(hStrBuffer)

        Select Case FZ_CustomControl.MessageDialog.Show(text1, title, MessageBoxButtons.YesNoCancel)
            ' Yes requires permission for saving to flash and returns silently without it. It then
            ' saves the data and resets only if the save succeeded; otherwise it shows the
            ' combined access-error text.
            Case DialogResult.Yes

                If Security.CheckAccessFunction("\\SaveSettingToFlash") = False Then Return

                Dim ret As Integer = FZ_PanDAForm.FZ_PanDAForm.SaveData()

                If ret = FZ_PanDAForm.FZ_PanDAForm.ErrorCode.Success Then
                    FZ_PanDAForm.FZ_PanDAForm.SystemReset()
                Else
                    text2 = text2.Replace(";", vbCrLf)
                    FZ_CustomControl.MessageDialog.Show(text2, title, MessageBoxButtons.OK)
                End If

            ' No resets the system without saving, and Cancel leaves everything as it is.
            Case DialogResult.No
                FZ_PanDAForm.FZ_PanDAForm.SystemReset()

            Case DialogResult.Cancel
        End Select
    End Sub
End Class
