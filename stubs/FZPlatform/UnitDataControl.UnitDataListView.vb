' Stand-in for the controller's platform: UnitDataControl.UnitDataListView, the browser of the data
' of a processing item. The data of an item are the names its unit holds in the current scene (the
' first unit whose ItemIdent is UnitIdent), numbered 0, 1, ... in the order of the scene file.
Imports FZPlatform

Namespace UnitDataControl

    Partial Public Class UnitDataListView
        Inherits UserControl

        Public Enum SEARCH_TYPE
            DATA = 0
            Unit = 1
        End Enum

        Private WithEvents lstData As New ListView()
        Private m_unitIdent As String = ""

        Public Property SearchType As SEARCH_TYPE
        Public Property SymbolDispFlg As Boolean

        Public Event SelectedIndexChanged As EventHandler

        Public Sub New()
            lstData.Dock = DockStyle.Fill
            lstData.View = View.Details
            lstData.FullRowSelect = True
            lstData.HideSelection = False
            lstData.MultiSelect = False
            lstData.Columns.Add("No.", 60)
            lstData.Columns.Add("Ident", 200)
            Controls.Add(lstData)
        End Sub

        ''' <summary>Shows the ident column (the data name) or hides it.</summary>
        Public Property IdentVisible As Boolean
            Get
                Return lstData.Columns(1).Width > 0
            End Get
            Set(ByVal value As Boolean)
                lstData.Columns(1).Width = If(value, 200, 0)
                If lstData.Columns.Count < 3 Then lstData.Columns.Add("Data", 300)
            End Set
        End Property

        ''' <summary>The item whose data are listed.</summary>
        Public Property UnitIdent As String
            Get
                Return m_unitIdent
            End Get
            Set(ByVal value As String)
                m_unitIdent = If(value, "")
                lstData.Items.Clear()
                If m_unitIdent = "" Then Return
                Dim ini As IniFile = DataStore.SceneIni(DataStore.CurrentSceneNo())
                For unit As Integer = 0 To DataStore.UnitCount() - 1
                    If String.Equals(ini.GetValue(DataStore.UnitSection(unit), DataStore.KEY_ITEM_IDENT), m_unitIdent, StringComparison.OrdinalIgnoreCase) Then
                        For Each name As String In ini.Section(DataStore.UnitSection(unit)).Keys
                            If name = DataStore.KEY_ITEM_IDENT OrElse name = DataStore.KEY_UNIT_TITLE Then Continue For
                            lstData.Items.Add(New ListViewItem(New String() {lstData.Items.Count.ToString(), name, name}))
                        Next
                        Exit For
                    End If
                Next
            End Set
        End Property

        Public Property SelectedIndex As Integer
            Get
                Return If(lstData.SelectedIndices.Count = 0, -1, lstData.SelectedIndices(0))
            End Get
            Set(ByVal value As Integer)
                lstData.SelectedIndices.Clear()
                If value >= 0 AndAlso value < lstData.Items.Count Then
                    lstData.Items(value).Selected = True
                    lstData.EnsureVisible(value)
                End If
            End Set
        End Property

        ''' <summary>The number of the selected data (-1: none); setting it selects that row.</summary>
        Public Property SelectedUnitDataNo As Integer
            Get
                Return SelectedIndex
            End Get
            Set(ByVal value As Integer)
                SelectedIndex = value
            End Set
        End Property

        ''' <summary>The name of the selected data ("" : none); setting it selects that row.</summary>
        Public Property SelectedUnitDataIdent As String
            Get
                Return If(SelectedIndex < 0, "", lstData.Items(SelectedIndex).SubItems(1).Text)
            End Get
            Set(ByVal value As String)
                For Each item As ListViewItem In lstData.Items
                    If item.SubItems(1).Text = value Then SelectedIndex = item.Index : Return
                Next
                SelectedIndex = -1
            End Set
        End Property

        Private Sub lstData_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lstData.SelectedIndexChanged
            RaiseEvent SelectedIndexChanged(Me, e)
        End Sub

    End Class

End Namespace
