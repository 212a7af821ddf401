Imports System.ComponentModel

''' <summary>
''' The dialog of the setup of a unit whose item has setting pages: one tab a page, as the item's UI
''' definition lists them (&lt;tabN page="Namespace.Class"&gt;, the node handed to the page's
''' LoadSettings, or to a tool window's LoadSetting). The page shown gets GotFocusProc, the one left
''' LostFocusProc; closing asks each page (ClosingProc). Like SettingDialog it tells the setup how it closed.
''' </summary>
Public Class SettingPageDialog
    Inherits Form

    Private ReadOnly m_tabs As New TabControl With {.Dock = DockStyle.Fill, .Name = "tabPages"}
    Private ReadOnly m_pages As New List(Of ProcItemSettingPage)
    Private m_current As Object

    Public Sub New(ByVal unitNo As Integer)
        Me.Text = FZ_FormBase.FZ_FormBase.GetUnitTitle(unitNo)
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.ClientSize = New System.Drawing.Size(1000, 720)
        Dim buttons As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .FlowDirection = FlowDirection.RightToLeft, .Height = 40}
        Dim cancel As New Button With {.Name = "btnCancel", .Text = Common.GetText("ProcItemDialog", "Cancel"), .DialogResult = DialogResult.Cancel, .Size = New System.Drawing.Size(90, 30)}
        Dim ok As New Button With {.Name = "btnOK", .Text = Common.GetText("ProcItemDialog", "OK"), .DialogResult = DialogResult.OK, .Size = New System.Drawing.Size(90, 30)}
        ' As the setup's main window the dialog is not modal: its buttons close it, as EndEdit does.
        For Each button As Button In {ok, cancel}
            AddHandler button.Click, Sub(sender, e) If Not Me.Modal Then Me.Close()
        Next
        buttons.Controls.Add(cancel)
        buttons.Controls.Add(ok)
        Me.Controls.Add(m_tabs)
        Me.Controls.Add(buttons)
        Dim definition As VariableManager.XmlNodeInfo = ProcItemUiFactory.CreateProcItemUiInfo(unitNo)
        Dim paramDef As VariableManager.ParamDefinitionCollection = VariableManager.ParamDefinition.GetUnitParamDefinitions(unitNo)
        For Each node As VariableManager.XmlNodeInfo In definition.Children()
            Dim pageType As Type = FindType(node.GetAttribute("page"))
            If pageType Is Nothing Then Continue For
            Dim content As Control = DirectCast(Activator.CreateInstance(pageType), Control)
            content.Dock = DockStyle.Fill
            Dim tab As New TabPage With {.Name = node.Name}
            Dim page As ProcItemSettingPage = TryCast(content, ProcItemSettingPage)
            If page IsNot Nothing Then
                page.LoadSettings(unitNo, node, paramDef)
                tab.Text = page.Title
                m_pages.Add(page)
            Else
                ' A tool window of the item (e.g. ReregisterModelWindow), titled by its node's "title" text.
                DirectCast(content, ToolWindow).LoadSetting(unitNo, node, paramDef)
                tab.Text = Common.GetText(FZ_FormBase.FZ_FormBase.GetUnitItemIdent(unitNo), node.GetAttribute("title"))
            End If
            tab.Controls.Add(content)
            m_tabs.TabPages.Add(tab)
        Next
        AddHandler m_tabs.SelectedIndexChanged, Sub(sender, e) ShowPage()
        AddHandler Me.Shown, Sub(sender, e) ShowPage()
    End Sub

    ''' <summary>The pages of the dialog.</summary>
    Public ReadOnly Property Pages() As List(Of ProcItemSettingPage)
        Get
            Return m_pages
        End Get
    End Property

    Private Shared Function FindType(ByVal name As String) As Type
        If name = "" Then Return Nothing
        For Each asm As Reflection.Assembly In AppDomain.CurrentDomain.GetAssemblies()
            Dim found As Type = asm.GetType(name)
            If found IsNot Nothing Then Return found
        Next
        Return Nothing
    End Function

    Private Sub ShowPage()
        ' A page or a tool window: both take GotFocusProc and LostFocusProc.
        Dim page As Object = If(m_tabs.SelectedTab Is Nothing, Nothing, m_tabs.SelectedTab.Controls(0))
        If page Is m_current Then Return
        If m_current IsNot Nothing Then m_current.LostFocusProc()
        m_current = page
        If m_current IsNot Nothing Then m_current.GotFocusProc()
    End Sub

    Protected Overrides Sub OnFormClosing(ByVal e As FormClosingEventArgs)
        ' The page shown keeps its focus: its ClosingProc saves and finalizes its data.
        Dim args As New CancelEventArgs
        For Each page As ProcItemSettingPage In m_pages
            page.ClosingProc(args)
        Next
        e.Cancel = args.Cancel
        MyBase.OnFormClosing(e)
    End Sub

    Protected Overrides Sub OnFormClosed(ByVal e As FormClosedEventArgs)
        ' The pages' tool windows close with the dialog.
        For Each tool As Form In Me.OwnedForms
            tool.Dispose()
        Next
        If Not Me.Modal AndAlso Me.Owner Is Nothing Then ProcItemForm.Initialize.SetupOK = (Me.DialogResult = DialogResult.OK)
        MyBase.OnFormClosed(e)
    End Sub

End Class
