<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits FZ_FormBaseXP.FZ_BaseFormXP

    'Form 覆寫 Dispose 以清除元件清單。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    '注意: 以下為 Windows Form 設計工具所需的程序
    '可以使用 Windows Form 設計工具進行修改。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.cnSldBtn1 = New FZ_CustomControlXP.FZ_CustomSlidingButtonXP()
        Me.FZ_CustomXpButton8 = New FZ_CustomControlXP.FZ_CustomXPButton()
        Me.FZ_CustomXpButton2 = New FZ_CustomControlXP.FZ_CustomXPButton()
        Me.FZ_CustomXpButton1 = New FZ_CustomControlXP.FZ_CustomXPButton()
        Me.pnlMenu = New ProcItemFormXP.VersionPanel()
        Me.SuspendLayout()
        '
        'CnSldBtn1
        '
        Me.cnSldBtn1.FZ_ButtonText = "Start"
        resources.ApplyResources(Me.cnSldBtn1, "cnSldBtn1")
        Me.cnSldBtn1.FZ_MyParent = Me
        Me.cnSldBtn1.Name = "CnSldBtn1"
        Me.cnSldBtn1.FZ_SlidingImage = Global.CalibrationP_UI.My.Resources.Resources.icon_right
        Me.cnSldBtn1.FZ_SlidingText = "Start"
        '
        'FZ_CustomXpButton8
        '
        resources.ApplyResources(Me.FZ_CustomXpButton8, "FZ_CustomXpButton8")
        Me.FZ_CustomXpButton8.FZ_MyParent = Me
        Me.FZ_CustomXpButton8.Name = "FZ_CustomXpButton8"
        Me.FZ_CustomXpButton8.Text = "Test Mode"
        Me.FZ_CustomXpButton8.UseVisualStyleBackColor = True
        '
        'FZ_CustomXpButton2
        '
        resources.ApplyResources(Me.FZ_CustomXpButton2, "FZ_CustomXpButton2")
        Me.FZ_CustomXpButton2.FZ_MyParent = Me
        Me.FZ_CustomXpButton2.Name = "FZ_CustomXpButton2"
        Me.FZ_CustomXpButton2.Text = "Setting"
        Me.FZ_CustomXpButton2.UseVisualStyleBackColor = True
        '
        'FZ_CustomXpButton1
        '
        resources.ApplyResources(Me.FZ_CustomXpButton1, "FZ_CustomXpButton1")
        Me.FZ_CustomXpButton1.FZ_MyParent = Me
        Me.FZ_CustomXpButton1.Name = "FZ_CustomXpButton1"
        Me.FZ_CustomXpButton1.Text = "Compensation"
        Me.FZ_CustomXpButton1.UseVisualStyleBackColor = True
        '
        'pnlMenu
        '
        resources.ApplyResources(Me.pnlMenu, "pnlMenu")
        Me.pnlMenu.MinimumSize = New System.Drawing.Size(174, 60)
        Me.pnlMenu.Name = "pnlMenu"
        '
        'frmMain
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.FZ_CustomXpButton8)
        Me.Controls.Add(Me.FZ_CustomXpButton2)
        Me.Controls.Add(Me.FZ_CustomXpButton1)
        Me.Controls.Add(Me.pnlMenu)
        Me.Controls.Add(Me.cnSldBtn1)
        Me.Name = "frmMain"
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents cnSldBtn1 As FZ_CustomControlXP.FZ_CustomSlidingButtonXP
    Private WithEvents pnlMenu As ProcItemFormXP.VersionPanel
    Friend WithEvents FZ_CustomXpButton1 As FZ_CustomControlXP.FZ_CustomXPButton
    Friend WithEvents FZ_CustomXpButton2 As FZ_CustomControlXP.FZ_CustomXPButton
    Friend WithEvents FZ_CustomXpButton8 As FZ_CustomControlXP.FZ_CustomXPButton

End Class
