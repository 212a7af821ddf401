' Dialog for choosing the output target of one unit. SetMessage fills the combo box from a
' semicolon-separated message text of colon-split pairs. Load then reads the unit's stored
' "ioIdent" and selects the matching entry through ComboBoxData.FindValueIndex. OK writes the
' selected Value back under the same key. Set FormUnitNo before the form loads, because both load
' and OK use it.
Imports FZ_FormBase
Imports OutputDataSupport2

Public Class SettingOutputForm
    Inherits FZ_FormBase.FZ_FormBase

    Private UnitNo As Integer

    Public Property FormUnitNo() As Integer
        Get
            Return UnitNo
        End Get

        Set(ByVal value As Integer)
            UnitNo = value
        End Set
    End Property

    Private Sub Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ident As String = ""
        Me.cmbOutputTarget.SelectedIndex = -1
        SetMessage()

        GetUnitData(UnitNo, "ioIdent", ident)

        ComboBoxData.FindValueIndex(Me.cmbOutputTarget, ident, True)

    End Sub

    Private Sub OK_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_btn.Click

        Dim target As ComboBoxData = Me.cmbOutputTarget.SelectedItem
        ' With no selection, nothing is stored, but the form still closes.
        If Nothing IsNot target Then
            Me.SetUnitData(UnitNo, "ioIdent", target.Value)
        End If
        Me.Close()

    End Sub

    Private Sub Can_Btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Can_Btn.Click

        Me.Close()

    End Sub

    ''' <summary>
    ''' 各テキストメッセージの設定
    ''' </summary>
    Private Sub SetMessage()

        Me.Text = MessageManager.GetText("SettingOutput")
        '''' ボタン
        Me.OK_btn.Text = MessageManager.GetText("OK")
        Me.Can_Btn.Text = MessageManager.GetText("Cancel")

        Me.lblOutputTarget.Text = MessageManager.GetText("OutputTargetTitle")
        Me.cmbOutputTarget.DropDownStyle = ComboBoxStyle.DropDownList
        ' The old binding is dropped before a new list is built and bound below.
        Me.cmbOutputTarget.DataSource = Nothing

        Dim v As String = MessageManager.GetText("OutputTargetIOModules")
        Dim vals As String() = v.Split(";"c)
        With Me.cmbOutputTarget
            Dim list As New List(Of ComboBoxData)
            For Each s As String In vals
                ' Each entry needs a colon. "A:B;C:D" yields two items, but an entry without a
                ' colon makes tmp(1) throw.
                Dim tmp As String() = s.Split(":"c)
                list.Add(New ComboBoxData(tmp(0), tmp(1)))
            Next
            .DataSource = list
            .ValueMember = "Value"
            .DisplayMember = "Name"
        End With

    End Sub

End Class
