' 代替：メーカー製文字列ライブラリ ykLib（モジュール StrTool）。
' Stands in for the maker's string library ykLib. ValToStr writes the fixed-width fields of the
' project, CAL and load files, which are read back by column with Mid(s, 1 + 11k, 11) and Val
' (File_IO.ReadProjectText.vb), so it returns exactly width characters: the formatted number right-aligned
' with leading blanks; a number longer than the field loses its last decimals, so the following
' columns never shift. Only a number whose integer part alone is wider than the field is returned
' whole, since cutting it would change its value: row headers such as "D" & ValToStr(TKK(i), "##", 1)
' (frmM_CalJkn.TabData.vb:78, bar diameters 6 to 51) and ValToStr(row, "#0", 1) rely on that.
Namespace ykLib

    Public Module StrTool

        ''' <summary>value を書式 format で書き、幅 width の右詰め文字列にする（はみ出す小数部は切る）。</summary>
        Public Function ValToStr(ByVal value As Double, ByVal format As String, ByVal width As Integer) As String
            Dim s As String = Microsoft.VisualBasic.Format(value, format)
            If s.Length <= width Then Return s.PadLeft(width)
            Dim p As Integer = s.IndexOf("."c)
            If p >= 0 AndAlso p <= width Then Return s.Substring(0, width)
            Return s
        End Function

        ''' <summary>
        ''' 有効桁数 keta で書く（Marume.Mrm_ykk で丸めた値の表示用）。小数部の桁数は keta から整数部の
        ''' 桁数を引いたもので、0 から maxDec まで。例）78.54, 4, 4 → "78.54"、804.2, 4, 4 → "804.2"。
        ''' </summary>
        Public Function ValToStr_ykk(ByVal value As Double, ByVal keta As Integer, ByVal maxDec As Integer) As String
            Dim d As Integer = 0
            If value <> 0 Then d = keta - (CInt(Math.Floor(Math.Log10(Math.Abs(value)))) + 1)
            d = Math.Max(0, Math.Min(d, maxDec))
            If d = 0 Then Return Microsoft.VisualBasic.Format(value, "0")
            Return Microsoft.VisualBasic.Format(value, "0." & New String("0"c, d))
        End Function

    End Module

End Namespace
