''' <summary>
''' Immutable record of one symbol reference in an SL file: its unit, page, three block levels, type
''' code, position text, speculative flag, connector tag and referenced symbol.
''' </summary>
Public Class Symbol_Refer_In_SL_File
    'DecideUnitHeaderAndSymbolDefinitionBlock 呼び出し元
    Private ReadOnly UnitName As String
    'DecideSymbol

    '－－－以下のSymbolVarはSpecial Graphic symbol フラグがSpeに追加されて登録
    Private ReadOnly PageNumber As Integer
    ''' <summary>
    ''' Block numbers are kept at three levels: local, parent and root.
    ''' </summary>
    Private ReadOnly BlockLocal As Integer
    Private ReadOnly BlockParent As Integer
    Private ReadOnly BlockRoot As Integer
    Private ReadOnly Type As Integer
    ''' <summary>
    ''' Position is stored as a single string and not split into X and Y.
    ''' </summary>
    Private ReadOnly SymbolPositionXY As String
    Private ReadOnly Speculative As Boolean
    Private ReadOnly ConnectorTag As String
    Private ReadOnly RefSymbol As String


    Public Sub New(ByVal UnitName As String,
                   ByVal PageNumber As Integer,
                   ByVal BlockLocal As Integer,
                   ByVal BlockParent As Integer,
                   ByVal BlockRoot As Integer,
                   ByVal Type As Integer,
                   ByVal SymbolpositionXY As String,
                   ByVal Speculative As Boolean,
                   ByVal ConnectorTag As String,
                   ByVal RefSymbol As String
                   )
        ' Parameters share their fields' names, since VB ignores case, so Me. is needed to reach
        ' each field; ReadOnly fields can only be set in this constructor.
        Me.UnitName = UnitName
        Me.PageNumber = PageNumber
        Me.BlockLocal = BlockLocal
        Me.BlockParent = BlockParent
        Me.BlockRoot = BlockRoot
        Me.Type = Type
        Me.SymbolPositionXY = SymbolpositionXY
        Me.Speculative = Speculative
        Me.ConnectorTag = ConnectorTag
        Me.RefSymbol = RefSymbol
    End Sub

End Class
