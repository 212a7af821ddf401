''' <summary>
''' Base form for a settings page that tracks unsaved changes and enables its update button once a
''' change is recorded. OnLoad runs InitializeSetting, then LoadSetting, then the base load, and
''' only then clears the startup flag. As a result, SetChangeSetting calls made while values are
''' being loaded do not mark the page as changed. Saving is not triggered here; the update button
''' only raises UpdateClick for a listener.
''' </summary>
Public Class FZ_SysSetFormBase

    Public Event UpdateClick()


    Protected mustRestart As Boolean = False
    Protected _pageName As String = ""
    Private settingChanged As Boolean = False
    Private kidouFlg As Boolean = True
    Protected bRestartGuide As Boolean = False

    Protected Sub ChangeSetting()
        settingChanged = True
        btnUpdate.Enabled = True
    End Sub
    Public ReadOnly Property PageName() As String
        Get
            Return _pageName
        End Get
    End Property

    Public ReadOnly Property isRestart() As Boolean
        Get
            Return mustRestart
        End Get
    End Property

    Public ReadOnly Property isChengeSetting() As Boolean
        Get
            Return settingChanged
        End Get
    End Property

    Public ReadOnly Property isKidouProcess() As Boolean
        Get
            Return kidouFlg
        End Get
    End Property
    Protected Overridable Sub InitializeSetting()

    End Sub
    Protected Overridable Sub LoadSetting()
        If bRestartGuide Then
            lblRestartGuide.Visible = True
        End If
    End Sub


    ''' <summary>
    ''' Overrides get the reset of the changed flag and button only by calling MyBase.SaveSetting.
    ''' </summary>
    Public Overridable Sub SaveSetting()
        settingChanged = False
        btnUpdate.Enabled = False
    End Sub

    Public Overridable Function PreSaveSettingCheck() As Boolean
        Return True
    End Function
    Private Sub btnUpdate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnUpdate.Click
        RaiseEvent UpdateClick()
    End Sub

    Protected Overrides Sub OnLoad(ByVal e As System.EventArgs)
        Try
            InitializeSetting()
            LoadSetting()
            MyBase.OnLoad(e)
            ' This line is reached only when loading completes, so after a caught
            ' OutOfMemoryException kidouFlg stays True.
            kidouFlg = False

        Catch ex As OutOfMemoryException
            Try
                FZ_CustomControl.SharedClass.ExceptionOutOfMemory(ex, True)
                Me.Close()
            Catch

            End Try
        End Try
    End Sub

    ''' <summary>
    ''' 設定変更バッファー用フラグ設定
    ''' </summary>
    ''' <remarks></remarks>
    Protected Sub SetChangeSetting()
        If kidouFlg = False Then
            ChangeSetting()
        End If
    End Sub
End Class
