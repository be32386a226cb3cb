' Writes a fixed set of PFM definition blocks as plain text lines to an already opened file, and
' takes no other input. Every block starts with a line naming a file with the .PFM extension and
' ends with a "$E" line. In every block, the second value of the line after the name equals the
' field count of the block's following lines. Its first value equals the number of three-line
' groups that come next. Some blocks add one more line before "$E". Blocks are written in a fixed
' order, so reordering the code reorders the output.
Namespace GALDEREN_SI
Partial Module AEC_PFM_list
    ''' <summary>
    ''' fp must be a file number that the caller has already opened for output; PrintLine raises a
    ''' runtime error otherwise. Each PrintLine call writes s plus a line terminator, so one string
    ''' produces one output line. The single variable s is simply overwritten before each write.
    ''' </summary>
    Public Sub make_Hr_ek_Bpd_pfm(ByVal fp As Integer)
        Dim s As String

        ' Pattern for every block: the name line, a header line, a width line with one entry per
        ' field, then groups of three lines. In each group, the first line has small numbers, the
        ' second has text or $-codes, and the third has four-digit codes.
        s = "GALDEREN_HRP01.PFM"
        PrintLine(fp, s)
        ' The second value here, 4, matches the four fields in each following line of this block.
        ' The first value, 1, matches the single three-line group that follows, so adding a group
        ' means changing these values as well.
        s = "1,4,1,0"
        PrintLine(fp, s)
        s = "16,32,16,16"
        PrintLine(fp, s)
        ' "@" holds the second position in all three lines of this group. Positions stay aligned
        ' field by field across a group's lines.
        s = "3,@,3,3"
        PrintLine(fp, s)
        s = "$00,@,+,-"
        PrintLine(fp, s)
        s = "0313,@,1313,1303"
        PrintLine(fp, s)
        ' "$E" closes the block; without it the next name line would follow straight on inside the
        ' same block.
        s = "$E"
        PrintLine(fp, s)

        s = "GALDEREN_HRP02.PFM"
        PrintLine(fp, s)
        s = "1,4,1,0"
        PrintLine(fp, s)
        s = "16,32,16,16"
        PrintLine(fp, s)
        s = "3,2,1,1"
        PrintLine(fp, s)
        ' The leading comma leaves the first field empty, while the header still counts four
        ' fields.
        s = ", $00,$10   ,$30   "
        PrintLine(fp, s)
        s = "0101,0111,1111,1101"
        PrintLine(fp, s)
        s = "$E"
        PrintLine(fp, s)

        s = "GALDEREN_HRP03.PFM"
        PrintLine(fp, s)
        s = "2,4,1,0"
        PrintLine(fp, s)
        s = "16,32,16,16"
        PrintLine(fp, s)
        s = "3,2,1,1"
        PrintLine(fp, s)
        ' Header "2,4,1,0" matches the two three-line groups that follow. Trailing spaces inside
        ' the quotes are written exactly as they appear.
        s = "$99, $00,$10   ,$30   "
        PrintLine(fp, s)
        s = "0011,1111,1111,1101"
        PrintLine(fp, s)
        s = "3,2,1,1"
        PrintLine(fp, s)
        s = ", $01,$11   ,$31   "
        PrintLine(fp, s)
        s = "0110,1111,1111,1101"
        PrintLine(fp, s)
        s = "$E"
        PrintLine(fp, s)

        s = "GALDEREN_HRP04.PFM"
        PrintLine(fp, s)
        s = "1,4,1,0"
        PrintLine(fp, s)
        s = "16,32,16,16"
        PrintLine(fp, s)
        s = "3,2,1,1"
        PrintLine(fp, s)
        s = "$99, $00,$10   ,$30   "
        PrintLine(fp, s)
        s = "0010,1111,1111,1101"
        PrintLine(fp, s)
        ' After the single group, this block adds a fourth line of codes before "$E". Such a line
        ' is not counted by the header's first value.
        s = "0310,1311,1311,1301"
        PrintLine(fp, s)
        s = "$E"
        PrintLine(fp, s)

        s = "GALDEREN_HRP05.PFM"
        PrintLine(fp, s)
        s = "1,4,1,0"
        PrintLine(fp, s)
        s = "16,32,16,16"
        PrintLine(fp, s)
        s = "3,2,1,1"
        PrintLine(fp, s)
        s = "$99, $00,$10   ,$30   "
        PrintLine(fp, s)
        s = "0011,1111,1111,1101"
        PrintLine(fp, s)
        s = "0311,1311,1311,1301"
        PrintLine(fp, s)
        s = "$E"
        PrintLine(fp, s)

        s = "GALDEREN_HRP06.PFM"
        PrintLine(fp, s)
        s = "1,4,1,0"
        PrintLine(fp, s)
        s = "16,32,16,16"
        PrintLine(fp, s)
        s = "3,2,1,1"
        PrintLine(fp, s)
        s = "$99, $00,$10   ,$30   "
        PrintLine(fp, s)
        s = "0111,1111,1111,1101"
        PrintLine(fp, s)
        s = "$E"
        PrintLine(fp, s)

        s = "GALDEREN_HRP10.PFM"
        PrintLine(fp, s)
        ' Seven fields per line: "2,7,1,0" pairs with seven widths and two three-line groups.
        s = "2,7,1,0"
        PrintLine(fp, s)
        s = "5,5,5,5,5,5,16"
        PrintLine(fp, s)
        s = "2,@,@,@,@,@,@"
        PrintLine(fp, s)
        s = " $99,@,@,@,@,@,@"
        PrintLine(fp, s)
        s = "0300,@,@,@,@,@,@"
        PrintLine(fp, s)
        s = "3,@,@,@,@,@,3"
        PrintLine(fp, s)
        ' The Japanese label is written as literal text in the first field, and the rest of that
        ' field's span in this line is "@".
        s = "荷 重 の 組 合 せ,@,@,@,@,@,$00"
        PrintLine(fp, s)
        s = "0313,@,@,@,@,@,1303"
        PrintLine(fp, s)
        s = "$E"
        PrintLine(fp, s)

        s = "GALDEREN_HRP13.PFM"
        PrintLine(fp, s)
        s = "2,7,1,0"
        PrintLine(fp, s)
        s = "5,5,5,5,5,5,16"
        PrintLine(fp, s)
        s = "3,3,3,3,3,3,1"
        PrintLine(fp, s)
        s = "$40,$41,$42,$43,$44,$45,$18   "
        PrintLine(fp, s)
        s = "0011,1011,1011,1011,1011,1011,1101"
        PrintLine(fp, s)
        s = "3,3,3,3,3,3,1"
        PrintLine(fp, s)
        s = ",,,,,,$28   "
        PrintLine(fp, s)
        s = "0110,1110,1110,1110,1110,1110,1101"
        PrintLine(fp, s)
        s = "0310,1310,1310,1310,1310,1310,1301"
        PrintLine(fp, s)
        s = "$E"
        PrintLine(fp, s)

        s = "GALDEREN_HRP20.PFM"
        PrintLine(fp, s)
        s = "1,7,1,0"
        PrintLine(fp, s)
        s = "5,5,5,5,5,5,16"
        PrintLine(fp, s)
        s = "3,3,3,3,3,3,1"
        PrintLine(fp, s)
        s = "$40,$41,$42,$43,$44,$45,$18   "
        PrintLine(fp, s)
        s = "0110,1110,1110,1110,1110,1110,1101"
        PrintLine(fp, s)
        s = "0310,1310,1310,1310,1310,1310,1301"
        PrintLine(fp, s)
        s = "$E"
        PrintLine(fp, s)

        ' The lines of this block are identical to GALDEREN_HRP20 apart from the name, so changes
        ' that should apply to both must be made in both places.
        s = "GALDEREN_HRP21.PFM"
        PrintLine(fp, s)
        s = "1,7,1,0"
        PrintLine(fp, s)
        s = "5,5,5,5,5,5,16"
        PrintLine(fp, s)
        s = "3,3,3,3,3,3,1"
        PrintLine(fp, s)
        s = "$40,$41,$42,$43,$44,$45,$18   "
        PrintLine(fp, s)
        s = "0110,1110,1110,1110,1110,1110,1101"
        PrintLine(fp, s)
        s = "0310,1310,1310,1310,1310,1310,1301"
        PrintLine(fp, s)
        s = "$E"
        PrintLine(fp, s)

        s = "GALDEREN_HRP32.PFM"
        PrintLine(fp, s)
        ' First header value 3 matches the three three-line groups below, each with eight fields.
        s = "3,8,0,0"
        PrintLine(fp, s)
        s = "7,11,11,11,11,11,11,12"
        PrintLine(fp, s)
        s = "2,@,@,@,@,@,@,@"
        PrintLine(fp, s)
        s = " $99,@,@,@,@,@,@,@"
        PrintLine(fp, s)
        s = "0300,@,@,@,@,@,@,@"
        PrintLine(fp, s)
        s = "3,@,@,@,@,@,@,3"
        PrintLine(fp, s)
        s = "荷 重 の 組 合 せ,@,@,@,@,@,@,$00"
        PrintLine(fp, s)
        s = "0013,@,@,@,@,@,@,1003"
        PrintLine(fp, s)
        s = "3,@,@,@,@,@,@,3"
        PrintLine(fp, s)
        s = ",@,@,@,@,@,@,$01"
        PrintLine(fp, s)
        s = "0310,@,@,@,@,@,@,1300"
        PrintLine(fp, s)
        s = "$E"
        PrintLine(fp, s)

        s = "GALDEREN_HRP33.PFM"
        PrintLine(fp, s)
        s = "2,8,0,0"
        PrintLine(fp, s)
        s = "7,11,11,11,11,11,11,12"
        PrintLine(fp, s)
        s = "3,1,1,1,1,1,1,1"
        PrintLine(fp, s)
        s = "$00 ,$40 ,$41 ,$42 ,$43 ,$44 ,$45 ,$18 "
        PrintLine(fp, s)
        s = "0110,1110,1110,1110,1110,1110,1110,1101"
        PrintLine(fp, s)
        s = "3,1,1,1,1,1,1,1"
        PrintLine(fp, s)
        s = "    ,$50 ,$51 ,$52 ,$53 ,$54 ,$55 ,$28 "
        PrintLine(fp, s)
        s = "0110,1110,1110,1110,1110,1110,1110,1100"
        PrintLine(fp, s)
        s = "0310,1310,1310,1310,1310,1310,1310,1300"
        PrintLine(fp, s)
        s = "$E"
        PrintLine(fp, s)

        s = "GALDEREN_HRP34.PFM"
        PrintLine(fp, s)
        s = "1,8,0,0"
        PrintLine(fp, s)
        s = "7,11,11,11,11,11,11,12"
        PrintLine(fp, s)
        s = "3,1,1,1,1,1,1,1"
        PrintLine(fp, s)
        s = "$00 ,$40 ,$41 ,$42 ,$43 ,$44 ,$45 ,$18 "
        PrintLine(fp, s)
        s = "0110,1111,1111,1111,1111,1111,1111,1101"
        PrintLine(fp, s)
        s = "0310,1310,1310,1310,1310,1310,1310,1301"
        PrintLine(fp, s)
        s = "$E"
        PrintLine(fp, s)

        ' Identical to GALDEREN_HRP34 apart from the name.
        s = "GALDEREN_HRP35.PFM"
        PrintLine(fp, s)
        s = "1,8,0,0"
        PrintLine(fp, s)
        s = "7,11,11,11,11,11,11,12"
        PrintLine(fp, s)
        s = "3,1,1,1,1,1,1,1"
        PrintLine(fp, s)
        s = "$00 ,$40 ,$41 ,$42 ,$43 ,$44 ,$45 ,$18 "
        PrintLine(fp, s)
        s = "0110,1111,1111,1111,1111,1111,1111,1101"
        PrintLine(fp, s)
        s = "0310,1310,1310,1310,1310,1310,1310,1301"
        PrintLine(fp, s)
        s = "$E"
        PrintLine(fp, s)

        s = "GALDEREN_HRP60.PFM"
        PrintLine(fp, s)
        ' From here through GALDEREN_HRP66 the header has three values instead of four; the second
        ' value still gives the field count, which is 9.
        s = "1,9,0"
        PrintLine(fp, s)
        s = "8,3,6,6,6,6,6,6,21"
        PrintLine(fp, s)
        s = "3,@,@,@,@,@,@,@,3"
        PrintLine(fp, s)
        s = "荷 重 の 組 合 せ,@,@,@,@,@,@,@,$10"
        PrintLine(fp, s)
        s = "0313,@,@,@,@,@,@,@,1303"
        PrintLine(fp, s)
        s = "$E"
        PrintLine(fp, s)

        s = "GALDEREN_HRP61.PFM"
        PrintLine(fp, s)
        s = "1,9,0"
        PrintLine(fp, s)
        s = "8,3,6,6,6,6,6,6,21"
        PrintLine(fp, s)
        s = "3,3,3,3,3,3,3,3,3"
        PrintLine(fp, s)
        ' Empty fields appear both in the middle and at the end; the trailing comma keeps the
        ' count at nine.
        s = "$00,,$10,$11,$12,$13,$14,$15,"
        PrintLine(fp, s)
        s = "0001,1111,1111,1111,1111,1111,1111,1111,1101"
        PrintLine(fp, s)
        s = "0101,1111,1111,1111,1111,1111,1111,1111,1101"
        PrintLine(fp, s)
        s = "$E"
        PrintLine(fp, s)

        s = "GALDEREN_HRP62.PFM"
        PrintLine(fp, s)
        s = "1,9,0"
        PrintLine(fp, s)
        s = "8,3,6,6,6,6,6,6,21"
        PrintLine(fp, s)
        s = "3,3,1,1,1,1,1,1,1"
        PrintLine(fp, s)
        s = ",$00,$10 ,$11 ,$12 ,$13 ,$14 ,$15 ,$20 "
        PrintLine(fp, s)
        s = "0010,1111,1111,1111,1111,1111,1111,1111,1101"
        PrintLine(fp, s)
        s = "0310,1311,1311,1311,1311,1311,1311,1311,1301"
        PrintLine(fp, s)
        s = "$E"
        PrintLine(fp, s)

        s = "GALDEREN_HRP63.PFM"
        PrintLine(fp, s)
        s = "1,9,0"
        PrintLine(fp, s)
        ' Same structure as GALDEREN_HRP60; only the widths of the later fields differ, with 10s
        ' and a final 12 instead of 6s and 21.
        s = "8,3,10,10,10,10,10,10,12"
        PrintLine(fp, s)
        s = "3,@,@,@,@,@,@,@,3"
        PrintLine(fp, s)
        s = "荷 重 の 組 合 せ,@,@,@,@,@,@,@,$10"
        PrintLine(fp, s)
        s = "0313,@,@,@,@,@,@,@,1303"
        PrintLine(fp, s)
        s = "$E"
        PrintLine(fp, s)

        s = "GALDEREN_HRP64.PFM"
        PrintLine(fp, s)
        s = "1,9,0"
        PrintLine(fp, s)
        s = "8,3,10,10,10,10,10,10,12"
        PrintLine(fp, s)
        s = "3,3,3,3,3,3,3,3,3"
        PrintLine(fp, s)
        ' The code lines match GALDEREN_HRP61; only the width line differs.
        s = "$00,,$10,$11,$12,$13,$14,$15,"
        PrintLine(fp, s)
        s = "0001,1111,1111,1111,1111,1111,1111,1111,1101"
        PrintLine(fp, s)
        s = "0101,1111,1111,1111,1111,1111,1111,1111,1101"
        PrintLine(fp, s)
        s = "$E"
        PrintLine(fp, s)

        s = "GALDEREN_HRP65.PFM"
        PrintLine(fp, s)
        ' Two three-line groups follow, and then one more line of codes before "$E".
        s = "2,9,0"
        PrintLine(fp, s)
        s = "8,3,10,10,10,10,10,10,12"
        PrintLine(fp, s)
        s = "3,3,1,1,1,1,1,1,1"
        PrintLine(fp, s)
        s = "$41,$00,$10 ,$11 ,$12 ,$13 ,$14 ,$15 ,$21"
        PrintLine(fp, s)
        s = "0010,1111,1111,1111,1111,1111,1111,1111,1001"
        PrintLine(fp, s)
        s = "3,3,1,1,1,1,1,1,1"
        PrintLine(fp, s)
        s = "$40,   ,$30 ,$31 ,$32 ,$33 ,$34 ,$35 ,$20 "
        PrintLine(fp, s)
        s = "0010,1111,1111,1111,1111,1111,1111,1111,1100"
        PrintLine(fp, s)
        s = "0310,1311,1311,1311,1311,1311,1311,1311,1300"
        PrintLine(fp, s)
        s = "$E"
        PrintLine(fp, s)

        s = "GALDEREN_HRP66.PFM"
        PrintLine(fp, s)
        s = "1,9,0"
        PrintLine(fp, s)
        s = "8,3,10,10,10,10,10,10,12"
        PrintLine(fp, s)
        s = "3,3,1,1,1,1,1,1,1"
        PrintLine(fp, s)
        s = "$40,$00,$30 ,$31 ,$32 ,$33 ,$34 ,$35 ,$20 "
        PrintLine(fp, s)
        s = "0010,1111,1111,1111,1111,1111,1111,1111,1100"
        PrintLine(fp, s)
        s = "0310,1311,1311,1311,1311,1311,1311,1311,1300"
        PrintLine(fp, s)
        s = "$E"
        PrintLine(fp, s)

        ' The GALDEREN_HRG blocks follow the same layout, with seven fields per line.
        s = "GALDEREN_HRG01.PFM"
        PrintLine(fp, s)
        s = "2,7,0"
        PrintLine(fp, s)
        s = "6,10,16,10,10,10,10"
        PrintLine(fp, s)
        s = "3,3,3,3,@,3,@"
        PrintLine(fp, s)
        ' Literal labels, including units kN・m and kN, are written in the text line. "@" sits in
        ' positions five and seven, matching the first line of this group.
        s = ",設計波高,発生回数,M (kN・m),@,S (kN),@"
        PrintLine(fp, s)
        s = "1011,1011,1011,1111,@,1111,@"
        PrintLine(fp, s)
        s = "3,3,3,3,3,3,3"
        PrintLine(fp, s)
        ' The second group fills every position, with unit labels and "+" and "-" entries.
        s = ",(m),(回),+,-,+,-"
        PrintLine(fp, s)
        s = "1110,1110,1110,1111,1111,1111,1111"
        PrintLine(fp, s)
        s = "$E"
        PrintLine(fp, s)

        s = "GALDEREN_HRG02.PFM"
        PrintLine(fp, s)
        ' One group of seven fields, in which every text field is a $-code followed by a trailing
        ' space.
        s = "1,7,0"
        PrintLine(fp, s)
        s = "6,10,16,10,10,10,10"
        PrintLine(fp, s)
        s = "1,1,1,1,1,1,1"
        PrintLine(fp, s)
        s = "$00 ,$01 ,$02 ,$10 ,$11 ,$20 ,$21 "
        PrintLine(fp, s)
        s = "1110,1110,1110,1111,1111,1111,1111"
        PrintLine(fp, s)
        ' Last block; the method returns after this line without closing fp, so closing the file
        ' is left to the caller.
        s = "$E"
        PrintLine(fp, s)
    End Sub
End Module
End Namespace
