''' <summary>
''' プログラムのバージョン。SYS_VER_NUM はデータファイルの1行目に書かれ、読込時に CHK_SYS_VER と比較される。
''' </summary>
Module SysVer
    Public Const SYSTEM_VER As String = "5.7.3"
    Public Const SYS_VER_NUM As Integer = 57300
End Module
