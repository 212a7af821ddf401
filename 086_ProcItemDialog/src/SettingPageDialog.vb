Imports System.ComponentModel

''' <summary>
''' The dialog of the setup of a unit whose item has setting pages: one tab a page, as the item's UI
''' definition lists them (&lt;tabN page="Namespace.Class"&gt;, the node handed to the page's
''' LoadSettings). The page shown gets GotFocusProc, the one left LostFocusProc; closing asks each
''' page (ClosingProc). Like SettingDialog it tells the setup how it closed.
''' </summary>
Public Class SettingPageDialog
    Inherits Form

    Private ReadOnly m_tabs As New TabControl With {.Dock = DockStyle.Fill, .Name = "tabPages"}
    Private ReadOnly m_pages As New List(Of ProcItemSettingPage)
    Private m_current As ProcItemSettingPage

    Public Sub New(ByVal unitNo As Integer)
        Me.Text = FZ_FormBase.FZ_FormBase.GetUnitTitle(unitNo)
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.ClientSize = New System.Drawing.Size(1000, 720)
        Dim buttons As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .FlowDirection = FlowDirection.RightToLeft, .Height = 40}
        Dim cancel As New Button With {.Name = "btnCancel", .Text = Common.GetText("ProcItemDialog", "Cancel"), .DialogResult = DialogResult.Cancel, .Size = New System.Drawing.Size(90, 30)}
        Dim ok As New Button With {.Name = "btnOK", .Text = Common.GetText("ProcItemDialog", "OK"), .DialogResult = DialogResult.OK, .Size = New System.Drawing.Size(90, 30)}
        buttons.Controls.Add(cancel)
        buttons.Controls.Add(ok)
        ' Run as the setup's main window (not modal), the dialog ends itself on OK and Cancel.
        AddHandler ok.Click, Sub(sender, e) Close()
        AddHandler cancel.Click, Sub(sender, e) Close()
        Me.Controls.Add(m_tabs)
        Me.Controls.Add(buttons)
        Dim definition As VariableManager.XmlNodeInfo = ProcItemUiFactory.CreateProcItemUiInfo(unitNo)
        Dim paramDef As VariableManager.ParamDefinitionCollection = VariableManager.ParamDefinition.GetUnitParamDefinitions(unitNo)
        For Each node As VariableManager.XmlNodeInfo In definition.Children()
            Dim pageType As Type = FindType(node.GetAttribute("page"))
            If pageType Is Nothing Then Continue For
            Dim page As ProcItemSettingPage = DirectCast(Activator.CreateInstance(pageType), ProcItemSettingPage)
            page.Dock = DockStyle.Fill
            page.LoadSettings(unitNo, node, paramDef)
            Dim tab As New TabPage(page.Title) With {.Name = node.Name}
            tab.Controls.Add(page)
            m_tabs.TabPages.Add(tab)
            m_pages.Add(page)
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
        Dim index As Integer = m_tabs.SelectedIndex
        Dim page As ProcItemSettingPage = If(index >= 0 AndAlso index < m_pages.Count, m_pages(index), Nothing)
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
