''' <summary>
''' プロテクトチェック。ハードウェアキー（Superpro）、次に Web ライセンスを確認する。
''' </summary>
Module basSentinelCheck

    ''' <summary>ハードウェアキー（frmMain.New で作成）。</summary>
    Public oSuperPro As Superpro

    ''' <summary>
    ''' 計算・印刷の前のライセンス確認。ハードウェアキーが見つかれば SP_MODE = 1、無ければ Web ライセンスを
    ''' 認証して、認められれば SP_MODE = 2。どちらも無ければその旨を表示し、SP_MODE = -2 にする
    ''' （呼び出し側は SP_MODE &lt; 0 で処理を止める）。
    ''' </summary>
    Public Sub Chk_Protect_Attest()

        'ハードウェアキー
        If oSuperPro.FindKey() Then
            SP_MODE = 1
            Exit Sub
        End If

        'Webライセンス
        If g_WebLicense.Attest() Then
            SP_MODE = 2
            Exit Sub
        End If

        SP_MODE = -2
        AS_MSG("ライセンスが確認できませんでした。" & vbCr _
               & "プロテクトキーを接続するか、Webライセンスの認証を行って下さい。" & vbCr _
               & "計算・印刷は実行できません。", MsgBoxStyle.Critical, "ライセンス認証", Nothing)

    End Sub

End Module
