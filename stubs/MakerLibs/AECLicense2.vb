' 代替：メーカー製 Web ライセンス認証クライアント AECLicense2（Class1）。
' Stands in for the maker's web licence client. No licence server can be reached here, so the
' stand-in always refuses: it grants no licence.
Namespace AECLicense2

    Public Class Class1

        ''' <summary>Web ライセンスを認証する。常に False（ライセンスなし）。</summary>
        Public Function Attest() As Boolean
            Return False
        End Function

    End Class

End Namespace
