Module Draw_Dan
    ''' <summary>
    ''' グリッドの表示用: 両方向に杭があるとき 1（杭データの配列を作った印）、それ以外は 0。
    ''' </summary>
    Public sw_Pile_KRow As Integer
End Module
