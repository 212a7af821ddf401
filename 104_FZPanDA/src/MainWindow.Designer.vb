Partial Class MainWindow
    Inherits FZ_PanDAForm.FZ_PanDAForm

    Friend WithEvents FileToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AplCloseToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ExToolToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ContextMenuStripWindow As ContextMenuStrip
    Friend WithEvents ToolToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MeasureToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As ToolStripSeparator
    Friend WithEvents ScnChangeToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ScnMaintenanceToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents FlowEditToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents LayoutChangeToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As ToolStripSeparator
    Friend WithEvents MeasDataClrToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents LoggingImgClrToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As ToolStripSeparator
    Friend WithEvents CaptureToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SaveLastImageToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As ToolStripSeparator
    Friend WithEvents SaveDataToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents FileSaveToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents FileLoadToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As ToolStripSeparator
    Friend WithEvents InitSystemToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents RebootToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As ToolStripSeparator
    Friend WithEvents SystemInfoToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MenuDataTransToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem7 As ToolStripSeparator
    Friend WithEvents MenuNonstopSyncToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TimerLockApp As Timer
    Friend WithEvents OperationLogToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents TimerCloseApp As Timer
    Friend WithEvents BeginLayoutManagerToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents tsmiAddMDIWindow As ToolStripMenuItem
    Friend WithEvents MenuLayoutToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MenuEndLayoutSettingToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents tssSeparator1 As ToolStripSeparator
    Friend WithEvents MenuLayoutSettingToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MenuAddMDIWindowToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MenuMDIWindowListToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
    Friend WithEvents ToolStripSeparator4 As ToolStripSeparator
End Class
