''' <summary>
''' A settings form for choosing a range of image window numbers, stored as a "min,max" text pair.
''' On load it takes the layout number for the current operation mode (local or remote), reads that
''' layout's type, and bounds both numeric inputs to 0–23, or to 24–31 when the type is -3. It then
''' splits the stored setting into the two inputs. Saving refuses a minimum above the maximum and
''' otherwise writes the pair back. SetMessageText fills the label and error text and bounds the
''' inputs from the owner ImageContainerWindow's limits.
''' </summary>
Public Class ImageContainerWindow_Setting


    Public MinNo As Integer
    Public MaxNo As Integer

    ''' <summary>
    ''' These are the two window-number ranges: 0–23 for most layout types and 24–31 for layout type
    ''' -3.
    ''' </summary>
    Const MinVal_Exclusion = 0
    Const MaxVal_Exclusion = 23

    Const MinVal_Coexistence = 24
    Const MaxVal_Coexistence = 31

    ''' <summary>
    ''' Filled in SetMessageText and shown by SaveSettingData when the range is reversed.
    ''' </summary>
    Dim NoticeMessage As String

    Protected Overrides Sub LoadSettingData()
        Dim localNo As String = ""
        Dim remoteNo As String = ""
        Call FZ_FormBase.FZ_FormBase.GetGlobalData("LayoutNoLocal_IoCommand", localNo)
        Call FZ_FormBase.FZ_FormBase.GetGlobalData("LayoutNoRemote_IoCommand", remoteNo)

        If FZ_PanDAForm.FZ_PanDAForm.IsRemoteOperation = OPERATIONMODE.Local Then
            Dim localLayoutSetting As LayoutSetting

            Dim iLocalNo As Integer
            ' If the global text is not a number, TryParse leaves 0, so layout 0 is read.
            Integer.TryParse(localNo, iLocalNo)
            localLayoutSetting = New LayoutSetting(iLocalNo)
            localLayoutSetting.GetLayoutDataInt("Layout_Type", 0)


            ' Layout type -3 selects the 24–31 range. Any other type, including the default 0
            ' returned when the entry is absent, selects 0–23.
            If localLayoutSetting.GetLayoutDataInt("Layout_Type", 0) <> -3 Then
                numMinNo.MinValue = MinVal_Exclusion
                numMinNo.MaxValue = MaxVal_Exclusion
                numMaxNo.MinValue = MinVal_Exclusion
                numMaxNo.MaxValue = MaxVal_Exclusion
            Else
                numMinNo.MinValue = MinVal_Coexistence
                numMinNo.MaxValue = MaxVal_Coexistence
                numMaxNo.MinValue = MinVal_Coexistence
                numMaxNo.MaxValue = MaxVal_Coexistence
            End If

        Else
            Dim remoteLayoutSetting As LayoutSetting

            Dim iRemoteNo As Integer
            Integer.TryParse(remoteNo, iRemoteNo)
            remoteLayoutSetting = New LayoutSetting(iRemoteNo)
            remoteLayoutSetting.GetLayoutDataInt("Layout_Type", 0)

            If remoteLayoutSetting.GetLayoutDataInt("Layout_Type", 0) <> -3 Then
                numMinNo.MinValue = MinVal_Exclusion
                numMinNo.MaxValue = MaxVal_Exclusion
                numMaxNo.MinValue = MinVal_Exclusion
                numMaxNo.MaxValue = MaxVal_Exclusion
            Else
                numMinNo.MinValue = MinVal_Coexistence
                numMinNo.MaxValue = MaxVal_Coexistence
                numMaxNo.MinValue = MinVal_Coexistence
                numMaxNo.MaxValue = MaxVal_Coexistence
            End If

        End If

        ' SettingData must hold two comma-separated numbers. For example, "3,7" gives a minimum of
        ' 3 and a maximum of 7.
        numMinNo.Value = Me.SettingData.Split(",")(0)
        numMaxNo.Value = Me.SettingData.Split(",")(1)

        MyBase.LoadSettingData()
    End Sub

    Protected Overrides Function SaveSettingData() As Boolean
        Dim bRet As Boolean

        ' For example, 9 to 4 is rejected and SettingData keeps its old value, while 4 to 4 is
        ' accepted.
        If numMinNo.Value > numMaxNo.Value Then
            MessageDialog.Show(NoticeMessage)
            Return False
        End If

        Me.SettingData = numMinNo.Value & "," & numMaxNo.Value

        bRet = True
        Return bRet
    End Function

    Protected Overrides Sub SetMessageText()
        lblImageNo.Text = Me.GetText("ImageWindowNo")
        NoticeMessage = Me.GetText("ImageWindowNoError")

        numMinNo.MinValue = CType(OwnerForm, ImageContainerWindow)._windowNo_minPanDA
        numMinNo.MaxValue = CType(OwnerForm, ImageContainerWindow)._windowNo_maxPanDA
        numMaxNo.MinValue = CType(OwnerForm, ImageContainerWindow)._windowNo_minPanDA
        numMaxNo.MaxValue = CType(OwnerForm, ImageContainerWindow)._windowNo_maxPanDA

    End Sub

    Public Sub New()

        ' The Me.InitializeComponent call is required for Windows Forms designer support.
        Me.InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.OpenTextData("FZ-PanDA")
    End Sub

    Private Sub ImageContainerWindow_Setting_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Releases the text data opened in the constructor.
        Me.CloseTextData()
    End Sub
End Class
