''' <summary>
''' プロテクト（ライセンス）の値。frmMain.New が g_WebLicense を作り、Chk_Protect_Attest が SP_MODE を決める。
''' </summary>
Module basProtectValues

    ''' <summary>Web ライセンス認証クライアント（frmMain.New で作成）。</summary>
    Public g_WebLicense As AECLicense2.Class1

    ''' <summary>
    ''' ライセンスの状態。Chk_Protect_Attest が 1（ハードウェアキー）、2（Web ライセンス）、ライセンスが
    ''' 無ければ -2 にする。負なら計算と印刷をしない。-1 は保存確認・ChDir・データチェックを省く別の
    ''' 動作（File_IO.vb、frmMain.MenuCommands.vb）なので、ライセンス無しには使わない。
    ''' </summary>
    Public SP_MODE As Integer

    ''' <summary>ユーザーページへのログイン ID とパスワード（未設定なら Nothing）。</summary>
    Public g_UserID As String
    Public g_UserPass As String

End Module
