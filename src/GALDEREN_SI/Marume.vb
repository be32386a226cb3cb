' Rounds a Double to a chosen decimal place by one of several rules: it scales the value so the
' kept digits form the integer part, rounds the magnitude by the rule in sw, then restores sign
' and scale. funFmod tests digits and parity, and Log10 sizes a small nudge in the even branch.
Namespace GALDEREN_SI
Module Marume

    '  Value は 四捨五入する数
    '    mri は　１＝小数点１位に丸める　9→(0)
    '                (意味)1=小数点以下第一位まで有効にする
    '    sw は　　０＝5に近い偶数に丸める
    '           　１＝常に切り捨てる
    '           　２＝常に切り上げる
    '             ３＝５捨５超２入（5捨5超2入 JIS Z 8401規則B）
    '             ４＝５捨６入（5捨6入 JIS Z 8401規則A）
    '
    Function funMarume(ByVal Value As Double, ByVal mri As Integer, ByVal sw As Integer) As Double
        Dim w_Value As Double
        Dim work As Double
        Dim Value_m_fix As Double
        Dim Mri_Value As Double
        Dim Value_Plus As Double
        Dim Value_Minus As Double                               'マイナス分表示

        '丸め位置が９の場合は、そのまま計算結果を返す
        If sw = 9 Then
            funMarume = Value
            Exit Function
        End If

        Mri_Value = 10 ^ (-1 * mri)
        w_Value = (Value / Mri_Value)

        ' Rounding runs on the magnitude only, so each rule acts the same on both sides of zero;
        ' Value_Minus restores the sign at the end.
        If (w_Value < 0) Then
            Value_Minus = -1    'マイナス値
            w_Value = -w_Value
        Else
            Value_Minus = 1        'プラス値
        End If

        Select Case sw
            Case 0                              ' 0＝5に近い偶数に丸める
                work = w_Value - Fix(w_Value)
                ' A fraction within 0.0001 of one half counts as a tie and goes to the even
                ' neighbour: 2.5 gives 2, and 3.5 gives 4.
                If work > 0.4999 And work < 0.5001 Then
                    If Fix(w_Value) Mod 2 = 0 Then
                        funMarume = Fix(w_Value)
                    Else
                        funMarume = Fix(w_Value) + 1
                    End If
                Else
                    ' Otherwise it rounds half up with a nudge sized to the magnitude: for 123.4,
                    ' Int(Log10) is 2, so 1e-13 is added before Fix.
                    w_Value = w_Value + 0.5 + 1 / (10 ^ (15 - Int(Log10(w_Value))))
                    funMarume = Fix(w_Value)
                End If
            Case 1                              ' １＝常に切り捨てる
                ' The 0.001 tolerance lets 2.9995 truncate to 3 instead of 2.
                funMarume = Int(w_Value + 0.001)
            Case 2                              ' ２＝常に切り上げる
                ' An exact integer stays put (2 gives Int(1.999) + 1 = 2), while 2.3 gives 3.
                funMarume = Int(w_Value - 0.001) + 1
            Case 3                              ' 3＝5捨5超2入（5捨5超2入 JIS Z 8401規則B）
                Value_Plus = Int(w_Value + 0.001)
                Value_m_fix = Int((w_Value * 10) + 0.001)
                ' Digits past the first decimal mean there is no bare tie, so it rounds half up
                ' (2.51 gives Int(3.011) = 3); otherwise the first decimal decides, and 5 goes to
                ' the even neighbour.
                If funFmod((w_Value * 10) + 0.001, 1) > 0.001 Then
                    funMarume = Int(w_Value + 0.501)
                ElseIf funFmod(Value_m_fix, 10) = 5 Then
                    If funFmod(Value_Plus, 2) <> 0 Then
                        Value_Plus = Value_Plus + 1
                    End If
                    funMarume = Value_Plus
                ElseIf funFmod(Value_m_fix, 10) > 5 Then
                    funMarume = Value_Plus + 1
                Else
                    funMarume = Value_Plus
                End If
            Case 4                              ' 4＝5捨6入（5捨6入 JIS Z 8401規則A）
                Value_Plus = Int(w_Value + 0.001)
                Value_m_fix = Int((w_Value * 10) + 0.001)
                ' Only the first decimal counts: 2.56 gives digit 5, and Value_Plus is 2, already
                ' even, so the result is 2 where case 3 gives 3.
                If funFmod(Value_m_fix, 10) = 5 Then
                    If funFmod(Value_Plus, 2) <> 0 Then
                        Value_Plus = Value_Plus + 1
                    End If
                    funMarume = Value_Plus
                ElseIf funFmod(Value_m_fix, 10) > 5 Then
                    funMarume = Value_Plus + 1
                Else
                    funMarume = Value_Plus
                End If
        End Select
        ' For example, -1.25 with mri 1 and sw 0 gives magnitude 12.5, which ties to 12, then 12 *
        ' -1 * 0.1 = -1.2.
        funMarume = funMarume * Value_Minus * Mri_Value  'マイナス分計算
    End Function
    '/////////////////////////////////////////////////////////////////////////////////
    '//
    '   剰余演算子[←運算子]（モジュロ）（修正系）
    '   Number1[を] Number2[で割った時の] 剰余（剰余 = Number1 - (Number1 \ Number2) * Number2）
    '　ただし、Number1 ＝余りを求める対象基準 Number2 ＝対象の基準
    '
    Function funFmod(ByVal X As Double, ByVal Y As Double) As Double
        Dim IntVal As Integer
        ' Int floors, so the result takes Y's sign: funFmod(-3, 2) is -3 - (-2) * 2 = 1, and
        ' funFmod(25, 10) is 5.
        IntVal = Int(X / Y)
        funFmod = X - IntVal * Y
    End Function
    '/////////////////////////////////////////////////////////////////////////////////
    '//
    ' 【常用対数(真数)】常用対数を求める
    Function Log10(X As Double)
        ' A zero argument yields 0 rather than minus infinity, which keeps case 0 finite when the
        ' magnitude is 0.
        If X = 0 Then
            Log10 = 0
        Else
            Log10 = Math.Log(X) / Math.Log(10)
        End If
    End Function
End Module
End Namespace
