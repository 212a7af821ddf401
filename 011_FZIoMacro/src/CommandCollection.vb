' Keeps CommandInfo items in a Collection(Of CommandInfo) that rejects duplicates. The base
' class's Add and Insert both route through the overridden InsertItem, which compares the new item
' against every stored one before handing it to the base.
Imports System.Collections.ObjectModel

''' <summary>
''' CommandInfoインスタンスをまとめるコレクションクラス
''' (興味があったので自作コレクションに挑戦)
''' </summary>
''' <remarks>CollectionBaseは権限レベルを上げると、Itemコレクションにアクセスできてしまうため、
''' いったんCollection(Of T)を継承する形で作成</remarks>
Public Class CommandCollection
    Inherits Collection(Of CommandInfo)

#Region "Protected Methods"
    ''' <summary>
    ''' アイテム挿入のカスタマイズ
    ''' </summary>
    ''' <param name="index">追加インデックス</param>
    ''' <param name="item">追加アイテム</param>
    ''' <remarks>
    ''' アイテム挿入時に呼ばれ、既に存在する場合は例外を発する。
    ''' アイテムまたは関数名が既存と一致、コマンド番号が既存と一致で重複とみなす
    ''' </remarks>
    Protected Overloads Overrides Sub InsertItem(ByVal index As Integer, ByVal item As CommandInfo)

        '重複チェック
        For Each commInfo As CommandInfo In Me
            'コマンド名・関数名・コマンド番号のいずれかが同じ場合は重複とみなす
            If commInfo.CommandName = item.CommandName _
                OrElse commInfo.FunctionName = item.FunctionName _
                OrElse commInfo.CommandNo = item.CommandNo Then
                ' One matching field is enough to reject the item, and the scan is linear in the
                ' collection size.
                Throw New ArgumentException
            End If
        Next

        '重複なし場合はアイテム追加
        Call MyBase.InsertItem(index, item)

    End Sub
#End Region

End Class
