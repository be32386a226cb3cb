Namespace GALDEREN_SI
Module CalTool

    '******************************************************************************
    '   桁数の算定
    '
    '   X : 対象とする値
    '
    '   返素     : 10の指数（X = a×10^n, 1 <= a < 10 の n）
    '   備考     : 印刷は X / 10^n を仮数として a×10$Un の形で書く
    '
    '******************************************************************************
    Public Function Count10(ByVal X As Double) As Double
        ' Fatigue cycle counts and their sums can be 0 (a zero stress range gives N = 0), and
        ' log10 has no value there. The exponent is then 0, so the mantissa X / 10^0 prints as 0.
        If X <= 0.0# Then
            Count10 = 0.0#
            Exit Function
        End If

        Count10 = Math.Floor(Math.Log10(X))
    End Function

    '******************************************************************************
    '   ラグランジュ補間
    '
    '   n  : 補間点数（点は 0 ～ n-1 の添字に入る）
    '   xs : 補間点のX座標
    '   fs : 補間点の値
    '   x  : 値を求めるX座標
    '   y  : 補間値（返す）
    '
    '   機能説明 : n点を通る n-1次の多項式の x での値を y に返す
    '
    '******************************************************************************
    Public Sub jcal_Ragranju(ByVal n As Integer, ByVal xs() As Double, ByVal fs() As Double, ByVal x As Double, ByRef y As Double)
        Dim i As Integer
        Dim j As Integer
        Dim w As Double

        ' y = Σ fs(i)·Π(x - xs(j)) / (xs(i) - xs(j)) over j <> i. The points must have distinct
        ' xs; the section-force callers pass member end positions, which are.
        y = 0.0#
        For i = 0 To n - 1
            w = fs(i)
            For j = 0 To n - 1
                If j <> i Then
                    w = w * (x - xs(j)) / (xs(i) - xs(j))
                End If
            Next
            y = y + w
        Next
    End Sub

End Module
End Namespace
