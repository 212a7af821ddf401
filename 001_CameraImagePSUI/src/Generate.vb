''' <summary>
''' カメラ映像取得要求
''' </summary>
Public Class clsCameraNo
    Private m_no As Integer = 0
    Private m_name As String = ""
    ''' <summary>
    ''' カメラNo(0～2)
    ''' </summary>
    Public ReadOnly Property No() As Integer
        Get
            Return m_no
        End Get
    End Property
    ''' <summary>
    ''' カメラ名称（日、英）
    ''' </summary>
    Public ReadOnly Property Name() As String
        Get
            Return m_name
        End Get
    End Property
    ''' <summary>
    ''' インスタンス生成
    ''' </summary>
    ''' <param name="no">カメラNo</param>
    ''' <param name="name">カメラ名称</param>
    Public Sub New(ByVal no As Integer, _
                   ByVal name As String)

        ' Both values are set only here; the properties are read-only, so changing either needs a
        ' new instance.
        m_no = no
        m_name = name
    End Sub
End Class

''' <summary>ビューアー</summary>
Public Class ImageWindowSettingInfo

    ''''<summary>ウィンドウ位置
    Private m_location As New Point()

    ''''<summary>ウィンドウサイズ
    Private m_size As New Size()

    'ウィンドウ位置を提供する
    Public Property Location() As Point
        Get
            ' Point is a structure, so the getter returns a copy; changing its X or Y does not
            ' alter the stored location.
            Return m_location
        End Get
        Set(ByVal value As Point)
            m_location = value
        End Set
    End Property

    'ウィンドウサイズを提供する
    Public Property Size() As Size
        Get
            Return m_size
        End Get
        Set(ByVal value As Size)
            m_size = value
        End Set
    End Property

    'コンストラクタ
    Public Sub New(ByVal location As Point, ByVal size As Size)
        ' Assigns through the property setters, which store straight into m_location and m_size.
        Me.Location = location
        Me.Size = size
    End Sub

    'ImageWindowNoの定義
    Public Enum ImageWindowNo
        ''' <summary>
        ''' Members count up from 0, so IMAGE_9 is 8 and IMAGE_MAIN, the single view shown below, is
        ''' 9.
        ''' </summary>
        IMAGE_1 = 0
        IMAGE_2
        IMAGE_3
        IMAGE_4
        IMAGE_5
        IMAGE_6
        IMAGE_7
        IMAGE_8
        IMAGE_9
        IMAGE_MAIN      '下段１つ表示するイメージビュー
    End Enum
End Class
