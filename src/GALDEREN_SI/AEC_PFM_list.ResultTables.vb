' Writes fixed layout definitions for result tables as plain text lines to an already open file
' number, then offers helpers that format numbers into fixed-width or exponent strings. Each
' layout block starts with a .PFM name line, then a header line whose first field equals the
' number of three-line groups that follow, a size line, those groups, and a closing "$E" line. The
' caller must open fp for output before calling either writer and close it afterwards.
Imports AS_MSGBOX.MsgBox
Namespace GALDEREN_SI
Partial Module AEC_PFM_list


    ''' <summary>
    ''' Writes six blocks in a fixed order, RST99 then RST00 to RST04, each ended by its own "$E"
    ''' line. Every group line in them has four comma fields, with "@" marking an empty column.
    ''' </summary>
    Sub make_Genk_Rslt_pfm(fp As Integer)
        Dim st As String
        st = "GALDEREN_RST99.PFM"
        PrintLine(fp, st)
        st = "1,4,1,0" : PrintLine(fp, st)
        st = "20,14,22,22" : PrintLine(fp, st)
        st = "3,@,@,@" : PrintLine(fp, st)
        st = "$00,@,@,@" : PrintLine(fp, st)
        st = "0000,@,@,@" : PrintLine(fp, st)

        st = "$E" : PrintLine(fp, st)
        st = "GALDEREN_RST00.PFM" : PrintLine(fp, st)
        st = "1,4,1,0" : PrintLine(fp, st)
        st = "20,14,22,22" : PrintLine(fp, st)
        st = "2,@,@,@" : PrintLine(fp, st)
        st = "$00,@,@,@" : PrintLine(fp, st)
        st = "0000,@,@,@" : PrintLine(fp, st)
        st = "$E" : PrintLine(fp, st)
        st = "GALDEREN_RST01.PFM" : PrintLine(fp, st)
        st = "1,4,1,0" : PrintLine(fp, st)
        st = "20,14,22,22" : PrintLine(fp, st)
        st = "2,@,3,3" : PrintLine(fp, st)
        st = " $00,@,$01,$02" : PrintLine(fp, st)
        st = "0111,@,1111,1101" : PrintLine(fp, st)
        st = "$E" : PrintLine(fp, st)

        st = "GALDEREN_RST02.PFM" : PrintLine(fp, st)
        st = "1,4,1,0" : PrintLine(fp, st)
        st = "20,14,22,22" : PrintLine(fp, st)
        st = "3,@,3,3" : PrintLine(fp, st)
        st = "$00,@,$10,$20" : PrintLine(fp, st)
        st = "0111,@,1111,1101" : PrintLine(fp, st)
        st = "$E" : PrintLine(fp, st)

        st = "GALDEREN_RST03.PFM" : PrintLine(fp, st)
        ' The first header field is 2 here, so two three-line groups follow before "$E"; changing
        ' the group count means changing this field to match.
        st = "2,4,1,0" : PrintLine(fp, st)
        st = "20,14,22,22" : PrintLine(fp, st)
        st = "3,@,3,3" : PrintLine(fp, st)
        st = "$00,@,$10,$20" : PrintLine(fp, st)
        st = "0011,@,1011,1001" : PrintLine(fp, st)
        st = "3,@,3,3" : PrintLine(fp, st)
        st = "$01,@,$11,$21" : PrintLine(fp, st)
        st = "0010,@,1110,1100" : PrintLine(fp, st)
        st = "$E" : PrintLine(fp, st)

        st = "GALDEREN_RST04.PFM" : PrintLine(fp, st)
        st = "2,4,1,0" : PrintLine(fp, st)
        st = "20,14,22,22" : PrintLine(fp, st)
        st = "3,3,3,3" : PrintLine(fp, st)
        st = "$00,$05,$10,$20" : PrintLine(fp, st)
        st = "0011,1111,1011,1101" : PrintLine(fp, st)
        st = "3,3,3,3" : PrintLine(fp, st)
        st = "$01,$06,$11,$21" : PrintLine(fp, st)
        st = "0110,1111,1111,1101" : PrintLine(fp, st)
        st = "$E" : PrintLine(fp, st)


    End Sub

    ''' <summary>
    ''' Writes a shorter set of three blocks, RST00 to RST02, under the same block layout; RST00 and
    ''' RST01 here differ from the blocks of the same names written by make_Genk_Rslt_pfm.
    ''' </summary>
    Sub make_Kyoy_Rslt_pfm(fp As Integer)
        Dim st As String

        st = "GALDEREN_RST00.PFM" : PrintLine(fp, st)
        st = "2,4,1,0" : PrintLine(fp, st)
        st = "20,14,22,22" : PrintLine(fp, st)
        st = "2,@,@,@" : PrintLine(fp, st)
        st = "$00,@,@,@" : PrintLine(fp, st)
        st = "0000,@,@,@" : PrintLine(fp, st)
        st = "1,@,3,3" : PrintLine(fp, st)
        st = ",@,$01,$02" : PrintLine(fp, st)
        st = "0111,@,1111,1101" : PrintLine(fp, st)
        st = "$E" : PrintLine(fp, st)

        st = "GALDEREN_RST01.PFM" : PrintLine(fp, st)
        st = "2,4,1,0" : PrintLine(fp, st)
        st = "20,14,22,22" : PrintLine(fp, st)
        st = "3,3,3,3" : PrintLine(fp, st)
        st = "$00,$05,$10,$20" : PrintLine(fp, st)
        st = "0011,1111,1111,1101" : PrintLine(fp, st)
        st = "3,3,3,3" : PrintLine(fp, st)
        st = "$01,$06,$11,$21" : PrintLine(fp, st)
        st = "0110,1111,1111,1101" : PrintLine(fp, st)
        st = "$E" : PrintLine(fp, st)

        st = "GALDEREN_RST02.PFM" : PrintLine(fp, st)
        st = "1,4,1,0" : PrintLine(fp, st)
        st = "20,14,22,22" : PrintLine(fp, st)
        st = "3,@,3,3" : PrintLine(fp, st)
        st = "$00,@,$10,$20" : PrintLine(fp, st)
        st = "0111,@,1111,1101" : PrintLine(fp, st)
        st = "$E" : PrintLine(fp, st)

    End Sub


End Module

Module StrTool
    ''' <summary>
    ''' Pads on the left to width i. Text as long as i or longer is returned unchanged and never
    ''' cut. Without i the width is 11, the field width OpenFileAs reads the data file with.
    ''' </summary>
    Public Function ValToStr(ByVal X As Object, ByVal fx As String, Optional ByVal i As Integer = 11)
        Dim str_temp
        ' The format string fx sets the digits first; padding is applied only afterwards, to the
        ' formatted text.
        str_temp = Format(X, fx)
        If i - Len(str_temp) > 0 Then
            str_temp = Space(i - Len(str_temp)) + str_temp
        End If
        ValToStr = str_temp
    End Function


    ''' <summary>
    ''' Mirror of ValToStr that pads with spaces on the right instead, so ValToStrB(5, "0", 3) gives
    ''' "5  "; longer text is returned uncut.
    ''' </summary>
    Public Function ValToStrB(ByVal X As Object, ByVal fx As String, ByVal i As Integer)
        Dim str_temp
        str_temp = Format(X, fx)
        If i - Len(str_temp) > 0 Then
            str_temp = str_temp + Space(i - Len(str_temp))
        End If
        ValToStrB = str_temp
    End Function

    ''' <summary>
    ''' Turns a number into mantissa, "×10", and exponent text placed between "$U" and "$Z", using
    ''' four significant digits from the "0.000e+00" format.
    ''' </summary>
    Public Function ValtoSSu(ByVal X) As String
        Dim st As String
        Dim sx() As String
        st = Format(X, "0.000e+00")
        sx = st.Split("e")
        ' An exponent of exactly 1 is left out, so 12.5, formatted as "1.250e+01", becomes
        ' "1.250×10$U $Z".
        If Val(sx(1)) = 1 Then
            st = sx(0) + "×10$U" + " $Z"
        Else
            ' Other exponents are left-aligned in three characters, so 0.00125, formatted as
            ' "1.250e-03", gives "1.250×10$U-3 $Z", and an exponent of 0 is kept as "0  ".
            st = sx(0) + "×10$U" & ValToStrB(Val(sx(1)), "0", 3) & "$Z"
        End If
        Return st
    End Function


End Module
End Namespace
