' Rounding helpers for decimal places and significant digits. The two rnd455 overloads scale the
' magnitude by 10^kt, round it to an integer, scale back and restore the sign. One overload reads
' the rounding mode from Cal_Common_RT.Khn.Marume and the other takes it as an argument. MrmDW
' truncates in the same way, and Mrm_ykk shifts a value by powers of ten until it has kt integer
' digits, then rounds it with rnd455.
Imports System.Math
Imports Microsoft.VisualBasic.Interaction
Imports Microsoft.VisualBasic.Conversion


Module Marume

    '////Conversion.Val関数の正しい返し方（小数第14位で丸める）
    Public Function rnd455(ByVal Value As Double, ByVal kt As Double) As Double
        ' Works on the magnitude so negatives round symmetrically; for example, -2.5 at kt = 0
        ' gives -3 in the default mode. Mode 1 treats a scaled fraction within 0.0001 of one half
        ' as a tie and rounds it to the even integer, so 2.5 gives 2 and 3.5 gives 4.
        Dim Ketasu As Double                   '丸める桁数
        Dim kk As Double                       '計算用変数
        Dim MinusFLG As Integer       'マイナスフラグ　符号付き数値の四捨五入をする為の設定

        If Value = 0.0# Then
            rnd455 = Value
            Exit Function
        End If

        MinusFLG = 0

        If Value < 0 Then             'Value がマイナスの時
            MinusFLG = 1                '作業用にフラグを1とする
            Value = -Value
        End If

        Ketasu = kt

        kk = 10 ^ Ketasu            '10の乗数をkkに格納

        Value = Value * kk

        If Cal_Common_RT.Khn.Marume = 1 Then '四捨五入方法３
            Dim dd As Double
            dd = Value - Fix(Value)

            If dd > 0.4999 And dd < 0.5001 Then
                If Fix(Value) Mod 2 = 0 Then
                    Value = Fix(Value)
                Else
                    Value = Fix(Value) + 1
                End If

            Else '小数第一位で四捨五入
                Value = Value + 0.5 + (1 / 10 ^ (14 - Int(Log10(Value))))
                Value = Fix(Value)
            End If

        Else '小数第一位で四捨五入
            ' The tiny term 1/10^(14 - Int(Log10(Value))) lifts values that binary storage leaves
            ' just under a half. For example, 2.675 at kt = 2 scales to 267.49999999999997, and
            ' adding 0.5 plus 1e-12 gives just over 268, so the result is 2.68 rather than 2.67.
            Value = Value + 0.5 + (1 / 10 ^ (14 - Int(Log10(Value))))
            Value = Fix(Value)
        End If

        Value = Value / kk '丸めた数値を10の指数で割って
        'Conversion.Val関数の正しい返し方（小数第14位で丸める）終わり

        If MinusFLG = 1 Then          'フラグが１の時
            Value = -Value              '符号付きに戻す
        End If

        rnd455 = Value
        Exit Function

    End Function


	'しかるべき小数点第一位で四捨五入する関数
	Public Function rnd455(ByVal Value As Double, ByVal kt As Double, ByVal Marume As Integer) As Double
        Dim Ketasu As Double                   '丸める桁数
        Dim kk As Double                       '計算用変数
        Dim MinusFLG As Integer       'マイナスフラグ　符号付き数値の四捨五入をする為の設定

        If Value = 0.0# Then
            rnd455 = Value
            Exit Function
        End If

        MinusFLG = 0

        If Value < 0 Then             'Value がマイナスの時
            MinusFLG = 1                '作業用にフラグを1とする
            Value = -Value
        End If

        Ketasu = kt

        kk = 10 ^ Ketasu            '10の乗数をkkに格納

        Value = Value * kk

        ' Follows the same steps as the two-argument overload, but the mode comes from the Marume
        ' argument instead of the shared setting.
        If Marume = 1 Then '四捨五入方法３
            Dim dd As Double
            dd = Value - Fix(Value)

            If dd > 0.4999 And dd < 0.5001 Then
                If Fix(Value) Mod 2 = 0 Then
                    Value = Fix(Value)
                Else
                    Value = Fix(Value) + 1
                End If

            Else '小数第一位で四捨五入
                Value = Value + 0.5 + (1 / 10 ^ (14 - Int(Log10(Value))))
                Value = Fix(Value)
            End If

        Else '小数第一位で四捨五入
            Value = Value + 0.5 + (1 / 10 ^ (14 - Int(Log10(Value))))
            Value = Fix(Value)
        End If

        Value = Value / kk '丸めた数値を10の指数で割って
        'Conversion.Val関数の正しい返し方（小数第14位で丸める）終わり

        If MinusFLG = 1 Then          'フラグが１の時
            Value = -Value              '符号付きに戻す
        End If

        rnd455 = Value
        Exit Function

    End Function

    Function Log10(ByVal x As Double)
        Log10 = Log(x) / Log(10)
    End Function

	Public Function MrmDW(ByVal Value As Double, ByVal kt As Double) As Double
		'********************************************************************************************
		'	Description		：	切り捨て
		'	引　数			：	Value		：対象値
		'					：	kt			：丸める桁数（Conversion.Val関数の場合ｹﾀｽｳ=14）
		'	備　考			：	例） Value = 0.1234567 kt = 0       -> 0
		'								 Value = 0.1234567 kt = 3       -> 0.123
		'--------------------------------------------------------------------------------------------
		Dim khn As Double                       '作業用変数
		Dim MinusFlg As Integer       'マイナスフラグ　符号付き数値の四捨五入をする為の設定

		If Value = 0.0# Then
			MrmDW = Value
			Exit Function
		End If

		MinusFlg = 0
		If Value < 0 Then : MinusFlg = 1 : Value = -Value : End If
		khn = 10 ^ kt

		' Fix drops the scaled fraction toward zero; for example, -0.1239 at kt = 3 gives -0.123.
		Value = Value * khn
		Value = Fix(Value)

		Value = Value / khn
		If MinusFlg = 1 Then Value = -Value

		MrmDW = Value

	End Function

	Public Function Mrm_ykk(ByVal Value As Double, ByVal kt As Integer) As Double
		'********************************************************************************************
		'	Description		：	有効桁数による丸め（有効数字下１位にて四捨五入）
		'	引　数			：	Value		：対象値
		'					：	kt			：丸める桁数（Conversion.Val関数の場合ｹﾀｽｳ=14）
		'	備　考			：	例） Value = 1.234567 kt = 3     -> 1.23
		'								 Value = 0.1234567 kt = 2  -> 0.12
		'--------------------------------------------------------------------------------------------
		Dim kt_mv As Integer
		Dim Hasuu As Double
		Dim myvl As Double = Value

		If myvl = 0 Then Mrm_ykk = myvl : Exit Function

		Do
			' kt_mv counts integer digits. The check below adds one when Log10 lands just under a
			' whole number, which can happen for an exact power of ten.
			kt_mv = CInt(Fix(Log10(myvl))) + 1
			If myvl >= 10 ^ kt_mv Then kt_mv += 1
			' Each pass moves one digit and tallies the shift in Hasuu. For example, 0.1234567
			' with kt = 2 becomes 12.34567 after two passes (Hasuu = 2), rounds to 12, and is
			' divided by 10^2 to give 0.12.
			If kt_mv = kt Then
				myvl = rnd455(myvl, 0)
				Exit Do
			ElseIf kt_mv < kt Then
				myvl = myvl * 10 : Hasuu += 1
			Else
				myvl = myvl / 10 : Hasuu -= 1
			End If

		Loop

		Mrm_ykk = myvl / (10 ^ Hasuu)

	End Function

End Module
