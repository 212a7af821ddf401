' Stand-in for the controller's platform: the calls of the CameraImageSupport panels as a C# setting
' window makes them (the window passed by reference), and the camera model choice. There is no
' camera: the models offered are the unit's "cameraModelList" (comma-separated), the chosen one its
' "cameraModel0".
Imports FZPlatform

Namespace CameraImageSupport

    Partial Public Class CameraPanel

        Public Sub InitControl(ByRef owner As ProcItemForm.ProcItemForm)
            InitControl(DirectCast(owner, Form))
        End Sub

    End Class

    Partial Public Class CameraSettingControlDigitalFH

        ''' <summary>Loads camera cameraNo; kind names the variant of the camera's settings.</summary>
        Public Overloads Sub DataLoad(ByVal cameraNo As Integer, ByVal refresh As Boolean, ByVal kind As Integer)
            DataLoad(cameraNo, refresh)
        End Sub

        Public Sub HideShutterSpeed()
            HideShutterSpeedLite()
        End Sub

    End Class

    Partial Public Class LineBrightControl

        Public Overloads Sub InitControl(Of T As Control)(ByRef owner As ProcItemForm.ProcItemForm, ByRef imageWindow As T)
            InitControl(DirectCast(owner, Form), imageWindow)
        End Sub

    End Class

    ''' <summary>A camera model.</summary>
    Public Class CameraModel

        Public Sub New(ByVal model As String)
            Me.Model = model
        End Sub

        Public ReadOnly Property Model As String

        Public Overrides Function ToString() As String
            Return Model
        End Function

    End Class

    ''' <summary>The choice of the camera's model among the models the unit lists.</summary>
    Public Class CameraModelSelectBox
        Inherits UserControl

        Private ReadOnly m_combo As New ComboBox With {.Dock = DockStyle.Top, .DropDownStyle = ComboBoxStyle.DropDownList, .Name = "cmbModel"}
        Private m_unitNo As Integer = -1
        Private m_loading As Boolean

        Public Event CameraModelChanged(ByVal sender As CameraModelSelectBox, ByVal oldModel As CameraModel, ByVal newModel As CameraModel)

        Public Sub New()
            Controls.Add(m_combo)
            AddHandler m_combo.SelectedIndexChanged, AddressOf m_combo_SelectedIndexChanged
        End Sub

        ''' <summary>The model chosen (Nothing where none).</summary>
        Public ReadOnly Property SelectedCameraModel As CameraModel
            Get
                Return TryCast(m_combo.SelectedItem, CameraModel)
            End Get
        End Property

        ''' <summary>Lists the models of owner's unit and selects the one it holds.</summary>
        Public Sub InitControl(ByVal owner As ProcItemForm.ProcItemForm, ByVal cameraNo As Integer)
            m_unitNo = owner.unitNo
            Dim list As String = ""
            Dim current As String = ""
            FZ_FormBase.FZ_FormBase.GetUnitData(m_unitNo, "cameraModelList", list)
            FZ_FormBase.FZ_FormBase.GetUnitData(m_unitNo, "cameraModel0", current)
            m_loading = True
            m_combo.Items.Clear()
            For Each model As String In list.Split(","c)
                If model.Trim() <> "" Then m_combo.Items.Add(New CameraModel(model.Trim()))
            Next
            For Each item As CameraModel In m_combo.Items
                If item.Model = current Then m_combo.SelectedItem = item
            Next
            m_loading = False
        End Sub

        Private m_previous As CameraModel

        Private Sub m_combo_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
            Dim chosen As CameraModel = SelectedCameraModel
            If Not m_loading AndAlso chosen IsNot Nothing Then
                FZ_FormBase.FZ_FormBase.SetUnitData(m_unitNo, "cameraModel0", chosen.Model)
                RaiseEvent CameraModelChanged(Me, m_previous, chosen)
            End If
            m_previous = chosen
        End Sub

    End Class

End Namespace
