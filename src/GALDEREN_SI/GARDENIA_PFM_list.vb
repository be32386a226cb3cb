' Writes the definition text of fixed print layouts, one after another, to a file the caller has
' already opened under a VB file number. Each Sub only calls PrintLine and never opens or closes
' the file. Every layout starts with a name line ending in .PFM and ends with a $E line. Free-text
' layouts put a line count after the name, while table layouts put four comma-separated numbers
' followed by groups of per-column lines. The three Subs share no state, and each one appends its
' layouts after whatever is already in the file.
Namespace GALDEREN_SI
Partial Module GARDENIA_PFM_list


    '-----------------------------------------------------------------------
    '	ﾁｪｯｸﾘｽﾄ PFM ﾘｽﾄの作成
    '		(       Ｇ         系)
    '		(       Ｑ         系)
    '		(       Ｕ         系)
    '-----------------------------------------------------------------------
    Public Sub make_ChkList_Genk_pfm(fp As Integer, sw As Integer)
        ' Writes the check-list templates GALDEREN_CHG00 to GALDEREN_CHG10 in that order to file number fp.
        ' sw picks the label wording for the member, structure and material factor blocks and the
        ' serviceability heading.
        Dim w_s As String


        ' The name line opens a layout, and everything up to the next $E line belongs to it.
        w_s = "GALDEREN_CHG00.PFM"
        PrintLine(fp, w_s)

        ' The count equals the number of lines written between it and $E, here the single tag
        ' line. Every free-text layout below follows this rule, so adding or removing a line, a
        ' blank one included, means changing the count.
        w_s = "1"
        PrintLine(fp, w_s)

        ' $00 is a numbered tag, and its run of carets is written as part of the line, so any text
        ' after a tag sits at a column set by the caret count.
        w_s = "    $00^^^^^^^^^^^^^^^"
        PrintLine(fp, w_s)

        w_s = "$E"
        PrintLine(fp, w_s)

        w_s = "GALDEREN_CHG01.PFM"
        PrintLine(fp, w_s)

        w_s = "1"
        PrintLine(fp, w_s)

        ' Reuses tags $10 to $13 of the factor rows in GALDEREN_CHG02, with $00 where those rows
        ' have their label. The space runs put the tags at the same columns when each full-width
        ' character counts as two.
        w_s = "      $00^^^^^^^^^^^^^^^        $10^      $11^      $12^      $13^  "
        PrintLine(fp, w_s)

        w_s = "$E"
        PrintLine(fp, w_s)


        w_s = "GALDEREN_CHG02.PFM"
        PrintLine(fp, w_s)

        ' Six lines follow: the heading, the column header, three factor rows and a blank line.
        w_s = "6"
        PrintLine(fp, w_s)

        w_s = "  ◎ 部材係数"
        PrintLine(fp, w_s)

        ' Only sw = 2 picks the 永続/変動/使用性/疲労破壊 wording, and any other value, 0 included, gets the
        ' limit-state wording. Both branches write one line, so the count above holds either way.
        If sw = 2 Then
            w_s = "                              永続状態  変動状態   使用性   疲労破壊"
            PrintLine(fp, w_s)
        Else
            w_s = "                              永続状態  変動状態  使用限界  疲労限界"
            PrintLine(fp, w_s)
        End If

        ' The tens digit of a tag is the row (1 bending, 2 shear, 3 axial) and the units digit is
        ' the column in header order, so $21 is shear capacity under 変動状態.
        w_s = "      曲げ耐力                  $10^      $11^      $12^      $13^  "
        PrintLine(fp, w_s)

        w_s = "      せん断耐力                $20^      $21^      $22^      $23^  "
        PrintLine(fp, w_s)

        w_s = "      軸方向耐力                $30^      $31^      $32^      $33^  "
        PrintLine(fp, w_s)

        w_s = ""
        PrintLine(fp, w_s)

        w_s = "$E"
        PrintLine(fp, w_s)

        w_s = "GALDEREN_CHG03.PFM"
        PrintLine(fp, w_s)

        ' The heading, three rows from the branch below and a blank line make five.
        w_s = "5"
        PrintLine(fp, w_s)

        w_s = "  ◎ 構造物係数"
        PrintLine(fp, w_s)

        If sw = 2 Then
            ' Tags run down the columns: $10 to $12 on the left and $13 to $15 on the right, so
            ' $14 is the 接岸時 value in the second row.
            w_s = "      断面破壊                永続状態    $10^     牽引時     $13^  "
            PrintLine(fp, w_s)

            w_s = "                              変動状態    $11^     接岸時     $14^  "
            PrintLine(fp, w_s)

            w_s = "                               使用性     $12^    疲労破壊    $15^  "
            PrintLine(fp, w_s)
        Else
            w_s = "      終局限界                永続状態    $10^     牽引時     $13^  "
            PrintLine(fp, w_s)

            w_s = "                              変動状態    $11^     接岸時     $14^  "
            PrintLine(fp, w_s)

            w_s = "                              使用限界    $12^    疲労限界    $15^  "
            PrintLine(fp, w_s)
        End If

        w_s = ""
        PrintLine(fp, w_s)

        w_s = "$E"
        PrintLine(fp, w_s)

        w_s = "GALDEREN_CHG04.PFM"
        PrintLine(fp, w_s)

        w_s = "5"
        PrintLine(fp, w_s)

        w_s = "  ◎ 材料係数"
        PrintLine(fp, w_s)

        ' As in the other sw checks, any value but 2 gets the limit-state heading.
        If sw = 2 Then
            w_s = "                                        断面破壊   使用性   疲労破壊"
            PrintLine(fp, w_s)
        Else
            w_s = "                                        終局限界  使用限界  疲労限界"
            PrintLine(fp, w_s)
        End If

        ' The tens digit picks the material (1 concrete, 2 rebar) and the units digit picks the
        ' header column, so $21 is the rebar factor for 使用性 or 使用限界.
        w_s = "      コンクリート                        $10^      $11^      $12^  "
        PrintLine(fp, w_s)

        w_s = "      鉄筋                                $20^      $21^      $22^  "
        PrintLine(fp, w_s)

        w_s = ""
        PrintLine(fp, w_s)

        w_s = "$E"
        PrintLine(fp, w_s)


        w_s = "GALDEREN_CHG05.PFM"
        PrintLine(fp, w_s)

        ' Twelve lines: the heading, cover, four crack-width coefficient lines, a blank, three
        ' limit lines, the wrapped continuation line and a final blank.
        w_s = "12"
        PrintLine(fp, w_s)

        If sw = 2 Then
            w_s = "  ◎ 使用性"
            PrintLine(fp, w_s)
        Else
            w_s = "  ◎ 使用限界"
            PrintLine(fp, w_s)
        End If

        w_s = "   ◇ かぶり                                        $00^^^^^^^^^^^^^^^"
        PrintLine(fp, w_s)

        ' Tag numbers jump from $11 to $15 here, and $12 to $14 come further down, so the numbers
        ' do not follow line order. Keep each number with its label when moving lines.
        w_s = "   ◇ 許容ひび割れ幅の係数                  海側    $10^^^^^^^^"
        PrintLine(fp, w_s)

        w_s = "                                            陸側    $11^^^^^^^^"
        PrintLine(fp, w_s)

        w_s = "                                            上側    $15^^^^^^^^"
        PrintLine(fp, w_s)

        w_s = "                                            下側    $16^^^^^^^^"
        PrintLine(fp, w_s)

        w_s = ""
        PrintLine(fp, w_s)

        ' This unit writes mm2 as plain text, unlike the $U2$Z form used in the table and material
        ' layouts.
        w_s = "   ◇ 鉄筋応力度増加量の制限値 (N/mm2)              $12^^^"
        PrintLine(fp, w_s)

        w_s = "   ◇ 変動係数の頻度の影響を考慮する係数k2          $13^^^"
        PrintLine(fp, w_s)

        w_s = "   ◇ コンクリートの乾燥収縮及びクリープによる      $14^^^^^^^^^^"
        PrintLine(fp, w_s)

        ' Continues the label above and has no tag of its own, but it still counts toward the 12.
        w_s = "      ひび割れを考慮するための数値                               "
        PrintLine(fp, w_s)

        w_s = ""
        PrintLine(fp, w_s)

        w_s = "$E"
        PrintLine(fp, w_s)


        w_s = "GALDEREN_CHG06.PFM"
        PrintLine(fp, w_s)

        w_s = "2"
        PrintLine(fp, w_s)


        w_s = "   ◇ 設計波高(m)                $00^^^^"
        PrintLine(fp, w_s)

        w_s = "   ◇ 発生回数(回)               $01^^^^^^^^^"
        PrintLine(fp, w_s)

        ' GALDEREN_CHG06 has no blank line before $E, so its count is exactly its two tag lines.
        w_s = "$E"
        PrintLine(fp, w_s)


        w_s = "GALDEREN_CHG07.PFM"
        PrintLine(fp, w_s)

        ' Table layouts start with four numbers instead of a line count. Here the first is 3, the
        ' number of header groups that follow, each a type line, a text line and a four-digit flag
        ' line. The second is 5, the number of columns.
        w_s = "3,5,4,0"
        PrintLine(fp, w_s)

        ' Column widths total 4 + 4 × 10 = 44. GALDEREN_CHG08 repeats them, so change both together.
        w_s = "4,10,10,10,10"
        PrintLine(fp, w_s)

        ' Each width, type, text and flag line carries one entry per column, so adding a column
        ' means adding an entry to every line of both this layout and GALDEREN_CHG08.
        w_s = "3,3,3,3,3"
        PrintLine(fp, w_s)

        ' The leading comma leaves the first, 4-wide column without a heading.
        w_s = ",左側作用,左側作用,右側作用,右側作用"
        PrintLine(fp, w_s)

        w_s = "1011,1011,1011,1011,1011"
        PrintLine(fp, w_s)

        w_s = "3,3,3,3,3"
        PrintLine(fp, w_s)

        w_s = ",位置,荷重,位置,荷重"
        PrintLine(fp, w_s)

        w_s = "1010,1010,1010,1010,1010"
        PrintLine(fp, w_s)

        w_s = "3,3,3,3,3"
        PrintLine(fp, w_s)

        ' $U2$Z wraps the exponent of the squared unit kN/m2.
        w_s = ",(m),(kN/m$U2$Z),(m),(kN/m$U2$Z)"
        PrintLine(fp, w_s)

        w_s = "1110,1110,1110,1110,1110"
        PrintLine(fp, w_s)

        w_s = "$E"
        PrintLine(fp, w_s)


        w_s = "GALDEREN_CHG08.PFM"
        PrintLine(fp, w_s)

        ' One group holding the data line, with tags $00 to $04 in the same five columns as the
        ' header in GALDEREN_CHG07.
        w_s = "1,5,4,0"
        PrintLine(fp, w_s)

        ' These widths must stay the same as in GALDEREN_CHG07.
        w_s = "4,10,10,10,10"
        PrintLine(fp, w_s)

        w_s = "1,1,1,1,1"
        PrintLine(fp, w_s)

        ' Body rows use type 1 where the header rows use type 3.
        w_s = "$00 ,$01 ,$02 ,$03 ,$04 "
        PrintLine(fp, w_s)

        w_s = "1111,1111,1111,1111,1111"
        PrintLine(fp, w_s)

        w_s = "$E"
        PrintLine(fp, w_s)


        w_s = "GALDEREN_CHG09.PFM"
        PrintLine(fp, w_s)

        w_s = "2"
        PrintLine(fp, w_s)

        ' Two lines: the tag line and a blank.
        w_s = "  ◎ 検討潮位                   $00^^^^ (m)"
        PrintLine(fp, w_s)

        w_s = ""
        PrintLine(fp, w_s)

        w_s = "$E"
        PrintLine(fp, w_s)

        w_s = "GALDEREN_CHG10.PFM"
        PrintLine(fp, w_s)

        w_s = "2"
        PrintLine(fp, w_s)

        ' Same tag line as in GALDEREN_CHG06, but followed by a blank line, so the count is 2 with
        ' only one tag.
        w_s = "   ◇ 設計波高(m)                $00^^^^"
        PrintLine(fp, w_s)

        w_s = ""
        PrintLine(fp, w_s)

        w_s = "$E"
        PrintLine(fp, w_s)

    End Sub

    '-----------------------------------------------------------------------
    '	ﾁｪｯｸﾘｽﾄ PFM ﾘｽﾄの作成
    '		ＳＫＪ系
    '-----------------------------------------------------------------------
    Public Sub make_SKJ_pfm(fp As Integer)
        ' Writes the material templates GALDEREN_SKJ01 to GALDEREN_SKJ04 to file number fp.
        Dim w_s As String

        w_s = "GALDEREN_SKJ01.PFM"
        PrintLine(fp, w_s)

        ' Seven lines: a leading blank, five tag lines and a trailing blank. SKJ02 to SKJ04 use
        ' the same blank framing, so each count is its tag lines plus two.
        w_s = "7"
        PrintLine(fp, w_s)

        w_s = ""
        PrintLine(fp, w_s)

        ' Full-width spaces pad the labels, and the tags line up only while each padded label
        ' keeps the same width in full-width characters.
        w_s = "　　構造形式　　　　　　　　　　$00^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^"
        PrintLine(fp, w_s)

        w_s = "　　上部工天端高　前面　　　　　$01^^^^ (m)"
        PrintLine(fp, w_s)

        w_s = "　　上部工天端高　背面　　　　　$02^^^^ (m)"
        PrintLine(fp, w_s)

        w_s = "　　上部工下端高　　　　　　　　$03^^^^ (m)"
        PrintLine(fp, w_s)

        w_s = "　　鋼材天端高　　　　　　　　　$04^^^^ (m)"
        PrintLine(fp, w_s)

        w_s = ""
        PrintLine(fp, w_s)

        w_s = "$E"
        PrintLine(fp, w_s)

        w_s = "GALDEREN_SKJ02.PFM"
        PrintLine(fp, w_s)

        w_s = "4"
        PrintLine(fp, w_s)

        w_s = ""
        PrintLine(fp, w_s)

        ' $U2$Z surrounds the 2 of the squared unit, as in the table headers.
        w_s = "　　設計基準強度　　　　　　　　$00^^^^ (N/mm$U2$Z)"
        PrintLine(fp, w_s)

        w_s = "　　ヤング係数　　　　　　　　　$01^^^^ (kN/mm$U2$Z)"
        PrintLine(fp, w_s)

        w_s = ""
        PrintLine(fp, w_s)

        w_s = "$E"
        PrintLine(fp, w_s)

        w_s = "GALDEREN_SKJ03.PFM"
        PrintLine(fp, w_s)

        w_s = "5"
        PrintLine(fp, w_s)

        w_s = ""
        PrintLine(fp, w_s)

        w_s = "　　ヤング係数　　　　　　　　　$00^^^^ (kN/mm$U2$Z)"
        PrintLine(fp, w_s)

        w_s = "　　引張降伏強度　　　　　　　　$01^^^^ (N/mm$U2$Z)"
        PrintLine(fp, w_s)

        w_s = "　　引張強度　　　　　　　　　　$02^^^^ (N/mm$U2$Z)"
        PrintLine(fp, w_s)

        w_s = ""
        PrintLine(fp, w_s)

        w_s = "$E"
        PrintLine(fp, w_s)

        w_s = "GALDEREN_SKJ04.PFM"
        PrintLine(fp, w_s)

        w_s = "4"
        PrintLine(fp, w_s)

        w_s = ""
        PrintLine(fp, w_s)

        w_s = "　　ヤング係数　　　　　　　　　$00^^^^ (kN/mm$U2$Z)"
        PrintLine(fp, w_s)

        w_s = "　　許容応力度　　　　　　　　　$01^^^^ (N/mm$U2$Z)"
        PrintLine(fp, w_s)

        w_s = ""
        PrintLine(fp, w_s)

        w_s = "$E"
        PrintLine(fp, w_s)

    End Sub

    '-----------------------------------------------------------------------
    '	ﾁｪｯｸﾘｽﾄ PFM ﾘｽﾄの作成
    '-----------------------------------------------------------------------
    Public Sub make_Hr_DmnSgn_pfm(fp As Integer)
        ' Writes the node, member and cross-section table templates GALDEREN_SGN01 to GALDEREN_SGN08 and
        ' GALDEREN_DMN01 to GALDEREN_DMN02 to file number fp.
        Dim w_s As String


        w_s = "GALDEREN_SGN01.PFM"
        PrintLine(fp, w_s)

        ' Two header groups and six columns: a node number with x and y, then the same three
        ' again, so each printed line holds two nodes.
        w_s = "2,6,6,0"
        PrintLine(fp, w_s)

        ' GALDEREN_SGN02 repeats these six widths. Change both together.
        w_s = "6,10,10,6,10,10"
        PrintLine(fp, w_s)

        ' @ fills the third and sixth column slots of every line in this group, keeping six
        ' entries per line while 節点座標 appears once per pair.
        w_s = "3,3,@,3,3,@"
        PrintLine(fp, w_s)

        w_s = "番号,節点座標,@,番号,節点座標,@"
        PrintLine(fp, w_s)

        w_s = "1011,1111,@,1011,1111,@"
        PrintLine(fp, w_s)

        w_s = "3,3,3,3,3,3"
        PrintLine(fp, w_s)

        ' The second row names the columns under 節点座標 and leaves the number columns blank.
        w_s = ",x 座標,y 座標,,x 座標,y 座標"
        PrintLine(fp, w_s)

        w_s = "1110,1111,1111,1110,1111,1111"
        PrintLine(fp, w_s)

        w_s = "$E"
        PrintLine(fp, w_s)


        w_s = "GALDEREN_SGN02.PFM"
        PrintLine(fp, w_s)

        ' Body for GALDEREN_SGN01: tags $00 to $05 fill the six columns, two nodes per line.
        w_s = "1,6,6,0"
        PrintLine(fp, w_s)

        w_s = "6,10,10,6,10,10"
        PrintLine(fp, w_s)

        w_s = "1,1,1,1,1,1"
        PrintLine(fp, w_s)

        w_s = "$00 ,$01 ,$02 ,$03 ,$04 ,$05 "
        PrintLine(fp, w_s)

        w_s = "1111,1111,1111,1111,1111,1111"
        PrintLine(fp, w_s)

        w_s = "$E"
        PrintLine(fp, w_s)


        w_s = "GALDEREN_SGN03.PFM"
        PrintLine(fp, w_s)

        ' One header group of two columns: a 6-wide number and a 30-wide condition text.
        w_s = "1,2,6,0"
        PrintLine(fp, w_s)

        w_s = "6,30"
        PrintLine(fp, w_s)

        w_s = "3,3"
        PrintLine(fp, w_s)

        w_s = "番号,結 合 条 件"
        PrintLine(fp, w_s)

        w_s = "1111,1111"
        PrintLine(fp, w_s)

        w_s = "$E"
        PrintLine(fp, w_s)


        w_s = "GALDEREN_SGN04.PFM"
        PrintLine(fp, w_s)

        w_s = "1,2,6,0"
        PrintLine(fp, w_s)

        w_s = "6,30"
        PrintLine(fp, w_s)

        ' The number column gets type 1 and the text column type 3. This body ends with two flag
        ' lines where the header has one.
        w_s = "1,3"
        PrintLine(fp, w_s)

        w_s = "$00 ,$01"
        PrintLine(fp, w_s)

        w_s = "1111,1111"
        PrintLine(fp, w_s)

        w_s = "1111,1111"
        PrintLine(fp, w_s)

        w_s = "$E"
        PrintLine(fp, w_s)


        w_s = "GALDEREN_SGN05.PFM"
        PrintLine(fp, w_s)

        ' Member table: a two-row header with 部材 over 番号 for the member number and 節  点 over the i
        ' and j node columns.
        w_s = "2,3,6,0"
        PrintLine(fp, w_s)

        w_s = "6,6,6"
        PrintLine(fp, w_s)

        w_s = "3,3,@"
        PrintLine(fp, w_s)

        w_s = "部材,節  点,@"
        PrintLine(fp, w_s)

        w_s = "1011,1111,@"
        PrintLine(fp, w_s)

        w_s = "3,3,3"
        PrintLine(fp, w_s)

        w_s = "番号,i,j"
        PrintLine(fp, w_s)

        w_s = "1110,1111,1111"
        PrintLine(fp, w_s)

        w_s = "$E"
        PrintLine(fp, w_s)


        w_s = "GALDEREN_SGN06.PFM"
        PrintLine(fp, w_s)

        w_s = "1,3,6,0"
        PrintLine(fp, w_s)

        w_s = "6,6,6"
        PrintLine(fp, w_s)

        w_s = "1,1,1"
        PrintLine(fp, w_s)

        ' Tags start at $01 here, not $00 as in the other body rows.
        w_s = "$01 ,$02 ,$03 "
        PrintLine(fp, w_s)

        w_s = "1111,1111,1111"
        PrintLine(fp, w_s)

        w_s = "1111,1111,1111"
        PrintLine(fp, w_s)

        w_s = "$E"
        PrintLine(fp, w_s)


        w_s = "GALDEREN_SGN07.PFM"
        PrintLine(fp, w_s)

        ' The headings are themselves tags, $01 to $04 in the top row and $05 to $08 in the
        ' second, so their text is filled in rather than fixed.
        w_s = "2,3,6,0"
        PrintLine(fp, w_s)

        w_s = "6,12,12,12"
        PrintLine(fp, w_s)

        w_s = "3,3,3,3"
        PrintLine(fp, w_s)

        w_s = "$01,$02,$03,$04"
        PrintLine(fp, w_s)

        w_s = "1011,1011,1011,1011"
        PrintLine(fp, w_s)

        w_s = "3,3,3,3"
        PrintLine(fp, w_s)

        w_s = "$05,$06,$07,$08"
        PrintLine(fp, w_s)

        w_s = "1110,1110,1110,1110"
        PrintLine(fp, w_s)

        w_s = "$E"
        PrintLine(fp, w_s)


        w_s = "GALDEREN_SGN08.PFM"
        PrintLine(fp, w_s)

        w_s = "1,3,6,0"
        PrintLine(fp, w_s)

        w_s = "6,12,12,12"
        PrintLine(fp, w_s)

        w_s = "1,1,1,1"
        PrintLine(fp, w_s)

        w_s = "$00 ,$01 ,$02 ,$03 "
        PrintLine(fp, w_s)

        w_s = "1111,1111,1111,1111"
        PrintLine(fp, w_s)

        w_s = "1111,1111,1111,1111"
        PrintLine(fp, w_s)

        w_s = "$E"
        PrintLine(fp, w_s)


        w_s = "GALDEREN_DMN01.PFM"
        PrintLine(fp, w_s)

        ' Three header groups over six columns, all heading text given as tags: $01 to $03 with
        ' $10, then $04 to $06 with $11, then $07 to $09 with $12 and $13.
        w_s = "3,6,6,0"
        PrintLine(fp, w_s)

        ' Widths total 8 + 5 × 12 = 68. GALDEREN_DMN02 repeats them.
        w_s = "8,12,12,12,12,12"
        PrintLine(fp, w_s)

        ' The fifth slot is @ in the first two groups, and only the third group puts a tag ($13)
        ' there. The sixth column has empty text and 0000 flags in every header line.
        w_s = "3,3,3,3,@,3"
        PrintLine(fp, w_s)

        w_s = "$01,$02,$03,$10,@,"
        PrintLine(fp, w_s)

        w_s = "1011,1011,1011,1011,@,0000"
        PrintLine(fp, w_s)

        w_s = "3,3,3,3,@,3"
        PrintLine(fp, w_s)

        w_s = "$04,$05,$06,$11,@,"
        PrintLine(fp, w_s)

        w_s = "1010,1010,1010,1110,@,0000"
        PrintLine(fp, w_s)

        w_s = "3,3,3,3,3,3"
        PrintLine(fp, w_s)

        w_s = "$07,$08,$09,$12,$13,"
        PrintLine(fp, w_s)

        w_s = "1110,1110,1110,1111,1111,0000"
        PrintLine(fp, w_s)

        w_s = "$E"
        PrintLine(fp, w_s)


        w_s = "GALDEREN_DMN02.PFM"
        PrintLine(fp, w_s)

        w_s = "1,6,6,0"
        PrintLine(fp, w_s)

        w_s = "8,12,12,12,12,12"
        PrintLine(fp, w_s)

        ' The sixth column switches to type 2, and its tag has a leading space, unlike the other
        ' five. Its 0000 flags match the header.
        w_s = "1,1,1,1,1,2"
        PrintLine(fp, w_s)

        w_s = "$00 ,$01 ,$02 ,$03 ,$04 , $05"
        PrintLine(fp, w_s)

        ' Two flag lines follow the single text line, as in the SGN bodies after GALDEREN_SGN02.
        w_s = "1010,1010,1010,1010,1010,0000"
        PrintLine(fp, w_s)

        w_s = "1110,1110,1110,1110,1110,0000"
        PrintLine(fp, w_s)

        w_s = "$E"
        PrintLine(fp, w_s)

    End Sub

End Module
End Namespace
