' Holds the shared constants, native disk-space imports, disposal logic and control fields of a
' form derived from FZ_PanDAForm. Because the class is Partial, its other parts use the members
' declared here. Two imports bind the same Win32 function, GetDiskFreeSpaceEx: one from
' kernel32.dll, and one from CoreDLL.dll, which is the library name on Windows CE. A caller can
' therefore pick the one that exists on the running platform. Dispose first releases the designer
' component container and then hands control to the base form.
Imports FZ_PanDASupport.Web.Service.RemoteScreen
Imports FZ_FormBase
Imports FZ_PanDASupport

Imports Microsoft.Win32

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FZ_LineMaintenanceForm
    Inherits FZ_PanDAForm.FZ_PanDAForm

    ''' <summary>
    ''' Public Const values are compiled into every assembly that reads them, so changing one here
    ''' needs those callers rebuilt to see the new value.
    ''' </summary>
    Public Const TITLE As String = "SETTINGDATA"
    Public Const ROOT As String = "DATAINFO"
    Public Const LINE_MAX As Integer = 8

    Public Const BACKUP_FOLDERNAME As String = "$$TEMP_LINE_MAINTENANCE$$"

    Public Const DEST_DIR As String = "DestinationDirectory"
    Public Const CPY_MODE As String = "CopyMode"
    Public Const DEL_FILE As String = "DeleteFiles"
    Public Const HIDE_FLAG As String = "HideFlag"

    Public Const DATAINFO_MAX As Integer = 128



    ''' <summary>
    ''' The two mode values are the distinct integers 0 and 1, so a mode stored as an Integer can be
    ''' compared against these names instead of literal numbers.
    ''' </summary>
    Public Const MODE_DELAY As Integer = 0
    Public Const MODE_IMMEDIATE As Integer = 1

    Public Const ID_SCG As String = "SceneGroup"

    Public Const TYPE_USBDISK As String = "<USBDisk>"
    Public Const TYPE_RAMDISK As String = "<RAMDisk>"
    Public Const TYPE_CORERA As String = "<CoreRA>"
    Public Const TYPE_SECURITY As String = "<Security>"
    Public Const TYPE_ROOT As String = "<Root>"
    ''' <summary>
    ''' Unlike the five tags above, this one has no closing '&gt;'. A prefix comparison such as
    ''' StartsWith would therefore match any tag that begins with these characters.
    ''' </summary>
    Public Const TYPE_SETTINGDATA As String = "<SettingData"

    Public Const FZCONFIG_INI As String = "FZ-Configuration.ini"

    Public Const ERR_STORAGE As Integer = -4

    ''' <summary>
    ''' Unicode marshalling passes the directory string as UTF-16, matching the wide entry point.
    ''' The three Long parameters are ByRef, so the native call writes the caller's free bytes,
    ''' total bytes and total free bytes back into the passed variables. The Boolean result is False
    ''' when the call fails, and the outputs should not be relied on in that case.
    ''' </summary>
    <System.Runtime.InteropServices.DllImport("kernel32.dll", EntryPoint:="GetDiskFreeSpaceEx", CharSet:=System.Runtime.InteropServices.CharSet.Unicode)> _
    Private Shared Function GetDiskFreeSpaceExXP(ByVal lpDirectoryName As String, ByRef lpFreeBytesAvailable As Long, ByRef lpTotalNumberOfBytes As Long, ByRef lpTotalNumberOfFreeBytes As Long) As Boolean
    End Function

    ''' <summary>
    ''' This import has the same signature, bound to CoreDLL.dll. The DLL is only resolved when the
    ''' method is first called, so calling the import whose library is absent raises
    ''' DllNotFoundException at that call rather than when the form loads.
    ''' </summary>
    <System.Runtime.InteropServices.DllImport("CoreDLL.dll", EntryPoint:="GetDiskFreeSpaceEx", CharSet:=System.Runtime.InteropServices.CharSet.Unicode)> _
    Private Shared Function GetDiskFreeSpaceExCE(ByVal lpDirectoryName As String, ByRef lpFreeBytesAvailable As Long, ByRef lpTotalNumberOfBytes As Long, ByRef lpTotalNumberOfFreeBytes As Long) As Boolean
    End Function


#Region " Dispose "

    ''' <summary>
    ''' DebuggerNonUserCode makes the debugger step over this method by default.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only when disposing is True. On the finalizer path
        ' (False) they may already have been finalized, so only the base class runs.
        If disposing Then
            ' The container can be Nothing when the form's designer code created no components
            ' that needed one, so it is checked before use.
            If Not (Me.components Is Nothing) Then
                Me.components.Dispose()
            End If
        End If
        ' The base form's cleanup always runs, and it runs after this form's own resources are
        ' released, on both the disposing and the finalizer paths.
        MyBase.Dispose(disposing)
    End Sub

#End Region

#Region "Variable"
    ''' <summary>
    ''' The designer container that Dispose releases; components added to it are disposed together
    ''' with the form.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These fields are declared WithEvents. Assigning a new control to one detaches any
    ''' Handles-based handlers from the old control and attaches them to the new one.
    ''' </summary>
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents GroupPanel9 As FZ_CustomControl.GroupPanel
    Friend WithEvents LabelEx24 As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx25 As FZ_CustomControl.LabelEx
    Friend WithEvents ValueSetControl2 As FZ_CustomControl.ValueSetControl
    Friend WithEvents GroupPanel10 As FZ_CustomControl.GroupPanel
    Friend WithEvents ImageButton18 As FZ_CustomControl.ImageButton
    Friend WithEvents ImageButton19 As FZ_CustomControl.ImageButton
    Friend WithEvents ImageButton20 As FZ_CustomControl.ImageButton
    Friend WithEvents ImageButton21 As FZ_CustomControl.ImageButton
    Friend WithEvents ImageButton22 As FZ_CustomControl.ImageButton
    Friend WithEvents ImageButton23 As FZ_CustomControl.ImageButton
    Friend WithEvents ImageButton24 As FZ_CustomControl.ImageButton
    Friend WithEvents ImageButton25 As FZ_CustomControl.ImageButton
    Friend WithEvents ImageButton26 As FZ_CustomControl.ImageButton
    Friend WithEvents ImageButton27 As FZ_CustomControl.ImageButton
    Friend WithEvents LabelEx26 As FZ_CustomControl.LabelEx
    Friend WithEvents ImageButton28 As FZ_CustomControl.ImageButton
    Friend WithEvents ImageButton29 As FZ_CustomControl.ImageButton
    Friend WithEvents ImageButton30 As FZ_CustomControl.ImageButton
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents GroupPanel11 As FZ_CustomControl.GroupPanel
    Friend WithEvents ImagePanel5 As FZ_CustomControl.ImagePanel
    Friend WithEvents LabelEx27 As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx28 As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx29 As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx30 As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx31 As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx32 As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx33 As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx34 As FZ_CustomControl.LabelEx
    Friend WithEvents ImagePanel6 As FZ_CustomControl.ImagePanel
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents GroupPanel12 As FZ_CustomControl.GroupPanel
    Friend WithEvents ImagePanel7 As FZ_CustomControl.ImagePanel
    Friend WithEvents LabelEx35 As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx36 As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx37 As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx38 As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx39 As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx40 As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx41 As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx42 As FZ_CustomControl.LabelEx
    Friend WithEvents ImagePanel8 As FZ_CustomControl.ImagePanel
    Friend WithEvents TabPage8 As System.Windows.Forms.TabPage
    Friend WithEvents GroupPanel13 As FZ_CustomControl.GroupPanel
    Friend WithEvents LabelEx43 As FZ_CustomControl.LabelEx
    Friend WithEvents ImageButton31 As FZ_CustomControl.ImageButton
    Friend WithEvents GroupPanel14 As FZ_CustomControl.GroupPanel
    Friend WithEvents LabelEx44 As FZ_CustomControl.LabelEx
    Friend WithEvents ImageButton32 As FZ_CustomControl.ImageButton
    Friend WithEvents GroupPanel15 As FZ_CustomControl.GroupPanel
    Friend WithEvents ImageButton33 As FZ_CustomControl.ImageButton
    Friend WithEvents FileDialog3 As FZ_CustomControl.FileDialog
    Friend WithEvents LabelEx45 As FZ_CustomControl.LabelEx
    Friend WithEvents GroupPanel16 As FZ_CustomControl.GroupPanel
    Friend WithEvents ImageButton34 As FZ_CustomControl.ImageButton
    Friend WithEvents FileDialog4 As FZ_CustomControl.FileDialog
    Friend WithEvents LabelEx46 As FZ_CustomControl.LabelEx
    Friend WithEvents ImageButton1 As FZ_CustomControl.ImageButton
    Friend WithEvents ImageButton2 As FZ_CustomControl.ImageButton
    Friend WithEvents ImageButton3 As FZ_CustomControl.ImageButton
    Friend WithEvents ImageButton4 As FZ_CustomControl.ImageButton
    Friend WithEvents SoftKeyboard21 As FZ_CustomControl.SoftKeyboard2
    Friend WithEvents LabelEx2 As FZ_CustomControl.LabelEx


    Friend WithEvents grpLineMaintenance As FZ_CustomControl.GroupPanel
    Friend WithEvents grpBeforEdit As FZ_CustomControl.GroupPanel
    Friend WithEvents btnCopy As FZ_CustomControl.ImageButton
    Friend WithEvents tvBeforeEdit As System.Windows.Forms.TreeView
    Friend WithEvents btnClose As FZ_CustomControl.ImageButton
    Friend WithEvents lblTemplateName As FZ_CustomControl.LabelEx
    Friend WithEvents chkDoMode As System.Windows.Forms.CheckBox
    Friend WithEvents grpAfterEdit As FZ_CustomControl.GroupPanel
    Friend WithEvents btnUndo As FZ_CustomControl.ImageButton
    Friend WithEvents btnClear As FZ_CustomControl.ImageButton
    Friend WithEvents btnPaste As FZ_CustomControl.ImageButton
    Friend WithEvents tvAfterEdit As System.Windows.Forms.TreeView
    Friend WithEvents grpExplain As FZ_CustomControl.GroupPanel
    Friend WithEvents btnExcute As FZ_CustomControl.ImageButton
    Friend WithEvents btnReturn As FZ_CustomControl.ImageButton
    Friend WithEvents lblExplain As FZ_CustomControl.LabelEx

    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, so its handlers can touch these controls
    ''' directly without marshalling calls across threads.
    ''' </summary>
    Friend WithEvents tmComfirmDlg As System.Windows.Forms.Timer
#End Region

End Class
