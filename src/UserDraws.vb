''' <summary>
''' Records the order in which line, text and chuji items were added, as an array of kinds with a
''' top index. Callers can read the kind of the newest item, and undo or clear it.
''' </summary>
Public Class UserDraws
    '線と文字のリストを順番に保持するクラス
    '配列に保持する

    '種類を規定する列挙体
    Public Enum enmItems
        line
        text
        chuji
    End Enum
    '配列
    Private items(100) As enmItems
    '現在の配列の中のデータ数-1
    Private intItemsNum As Integer

    ''' <summary>現在の配列の最後のアイテムの種類を返す</summary>
    Public ReadOnly Property currentItem As enmItems
        Get
            Return items(intItemsNum)
        End Get
    End Property
    Public Sub add(item As enmItems)
        intItemsNum += 1
        ' add leaves slot 0 unwritten. Once the index reaches 100, each further add overwrites
        ' slot 100.
        If intItemsNum > 100 Then intItemsNum = 100
        items(intItemsNum) = item
    End Sub
    ''' <summary>配列の最後のデータを削除する</summary>
    Public Sub undo()
        intItemsNum -= 1
        ' At index 0, currentItem returns items(0), which is never written by add.
        If intItemsNum < 0 Then intItemsNum = 0
    End Sub
    ''' <summary>配列の中のデータを即クリア</summary>
    Public Sub clearAll()
        intItemsNum = 0
    End Sub
End Class
