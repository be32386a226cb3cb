' Writes two fixed text definitions to a file number the caller has already opened, using Visual
' Basic's PrintLine so that each string becomes one line. Each definition is a run of blocks.
' Every block starts with a line ending in .PFM and ends with a line holding $E. In between comes
' either a line count followed by that many text lines, or a tabular header followed by groups of
' three lines. make_ChkList_jbk_pfm also fills the first thirteen entries of Include.TKK_Mj before
' writing, and neither Sub opens or closes fp, so the caller must open it for output first and
' close it afterwards.
Namespace GALDEREN_SI
Partial Module AEC_PFM_list

    '******************************************************************************
    '要素データ　チェックシート
    '
    '   fp : ファイル番号
    '
    '   機能     : 入力されたファイル番号へ書込む
    '   返素     : なし
    '   機能説明 : 
    '   備考     : 
    '
    '******************************************************************************
    Public Sub make_ChkList_jbk_pfm(ByVal fp As Integer)

        '適宜追加のこと
        'ＴＫＫ_Ｍｊの初期設定
        Include.TKK_Mj(0) = "なし" 'ＴＫＫ_Ｍｊの初期設定
        ' Indexes 0 to 12 are assigned, so Include.TKK_Mj needs an upper bound of at least 12, or
        ' the first out-of-range assignment raises IndexOutOfRangeException. Index 0, set just
        ' above, holds the none label, and indexes 1 upward hold the D labels in increasing
        ' numeric order.
        Include.TKK_Mj(1) = "D 6" 'ＴＫＫ_Ｍｊの初期設定
        Include.TKK_Mj(2) = "D10" 'ＴＫＫ_Ｍｊの初期設定
        Include.TKK_Mj(3) = "D13" 'ＴＫＫ_Ｍｊの初期設定
        Include.TKK_Mj(4) = "D16" 'ＴＫＫ_Ｍｊの初期設定
        Include.TKK_Mj(5) = "D19" 'ＴＫＫ_Ｍｊの初期設定
        Include.TKK_Mj(6) = "D22" 'ＴＫＫ_Ｍｊの初期設定
        Include.TKK_Mj(7) = "D25" 'ＴＫＫ_Ｍｊの初期設定
        Include.TKK_Mj(8) = "D29" 'ＴＫＫ_Ｍｊの初期設定
        Include.TKK_Mj(9) = "D32" 'ＴＫＫ_Ｍｊの初期設定
        Include.TKK_Mj(10) = "D35" 'ＴＫＫ_Ｍｊの初期設定
        Include.TKK_Mj(11) = "D38" 'ＴＫＫ_Ｍｊの初期設定
        Include.TKK_Mj(12) = "D41" 'ＴＫＫ_Ｍｊの初期設定
        ' One variable is reused for every line, and each assignment replaces the previous text
        ' before it is written.
        Dim out_data As String

        '要素データ　チェックシート
        '16項目　有効かぶり
        out_data = "GALDEREN_CHC01.PFM"
        ' The first line of every block is its .PFM name. Blocks follow each other directly, with
        ' only the closing $E line between them.
        PrintLine(fp, out_data)

        ' In the first five blocks the second line counts the text lines written before $E, blank
        ' lines included. Here 6 covers the heading, two title rows, two value rows and the
        ' trailing blank.
        out_data = "6"
        PrintLine(fp, out_data)

        out_data = "  ◎ 有効かぶり(mm)                      "
        PrintLine(fp, out_data)

        out_data = "                      海側   陸側"
        PrintLine(fp, out_data)

        ' Strings are written verbatim, so the runs of spaces keep the $ tokens under the column
        ' titles of the line above. Widening a title means shifting the tokens to match.
        out_data = "    ◇ 縦筋           $10^   $11^"
        PrintLine(fp, out_data)

        out_data = "                      上側   下側"
        PrintLine(fp, out_data)

        out_data = "    ◇ 横筋           $20^   $21^"
        PrintLine(fp, out_data)

        ' The empty string still produces a line, and that line is part of the count of 6.
        out_data = ""
        PrintLine(fp, out_data)

        out_data = "$E"
        PrintLine(fp, out_data)


        '17項目　せん断補強筋－スターラップ
        out_data = "GALDEREN_CHC02.PFM"
        PrintLine(fp, out_data)

        ' 5 covers the heading, the title row, the two value rows and the blank.
        out_data = "5"
        PrintLine(fp, out_data)

        out_data = "  ◎ せん断補強筋－スターラップ          "
        PrintLine(fp, out_data)

        out_data = "                     鉄筋径  組数  間隔(mm)"
        PrintLine(fp, out_data)

        out_data = "    ◇ 支点部         $10^    $11    $12^  "
        PrintLine(fp, out_data)

        out_data = "    ◇ 支間部         $20^    $21    $22^  "
        PrintLine(fp, out_data)

        out_data = ""
        PrintLine(fp, out_data)

        out_data = "$E"
        PrintLine(fp, out_data)


        '18項目配筋間隔(GALDEREN_CHC03.PFM)
        out_data = "GALDEREN_CHC03.PFM"
        PrintLine(fp, out_data)

        ' 9 covers the heading plus, for each of the two sub-tables, a title row, two value rows
        ' and a blank: 1 + 4 + 4.
        out_data = "9"
        PrintLine(fp, out_data)

        out_data = "  ◎ 配筋間隔(mm)                      "
        PrintLine(fp, out_data)

        out_data = "   ■ 縦筋　          海側   陸側"
        PrintLine(fp, out_data)

        out_data = "    ◇ 支点部         $10^   $11^"
        PrintLine(fp, out_data)

        ' Tokens are not numbered in write order: the $1x and $3x rows sit under the first title,
        ' and $2x and $4x under the second.
        out_data = "    ◇ 支間部         $30^   $31^"
        PrintLine(fp, out_data)

        out_data = ""
        PrintLine(fp, out_data)

        out_data = "   ■ 横筋　          上側   下側"
        PrintLine(fp, out_data)

        out_data = "    ◇ 支点部         $20^   $21^"
        PrintLine(fp, out_data)

        out_data = "    ◇ 支間部         $40^   $41^"
        PrintLine(fp, out_data)

        out_data = ""
        PrintLine(fp, out_data)

        out_data = "$E"
        PrintLine(fp, out_data)


        '19項目(GALDEREN_CHC04.PFM)
        out_data = "GALDEREN_CHC04.PFM"
        PrintLine(fp, out_data)

        ' 3 covers the two value lines plus the blank.
        out_data = "3"
        PrintLine(fp, out_data)

        out_data = "  ◎ 部材幅             $00^^^^^^^^   $01^^^"
        PrintLine(fp, out_data)

        out_data = "  ◎ 配筋設定           $02^^^^^^^^"
        PrintLine(fp, out_data)

        out_data = ""
        PrintLine(fp, out_data)

        out_data = "$E"
        PrintLine(fp, out_data)

        '20項目　地震力の算定
        out_data = "GALDEREN_CHC05.PFM"
        PrintLine(fp, out_data)

        out_data = "3"
        PrintLine(fp, out_data)

        out_data = "  ◎ 地震力の算定             (自重＋上載荷重)×設計震度"
        PrintLine(fp, out_data)

        out_data = "    ◇ 設計震度               $00^"
        PrintLine(fp, out_data)

        out_data = ""
        PrintLine(fp, out_data)

        out_data = "$E"
        PrintLine(fp, out_data)

        '21項目(GALDEREN_CHC06.PFM)
        out_data = "GALDEREN_CHC06.PFM"
        PrintLine(fp, out_data)


        ' From here on, the second line holds four comma-separated numbers. The first equals the
        ' number of three-line row groups that follow and the second the number of columns, so
        ' this block has 3 groups and 5 columns.
        out_data = "3,5,4,0"
        PrintLine(fp, out_data)

        ' This width line has one entry per column, 5 here. Every later line in the block also
        ' carries 5 fields, with an empty leading field where the first column is blank.
        out_data = "4,10,10,10,10"
        PrintLine(fp, out_data)

        ' Each row group is three lines in a fixed order: per-cell numbers, cell texts, then one
        ' four-digit code per column.
        out_data = "3,3,3,3,3"
        PrintLine(fp, out_data)

        ' The same token fills two adjacent cells, $00 for the first pair and $01 for the second.
        out_data = ",$00^作用,$00^作用,$01^作用,$01^作用"
        PrintLine(fp, out_data)

        out_data = "1011,1011,1011,1011,1011"
        PrintLine(fp, out_data)

        out_data = "3,3,3,3,3"
        PrintLine(fp, out_data)

        out_data = ",位置,荷重,位置,荷重" '5
        PrintLine(fp, out_data)

        out_data = "1010,1010,1010,1010,1010"
        PrintLine(fp, out_data)

        out_data = "3,3,3,3,3"
        PrintLine(fp, out_data)

        out_data = ",(m),(kN/m$U2$Z),(m),(kN/m$U2$Z)" '5
        PrintLine(fp, out_data)

        out_data = "1110,1110,1110,1110,1110"
        PrintLine(fp, out_data)

        out_data = "$E"
        PrintLine(fp, out_data)

        '22項目(GALDEREN_CHC07.PFM)
        out_data = "GALDEREN_CHC07.PFM"
        PrintLine(fp, out_data)

        ' 1 group and 5 columns, matching the single group written below and the five entries of
        ' its width line.
        out_data = "1,5,4,0"
        PrintLine(fp, out_data)


        out_data = "4,10,10,10,10"
        PrintLine(fp, out_data)

        out_data = "1,1,1,1,1"
        PrintLine(fp, out_data)

        out_data = "$00 ,$01 ,$02 ,$03 ,$04 "
        PrintLine(fp, out_data)

        out_data = "1111,1111,1111,1111,1111" '5
        PrintLine(fp, out_data)

        out_data = "$E"
        PrintLine(fp, out_data)

        '23項目(GALDEREN_CHC08.PFM)
        out_data = "GALDEREN_CHC08.PFM"
        PrintLine(fp, out_data)

        ' 3 groups of 4 columns, so every line of this block has four fields instead of five.
        out_data = "3,4,4,0"
        PrintLine(fp, out_data)

        out_data = "4,10,10,10"
        PrintLine(fp, out_data)

        out_data = "3,3,3,3"
        PrintLine(fp, out_data)

        out_data = ",作用,作用,作用"
        PrintLine(fp, out_data)

        out_data = "1011,1011,1011,1011"
        PrintLine(fp, out_data)

        out_data = "3,3,3,3"
        PrintLine(fp, out_data)

        out_data = ",位置,荷重,ﾓｰﾒﾝﾄ"
        PrintLine(fp, out_data)

        out_data = "1010,1010,1010,1010"
        PrintLine(fp, out_data)

        out_data = "3,3,3,3"
        PrintLine(fp, out_data)

        out_data = ",(m),(kN),(kN・m)"
        PrintLine(fp, out_data)

        out_data = "1110,1110,1110,1110"
        PrintLine(fp, out_data)


        out_data = "$E"
        PrintLine(fp, out_data)


        '8
        out_data = "GALDEREN_CHC09.PFM"
        PrintLine(fp, out_data)

        out_data = "1,4,4,0"
        PrintLine(fp, out_data)

        out_data = "4,10,10,10"
        PrintLine(fp, out_data)

        out_data = "1,1,1,1"
        PrintLine(fp, out_data)

        out_data = "$00 ,$01 ,$02 ,$03 "
        PrintLine(fp, out_data)

        out_data = "1111,1111,1111,1111"
        PrintLine(fp, out_data)


        out_data = "$E"
        PrintLine(fp, out_data)

        '9
        out_data = "GALDEREN_CHC10.PFM"
        PrintLine(fp, out_data)

        ' 1 group of 3 columns, and the first width entry here is 5 rather than 4.
        out_data = "1,3,4,0"
        PrintLine(fp, out_data)

        out_data = "5,10,10"
        PrintLine(fp, out_data)

        out_data = "3,3,3"
        PrintLine(fp, out_data)

        out_data = ",M(kN・m),$00"
        PrintLine(fp, out_data)

        out_data = "1111,1111,1111"
        PrintLine(fp, out_data)

        out_data = "$E"
        PrintLine(fp, out_data)

        '10
        out_data = "GALDEREN_CHC11.PFM"
        PrintLine(fp, out_data)

        ' 2 groups of 3 columns, the + row and the - row, and both reuse $00 with the sign written
        ' before it.
        out_data = "2,3,4,0"
        PrintLine(fp, out_data)

        out_data = "5,10,10"
        PrintLine(fp, out_data)

        out_data = "3,1,1"
        PrintLine(fp, out_data)

        out_data = "+$00,$10 ,$11 "
        PrintLine(fp, out_data)

        out_data = "1111,1111,1111"
        PrintLine(fp, out_data)


        out_data = "3,1,1"
        PrintLine(fp, out_data)

        out_data = "-$00,$20 ,$21 "
        PrintLine(fp, out_data)

        out_data = "1111,1111,1111"
        PrintLine(fp, out_data)

        out_data = "$E"
        PrintLine(fp, out_data)

        '11
        out_data = "GALDEREN_CHC20.PFM"
        PrintLine(fp, out_data)

        ' 4 groups of 3 columns: a header group using @ cells, then the $0x, $1x and $2x groups.
        out_data = "4,3,4,0"
        PrintLine(fp, out_data)

        out_data = "16,8,8"
        PrintLine(fp, out_data)

        ' @ stands in the third column of all three lines of this group.
        out_data = "3,3,@,"
        PrintLine(fp, out_data)

        out_data = ",$00,@"
        PrintLine(fp, out_data)

        out_data = "1011,1111,@"
        PrintLine(fp, out_data)

        out_data = "3,3,3"
        PrintLine(fp, out_data)

        out_data = ",$01,$02"
        PrintLine(fp, out_data)

        out_data = "1110,1111,1111"
        PrintLine(fp, out_data)

        out_data = "3,3,3"
        PrintLine(fp, out_data)

        out_data = "$10,$11,$12"
        PrintLine(fp, out_data)

        out_data = "1111,1111,1111"
        PrintLine(fp, out_data)

        out_data = "3,3,3"
        PrintLine(fp, out_data)

        out_data = "$20,$21,$22"
        PrintLine(fp, out_data)

        out_data = "1111,1111,1111"
        PrintLine(fp, out_data)


        out_data = "$E"
        PrintLine(fp, out_data)

        out_data = "GALDEREN_CHC21.PFM"
        PrintLine(fp, out_data)

        ' 6 groups: the same two header groups as the block above, then the $3x and $4x groups,
        ' and only then the $1x and $2x groups.
        out_data = "6,3,4,0"
        PrintLine(fp, out_data)

        out_data = "16,8,8"
        PrintLine(fp, out_data)


        out_data = "3,3,@,"
        PrintLine(fp, out_data)

        out_data = ",$00,@"
        PrintLine(fp, out_data)

        out_data = "1011,1111,@"
        PrintLine(fp, out_data)

        out_data = "3,3,3"
        PrintLine(fp, out_data)

        out_data = ",$01,$02"
        PrintLine(fp, out_data)

        out_data = "1110,1111,1111"
        PrintLine(fp, out_data)

        out_data = "3,3,3"
        PrintLine(fp, out_data)

        out_data = "$30,$31,$32"
        PrintLine(fp, out_data)

        out_data = "1111,1111,1111"
        PrintLine(fp, out_data)

        out_data = "3,3,3"
        PrintLine(fp, out_data)

        out_data = "$40,$41,$42"
        PrintLine(fp, out_data)

        out_data = "1111,1111,1111"
        PrintLine(fp, out_data)

        out_data = "3,3,3"
        PrintLine(fp, out_data)

        out_data = "$10,$11,$12"
        PrintLine(fp, out_data)

        out_data = "1111,1111,1111"
        PrintLine(fp, out_data)

        out_data = "3,3,3"
        PrintLine(fp, out_data)

        out_data = "$20,$21,$22"
        PrintLine(fp, out_data)

        out_data = "1111,1111,1111"
        PrintLine(fp, out_data)

        out_data = "$E"
        PrintLine(fp, out_data)

    End Sub

    '******************************************************************************
    '要素データ　チェックシート(HR)
    '
    '   fp : ファイル番号
    '
    '   機能     : 入力されたファイル番号へ書込む
    '   返素     : なし
    '   機能説明 : 
    '   備考     : 
    '
    '******************************************************************************
    Public Sub make_ChkList_HR_pfm(ByVal fp As Integer)

        ' Only the tabular layout is used here, and unlike the Sub above this one sets no Include
        ' values.
        Dim out_data As String

        out_data = "GALDEREN_CHR01.PFM"
        PrintLine(fp, out_data)

        ' 2 groups of 7 columns. The fourth column has an empty text and a 0000 code in both
        ' groups, which separates the two halves.
        out_data = "2,7,4,0"
        PrintLine(fp, out_data)

        out_data = "5,10,10,10,5,10,10"
        PrintLine(fp, out_data)

        out_data = "2,@,@,3,2,@,@"
        PrintLine(fp, out_data)

        ' Columns 1 to 3 and 5 to 7 share one layout, headed by $01 and $02 respectively.
        out_data = "$01,@,@,,$02,,"
        PrintLine(fp, out_data)

        out_data = "0000,0000,0000,0000,0000,0000,0000"
        PrintLine(fp, out_data)

        out_data = "3,3,3,3,3,3,3"
        PrintLine(fp, out_data)

        out_data = ",M(kN・m),V (kN),,,M(kN・m),V (kN)"
        PrintLine(fp, out_data)

        out_data = "1111,1111,1111,0000,1111,1111,1111"
        PrintLine(fp, out_data)

        out_data = "$E"
        PrintLine(fp, out_data)

        out_data = "GALDEREN_CHR02.PFM"
        PrintLine(fp, out_data)

        out_data = "2,7,4,0"
        PrintLine(fp, out_data)

        out_data = "5,10,10,10,5,10,10"
        PrintLine(fp, out_data)

        out_data = "3,1,1,1,3,1,1"
        PrintLine(fp, out_data)

        ' The left half takes the $1x and $2x tokens and the right half the $3x and $4x tokens. In
        ' both halves, $00 is signed + in the first group and - in the second.
        out_data = "+$00,$10 ,$11 ,,+$00,$30 ,$31 "
        PrintLine(fp, out_data)

        out_data = "1111,1111,1111,0000,1111,1111,1111"
        PrintLine(fp, out_data)

        out_data = "3,1,1,1,3,1,1"
        PrintLine(fp, out_data)

        out_data = "-$00,$20 ,$21 ,,-$00,$40 ,$41 "
        PrintLine(fp, out_data)

        out_data = "1111,1111,1111,0000,1111,1111,1111"
        PrintLine(fp, out_data)

        ' Nothing is written after this $E, and fp stays open for the caller to close.
        out_data = "$E"
        PrintLine(fp, out_data)

    End Sub

End Module
End Namespace
