<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SceneGroupLoadErrorForm
    Inherits FZ_FormBase.FZ_FormBase

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SceneGroupLoadErrorForm))
        Me.btnScgDataSaveDestination = New FZ_CustomControl.ImageButton
        Me.btnOK = New FZ_CustomControl.ImageButton
        Me.lblSceneGroup = New FZ_CustomControl.LabelEx
        Me.btnChangeSceneGroup = New FZ_CustomControl.ImageButton
        Me.lblErrorMessage = New System.Windows.Forms.Label
        Me.lblErrorClear = New FZ_CustomControl.LabelEx
        Me.SuspendLayout()
        '
        'btnScgDataSaveDestination
        '
        Me.btnScgDataSaveDestination.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnScgDataSaveDestination.BorderColor = System.Drawing.Color.Empty
        Me.btnScgDataSaveDestination.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnScgDataSaveDestination.DataIdent = ""
        Me.btnScgDataSaveDestination.DataType = FZ_CustomControl.DATATYPE.DATA_NONE
        Me.btnScgDataSaveDestination.DropDownMenu = Nothing
        Me.btnScgDataSaveDestination.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnScgDataSaveDestination.Icon = Nothing
        Me.btnScgDataSaveDestination.IconDisabled = Nothing
        Me.btnScgDataSaveDestination.ImageDisabled = Nothing
        Me.btnScgDataSaveDestination.ImageEnabledOFF = Nothing
        Me.btnScgDataSaveDestination.ImageEnabledON = Nothing
        Me.btnScgDataSaveDestination.Location = New System.Drawing.Point(198, 263)
        Me.btnScgDataSaveDestination.Name = "btnScgDataSaveDestination"
        Me.btnScgDataSaveDestination.RefreshWindow = Nothing
        Me.btnScgDataSaveDestination.Size = New System.Drawing.Size(180, 40)
        Me.btnScgDataSaveDestination.StopChangeEvent = True
        Me.btnScgDataSaveDestination.TabIndex = 0
        Me.btnScgDataSaveDestination.Text = "ScgDataSaveDestination"
        Me.btnScgDataSaveDestination.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnScgDataSaveDestination.TextIdent = ""
        Me.btnScgDataSaveDestination.TransparentBackground = True
        Me.btnScgDataSaveDestination.UnitNo = -1
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnOK.BorderColor = System.Drawing.Color.Empty
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = FZ_CustomControl.DATATYPE.DATA_NONE
        Me.btnOK.DropDownMenu = Nothing
        Me.btnOK.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnOK.Icon = Nothing
        Me.btnOK.IconDisabled = Nothing
        Me.btnOK.ImageDisabled = Nothing
        Me.btnOK.ImageEnabledOFF = Nothing
        Me.btnOK.ImageEnabledON = Nothing
        Me.btnOK.Location = New System.Drawing.Point(384, 263)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.RefreshWindow = Nothing
        Me.btnOK.Size = New System.Drawing.Size(80, 40)
        Me.btnOK.StopChangeEvent = True
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "OK"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnOK.TextIdent = ""
        Me.btnOK.TransparentBackground = True
        Me.btnOK.UnitNo = -1
        '
        'lblSceneGroup
        '
        Me.lblSceneGroup.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblSceneGroup.BackColor = System.Drawing.SystemColors.Control
        Me.lblSceneGroup.DataIdent = ""
        Me.lblSceneGroup.DataType = FZ_CustomControl.DATATYPE.DATA_NONE
        Me.lblSceneGroup.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblSceneGroup.Location = New System.Drawing.Point(12, 217)
        Me.lblSceneGroup.Name = "lblSceneGroup"
        Me.lblSceneGroup.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSceneGroup.RefreshWindow = Nothing
        Me.lblSceneGroup.Size = New System.Drawing.Size(462, 22)
        Me.lblSceneGroup.StopChangeEvent = True
        Me.lblSceneGroup.TabIndex = 14
        Me.lblSceneGroup.Text = "起動シーングループ：　シーングループ10"
        Me.lblSceneGroup.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSceneGroup.TextIdent = ""
        Me.lblSceneGroup.TransparentBackground = True
        Me.lblSceneGroup.UnitNo = -1
        '
        'btnChangeSceneGroup
        '
        Me.btnChangeSceneGroup.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnChangeSceneGroup.BorderColor = System.Drawing.Color.Empty
        Me.btnChangeSceneGroup.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnChangeSceneGroup.DataIdent = ""
        Me.btnChangeSceneGroup.DataType = FZ_CustomControl.DATATYPE.DATA_NONE
        Me.btnChangeSceneGroup.DropDownMenu = Nothing
        Me.btnChangeSceneGroup.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnChangeSceneGroup.Icon = Nothing
        Me.btnChangeSceneGroup.IconDisabled = Nothing
        Me.btnChangeSceneGroup.ImageDisabled = Nothing
        Me.btnChangeSceneGroup.ImageEnabledOFF = Nothing
        Me.btnChangeSceneGroup.ImageEnabledON = Nothing
        Me.btnChangeSceneGroup.Location = New System.Drawing.Point(12, 263)
        Me.btnChangeSceneGroup.Name = "btnChangeSceneGroup"
        Me.btnChangeSceneGroup.RefreshWindow = Nothing
        Me.btnChangeSceneGroup.Size = New System.Drawing.Size(180, 40)
        Me.btnChangeSceneGroup.StopChangeEvent = True
        Me.btnChangeSceneGroup.TabIndex = 16
        Me.btnChangeSceneGroup.Text = "起動シーングループ変更"
        Me.btnChangeSceneGroup.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnChangeSceneGroup.TextIdent = ""
        Me.btnChangeSceneGroup.TransparentBackground = True
        Me.btnChangeSceneGroup.UnitNo = -1
        '
        'lblErrorMessage
        '
        Me.lblErrorMessage.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblErrorMessage.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblErrorMessage.Location = New System.Drawing.Point(12, 17)
        Me.lblErrorMessage.Name = "lblErrorMessage"
        Me.lblErrorMessage.Size = New System.Drawing.Size(462, 186)
        Me.lblErrorMessage.TabIndex = 17
        Me.lblErrorMessage.Text = resources.GetString("lblErrorMessage.Text")
        '
        'lblErrorClear
        '
        Me.lblErrorClear.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblErrorClear.BackColor = System.Drawing.SystemColors.Control
        Me.lblErrorClear.DataIdent = ""
        Me.lblErrorClear.DataType = FZ_CustomControl.DATATYPE.DATA_NONE
        Me.lblErrorClear.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblErrorClear.Location = New System.Drawing.Point(12, 239)
        Me.lblErrorClear.Name = "lblErrorClear"
        Me.lblErrorClear.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblErrorClear.RefreshWindow = Nothing
        Me.lblErrorClear.Size = New System.Drawing.Size(462, 22)
        Me.lblErrorClear.StopChangeEvent = True
        Me.lblErrorClear.TabIndex = 18
        Me.lblErrorClear.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblErrorClear.TextIdent = ""
        Me.lblErrorClear.TransparentBackground = True
        Me.lblErrorClear.UnitNo = -1
        '
        'SceneGroupLoadErrorForm
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(486, 315)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnChangeSceneGroup)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnScgDataSaveDestination)
        Me.Controls.Add(Me.lblErrorClear)
        Me.Controls.Add(Me.lblErrorMessage)
        Me.Controls.Add(Me.lblSceneGroup)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "SceneGroupLoadErrorForm"
        Me.Text = "SceneGroupLoadErrorForm"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnScgDataSaveDestination As FZ_CustomControl.ImageButton
    Friend WithEvents btnOK As FZ_CustomControl.ImageButton
    Friend WithEvents lblSceneGroup As FZ_CustomControl.LabelEx
    Friend WithEvents btnChangeSceneGroup As FZ_CustomControl.ImageButton
    Friend WithEvents lblErrorMessage As System.Windows.Forms.Label
    Friend WithEvents lblErrorClear As FZ_CustomControl.LabelEx
End Class
