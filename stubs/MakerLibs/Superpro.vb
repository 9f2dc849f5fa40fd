' 代替：ハードウェアキー（Superpro）のドライバー部品。グローバル名前空間のクラス Superpro。
' Stands in for the hardware licence key's driver class. There is no key here, so it finds none.

Public Class Superpro

    ''' <summary>ハードウェアキーを探す。常に False（キーなし）。</summary>
    Public Function FindKey() As Boolean
        Return False
    End Function

End Class
