Namespace GALDEREN_SI
Partial Module GARDENIA_PZK_mk
	''' <summary>
	''' ReDim x(n) makes indexes 0 to n, so n+1 points fit; np counts the points in use and Init
	''' resets it to 0.
	''' </summary>
	Public Structure GALDEREN_Zahyo
		Public np As Integer
        Dim x() As Double
        Dim y() As Double

        Public Sub Init(ByVal n As Integer)
			np = 0
			ReDim x(n)
			ReDim y(n)
		End Sub
	End Structure

	Public Structure GALDEREN_Line
		Public nl As Integer
		Dim tp() As Integer
        Dim ps() As Integer
        Dim pe() As Integer

        ''' <summary>
        ''' Same sizing as GALDEREN_Zahyo.Init; tp, ps and pe share one index for each line.
        ''' </summary>
        Public Sub Init(ByVal n As Integer)
			nl = 0
			ReDim tp(n)
			ReDim ps(n)
			ReDim pe(n)
		End Sub
	End Structure


End Module
End Namespace
