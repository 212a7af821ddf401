''' <summary>
''' コマンド情報をまとめるクラス
''' </summary>
Public Class CommandInfo


#Region "Variables"
    ''' <summary>コマンドイニシャル</summary>
    Private _cmdName As String = ""
    ''' <summary>コマンド番号</summary>
    Private _cmdNo As Integer = 0
    ''' <summary>関数名</summary>
    Private _cmdFucName As String = ""
    ''' <summary>計測終了フラグ</summary>
    Private _measStopFlag As Boolean = True
    ''' <summary>有効コマンドフラグ</summary>
    Private _active As Boolean = True
#End Region

#Region "Constructor"
    ''' <summary>
    ''' コンストラクタ(番号、イニシャル、関数名を指定)
    ''' </summary>
    ''' <param name="no">コマンド番号</param>
    ''' <param name="name">コマンド名</param>
    ''' <param name="funcName">関数名</param>
    Public Sub New(ByVal no As Integer, ByVal name As String, ByVal funcName As String, _
                   ByVal measureStop As Boolean, ByVal active As Boolean)

        ' Values are stored as given, with no checks; uniqueness is only enforced once the object
        ' is added to a CommandCollection.
        _cmdNo = no
        _cmdName = name
        _cmdFucName = funcName
        _measStopFlag = measureStop
        _active = active

    End Sub
#End Region

#Region "Properties"
    ''' <summary>コマンドイニシャル</summary>
    Public Property CommandName() As String
        Get
            Return _cmdName
        End Get
        Set(ByVal value As String)
            ' Changing a name after the item is in a CommandCollection is not checked against the
            ' other items.
            _cmdName = value
        End Set
    End Property

    ''' <summary>コマンド番号</summary>
    Public Property CommandNo() As Integer
        Get
            ' GeneratedCode uses this number as the table index in CMD$(n), MeasureStopTable&(n)
            ' and ActiveTable&(n), and zero-padded to four digits in the *CMD_FUNCnnnn label, e.g.
            ' 12 becomes *CMD_FUNC0012.
            Return _cmdNo
        End Get
        Set(ByVal value As Integer)
            _cmdNo = value
        End Set
    End Property

    ''' <summary>関数名</summary>
    Public Property FunctionName() As String
        Get
            Return _cmdFucName
        End Get
        Set(ByVal value As String)
            ' Written after "Gosub *" in the generated code, so it holds the label name without
            ' the asterisk.
            _cmdFucName = value
        End Set
    End Property

    ''' <summary>計測終了フラグ</summary>
    Public Property IsMeasureStop() As Boolean
        Get
            ' Emitted as True or False into MeasureStopTable& and read back from it by
            ' GeneratedCode.GetCommands.
            Return _measStopFlag
        End Get
        Set(ByVal value As Boolean)
            _measStopFlag = value
        End Set
    End Property

    ''' <summary>有効コマンドフラグ</summary>
    Public Property IsActive() As Boolean
        Get
            ' Written to ActiveTable&; commands made by CreateDefaultCode start with False here.
            Return _active
        End Get
        Set(ByVal value As Boolean)
            _active = value
        End Set
    End Property
#End Region

#Region "Overrided Methods"
    ''' <summary>標準メソッドのオーバーライド</summary>
    ''' <returns>コマンド名を返す</returns>
    ''' <remarks>
    ''' 主に検索処理時、grid上で表示された際に内容が分かるように利用
    ''' </remarks>
    Public Overrides Function ToString() As String
        'Ex) DEV
        Return CommandName
    End Function
#End Region

End Class
