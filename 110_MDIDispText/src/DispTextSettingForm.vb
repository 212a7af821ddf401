''' <summary>The settings dialog of a DispText panel: font size, unit, data name and caption.</summary>
Public Class DispText_setting
    Inherits FZ_PanDA.FZ_PanDA_MDIBase_Setting

    Friend WithEvents lblSize As New Label
    Friend WithEvents nbSize As New FZ_CustomControl.NumericBox
    Friend WithEvents lblUnit As New Label
    Friend WithEvents cmbUnit As New FZ_CustomControl.UnitComboBox
    Friend WithEvents lblDataIdent As New Label
    Friend WithEvents txtDataIdent As New TextBox
    Friend WithEvents lblCaption As New Label
    Friend WithEvents txtCaption As New TextBox

    Public Sub New()
        Me.ClientSize = New Size(372, 200)
        nbSize.Name = "nbSize"
        ' Font sizes below 1 are also raised to 1 by DispText.ShowText.
        nbSize.MinValue = 1
        nbSize.MaxValue = 200
        cmbUnit.Name = "cmbUnit"
        cmbUnit.SupportNothing = False
        cmbUnit.DropDownStyle = ComboBoxStyle.DropDownList
        txtDataIdent.Name = "txtDataIdent"
        txtCaption.Name = "txtCaption"
        Dim row As Integer = 0
        ' Each pair is one row, 36 px below the last; the label sits 2 px lower than its input, so
        ' row 2 puts the label at y 86 and the input at y 84.
        For Each pair() As Control In New Control()() {New Control() {lblSize, nbSize}, New Control() {lblUnit, cmbUnit}, New Control() {lblDataIdent, txtDataIdent}, New Control() {lblCaption, txtCaption}}
            pair(0).SetBounds(12, 14 + row * 36, 100, 20)
            pair(1).SetBounds(120, 12 + row * 36, 240, 20)
            Me.Controls.AddRange(pair)
            row += 1
        Next
    End Sub

    Protected Overrides Sub SetMessageText()
        MyBase.SetMessageText()
        ' The title is the name of the runtime type, for this class "DispText_setting".
        Me.Text = Me.GetType.Name
        Using msg As New MsgFile("MDI_DispText")
            lblSize.Text = msg.GetText("FontSize")
            lblUnit.Text = msg.GetText("Unit")
            lblDataIdent.Text = msg.GetText("DataIdent")
            lblCaption.Text = msg.GetText("Caption")
        End Using
    End Sub

    Protected Overrides Sub LoadSettingData()
        ' Reading with DispText.GetFields keeps the dialog and the panel in agreement on padding
        ' and on commas in the caption.
        Dim fields() As String = DispText.GetFields(SettingData)
        nbSize.Value = Val(fields(0))
        cmbUnit.ItemNo = CInt(Val(fields(1)))
        txtDataIdent.Text = fields(2)
        ' Removes the padding commas, as ShowText does.
        txtCaption.Text = fields(3).TrimEnd(","c)
    End Sub

    ''' <summary>
    ''' The data name loses its commas because one would push the rest into the caption field; the
    ''' caption keeps them, since GetFields splits into at most four parts. A negative ItemNo is
    ''' stored as 0.
    ''' </summary>
    Protected Overrides Function SaveSettingData() As Boolean
        ' "," parts the fields up to the caption, "\" the panels of the layout.
        SettingData = String.Join(",", CInt(nbSize.Value).ToString(), Math.Max(0, cmbUnit.ItemNo).ToString(), txtDataIdent.Text.Replace(",", "").Replace("\", ""), txtCaption.Text.Replace("\", "/"))
        Return True
    End Function

End Class
