' Declares part of the main window form: the designer-managed disposal, the menu and panel
' controls it wires with WithEvents, the state fields and constants its other parts use, and the
' native Win32 and support-library entry points it calls. Disposal releases the designer's
' component container first and then hands off to the base form. The Win32 constants carry the
' standard numeric values expected by the declared SetWindowPos, SendMessage and hit-test
' handling.
Imports System.Runtime.InteropServices

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainWindow
    Inherits FZ_PanDAForm.FZ_PanDAForm

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base-class Dispose run even if releasing the components throws.
        Try
            ' Components are released only on an explicit Dispose, not on the finalizer path where
            ' disposing is False, and only if the designer created a container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handler methods attach to these controls through Handles clauses, and the
    ''' attachment follows the field when the control is reassigned.
    ''' </summary>
    Friend WithEvents MenuStripMain As System.Windows.Forms.MenuStrip
    Friend WithEvents WindowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents pnlDisplay As DisplayPanel
    Friend WithEvents pnlLayout As LayoutPanel
    Private WithEvents MenuLayoutMaximizedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents MenuLayoutNoTitleBarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents MenuLayoutControlBoxToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents MenuLayoutMenuVisibleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents MenuLayoutLockToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents MenuLayoutDeleteWindowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents MenuLayoutSendToBackToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents MenuLayoutTransparentColorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents MenuLayoutCopyMDIWindowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuUserDialogToolToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    Public Const LayoutMax As Integer = 128
    Public ExitCode As Integer
    Private LayoutNo As Integer
    Public BeforeLayoutNo As Integer
    Private InvalidSceneGroupNoFlag As Boolean
    Private InvalidSceneGroupNo_errorDisplayStatus As String
    Private fileSavePath As String
    Private fileLoadPath As String
    Private Const USABLE_LAYOUT8_WINDOW As String = "UsableLayout8"
    Private loadComplete As Boolean
    Private layoutMacro As FZ_FormBase.Macro_UI
    Public showRemoteDisconnectMessage As Boolean
    Private maxim As Boolean
    Private lock As Boolean
    Private _noTitleBar As Boolean
    Private _disableMacro As Boolean
    Private ErrorMask As Boolean
    Private showOutOfMemoryWarning As Boolean
    Friend scgDataSaveType As Integer
    Friend borderScgNo As Integer
    Friend redirectDestination As String
    Private CloseConnectMessage As Boolean
    Private preErrorProcErrorKind As FZ_PanDAForm.ErrorProc.ErrorKind
    Private preErrorProcRaiseTime As System.DateTime
    Private preErrorKind As FZ_PanDAForm.ErrorProc.ErrorKind
    Private raiseTime As System.DateTime
    Private FlgRAMDiskErrorMsg As Boolean
    Private Const Category As String = "ErrorProc"
    ''' <summary>
    ''' Error display modes are kept as the strings "0" to "3", so any setting read for comparison
    ''' must be matched as text, not as an integer.
    ''' </summary>
    Private Const ERROR_HIDE As String = "0"
    Private Const ERROR_DISPLAY As String = "1"
    Private Const ERROR_DIALOG As String = "2"
    Private Const ERROR_DIALOG_WITH_ERRCLR As String = "3"
    Private frmLayoutSetting As LayoutSettingForm
    Private layoutReturnNo As Integer
    Private _layoutmode As Boolean
    Private _editingLayoutBackupTitle As String
    Private Const AddinFile As String = "ToolMenu.ini"
    Private Const KeySimulator As String = "FZ-Simulator"
    Private Const KeyController As String = "FZ-Controller"
    Private m_ContextMousePoint As System.Drawing.Point
    ''' <summary>
    ''' These match the Win32 hit-test codes for the window edges and corners (left 10 through
    ''' bottom-right 17, border 18) returned for non-client mouse tests.
    ''' </summary>
    Private Const HTLEFT As Integer = 10
    Private Const HTRIGHT As Integer = 11
    Private Const HTTOP As Integer = 12
    Private Const HTTOPLEFT As Integer = 13
    Private Const HTTOPRIGHT As Integer = 14
    Private Const HTBOTTOM As Integer = 15
    Private Const HTBOTTOMLEFT As Integer = 16
    Private Const HTBOTTOMRIGHT As Integer = 17
    Private Const HTBORDER As Integer = 18
    Private movableform As Boolean
    Private bFixedWindow As Boolean
    ''' <summary>
    ''' Bit flags that can be combined with Or; LWS_Bounds is Location (1) Or Size (2) = 3.
    ''' </summary>
    Private Const LWS_Location As Integer = 1
    Private Const LWS_Size As Integer = 2
    Private Const LWS_Bounds As Integer = 3
    Private Const LWS_Menu As Integer = 4
    Private Const LWS_Maxim As Integer = 8
    Private Const LWS_ControlBox As Integer = 16
    Private Const LWS_Lock As Integer = 32
    Private Const LWS_UnvisibleTitle As Integer = 64
    ''' <summary>
    ''' LWS_Settings is 4+8+16+32+64 = 124, covering the flags from Menu to UnvisibleTitle, and
    ''' LWS_AllSettings adds Bounds to it: 124+3 = 127.
    ''' </summary>
    Private Const LWS_Settings As Integer = 124
    Private Const LWS_AllSettings As Integer = 127
    ''' <summary>
    ''' HWND_TOPMOST is passed as the insert-after handle to SetWindowPos; the SWP values are bit
    ''' flags, so SWP_NOSIZE Or SWP_NOMOVE = 3 changes only the z-order and keeps position and size.
    ''' </summary>
    Public Const HWND_TOPMOST As Integer = -1
    Public Const SWP_NOSIZE As Integer = 1
    Public Const SWP_NOMOVE As Integer = 2
    Public Const SWP_NOACTIVATE As Integer = 16
    Public Const SWP_FRAMECHANGED As Integer = 32
    Private settingMenuState As Boolean

    ''' <summary>
    ''' EntryPoint binds the native RaiseOptionEvent export to the local name RaiseOptionEvent2; the
    ''' DLL must be locatable at call time or the call throws DllNotFoundException.
    ''' </summary>
    <DllImport("FZ-VBSupport2.dll", EntryPoint:="RaiseOptionEvent", CharSet:=CharSet.Unicode)> _
    Private Shared Function RaiseOptionEvent2(ByVal coreRANo As Integer, ByVal eventNo As Integer, ByVal parameter As Integer) As Integer
    End Function

    ''' <summary>
    ''' Stops Windows from replacing this process's unresponsive windows with ghost windows, so a
    ''' busy window keeps its own frame.
    ''' </summary>
    Public Declare Sub DisableProcessWindowsGhosting Lib "user32" ()

    ''' <summary>
    ''' FindWindow returns IntPtr.Zero when no window matches; SetLastError lets
    ''' Marshal.GetLastWin32Error report the reason.
    ''' </summary>
    <DllImport("user32.dll", EntryPoint:="FindWindow", CharSet:=CharSet.Auto, SetLastError:=True)> _
    Private Shared Function FindWindow(ByVal lpClassName As String, ByVal lpWindowName As String) As IntPtr
    End Function

    <DllImport("user32.dll", EntryPoint:="SendMessage", CharSet:=CharSet.Auto, SetLastError:=True)> _
    Public Shared Function SendMessage(ByVal hWnd As IntPtr, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
    End Function

    ''' <summary>
    ''' SetWindowPos returns False on failure, with the error available through
    ''' Marshal.GetLastWin32Error.
    ''' </summary>
    <DllImport("user32.dll", EntryPoint:="SetWindowPos", SetLastError:=True)> _
    Private Shared Function SetWindowPos_XP(ByVal hWnd As IntPtr, ByVal hWndInsertAfter As IntPtr, ByVal X As Integer, ByVal Y As Integer, ByVal cx As Integer, ByVal cy As Integer, ByVal uFlags As UInteger) As Boolean
    End Function
End Class
