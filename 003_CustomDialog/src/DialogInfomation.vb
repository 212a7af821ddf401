' Holds a dialog's title string and returns it either as stored or converted by
' MessageManager.ConvertToLocalizedText; Clone yields a separate instance carrying the same title.
Imports System
Imports AppFrameLib

Friend Class DialogInfomation
    Implements ICloneable

#Region "メンバー変数"

    ''' <summary>ダイアログのタイトル</summary>
    Private m_titleString As String = ""
#End Region

#Region "プロパティ"

    ''' <summary>ダイアログのタイトル</summary>
    Public Property TitleString() As String
        Get
            Return m_titleString
        End Get
        Set(ByVal value As String)
            Me.m_titleString = value
        End Set
    End Property

    ''' <summary>ダイアログのタイトルを現在のロケールに従って返します。</summary>
    Public ReadOnly Property LocalizedTitle() As String
        Get
            ' Converts on every read without caching, so each access reflects the conversion's
            ' current result.
            Return MessageManager.ConvertToLocalizedText(Me.m_titleString)
        End Get
    End Property

#End Region

#Region "コンストラクタ"

    ''' <summary>
    ''' このクラスの新しいインスタンスを初期化します。
    ''' </summary>
    ''' <param name="title">ダイアログのタイトルバーに表示する文字列</param>
    Public Sub New(ByVal title As String)
        Me.m_titleString = title
    End Sub

#End Region

#Region "IClonable の実装"

    Public Function Clone() As Object Implements System.ICloneable.Clone
        ' Goes through the constructor, so setting TitleString on either copy later leaves the
        ' other unchanged.
        Return New DialogInfomation(Me.m_titleString)
    End Function

#End Region

End Class
