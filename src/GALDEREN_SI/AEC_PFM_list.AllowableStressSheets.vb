' Writes a fixed set of formula pages and table layouts as plain text lines to an already opened
' file number, one block after another. Each block starts with a name line ending in ".PFM" and
' ends with a "$E" line. Formula blocks (RCF_HKY*) hold a line count and then exactly that many
' lines of text for the bending and shear checks of a reinforced concrete member, plus a page that
' explains the symbols. Table blocks (GALDEREN_KYK*) hold a header and then rows of three lines
' each, where `$nn` placeholders stand in the value cells. Nothing is read or computed; all output
' comes from string literals, in source order.
Namespace GALDEREN_SI
Partial Module AEC_PFM_list

    '------------------------------------------------------------------------------------------------------
    Public Sub make_Kyok_pfm(fp As Integer)
        ' The caller must open file number fp for output before calling this and must close it
        ' afterwards, because the method only calls PrintLine. Each PrintLine writes Str and then
        ' a line break. Str is reused for every line, so the text that goes out is always the
        ' value of the most recent assignment. The order of the assignments is the order of the
        ' file.
        Dim Str As String

        ' The block name comes first, and the next line gives how many body lines follow before
        ' the "$E" terminator. If you add or remove a text line in a block, update that count as
        ' well.
        Str = "RCF_HKY90.PFM"
        PrintLine(fp, Str)
        ' Empty lines count too. In this block the body runs from the blank line below to the last
        ' blank line before "$E": 24 lines, each one an assignment followed by PrintLine, which
        ' matches "24".
        Str = "24"
        PrintLine(fp, Str)
        Str = ""
        PrintLine(fp, Str)
        ' The first section covers bending: the required rebar area formula, then the stress
        ' inequalities for steel and for concrete.
        Str = " 1) 曲げに対する検討"
        PrintLine(fp, Str)
        Str = ""
        PrintLine(fp, Str)
        Str = "    必要鉄筋量"
        PrintLine(fp, Str)
        ' Each fraction spans three output lines: numerator, a bar drawn with ─, and denominator.
        ' Full-width and ASCII spaces position the numerator and denominator over the bar, so if
        ' you change the spacing on one line you must change the other two to keep them aligned.
        Str = "　　　　　　　 8M   "
        PrintLine(fp, Str)
        ' Sequences such as $Ssn$Z and $U2$Z are embedded markup. This method writes them verbatim
        ' and does not interpret them.
        Str = "      A$Ssn$Z = ────"
        PrintLine(fp, Str)
        Str = "             7σ$Ssa$Zd "
        PrintLine(fp, Str)
        Str = ""
        PrintLine(fp, Str)
        Str = "　　鉄筋　　　　　　　　　　    コンクリート"
        PrintLine(fp, Str)
        Str = "                M                          2M          "
        PrintLine(fp, Str)
        ' This single line holds two inequalities side by side, steel on the left and concrete on
        ' the right. The lines above and below it supply both numerators and both denominators, so
        ' the column positions of all three lines depend on each other.
        Str = "　　　σ$Ss$Z = ──── ≦σ$Ssa$Z　　　 σ$Sc$Z = ──── ≦σ$Sca$Z"
        PrintLine(fp, Str)
        Str = "              pjbd$U2$Z           ,           kjbd$U2$Z        "
        PrintLine(fp, Str)
        Str = ""
        PrintLine(fp, Str)
        ' The second section covers shear. The first inequality is tagged ①, and later lines in
        ' this block and in RCF_HKY93/94 refer to it by that mark.
        Str = " 2) せん断に対する検討"
        PrintLine(fp, Str)
        Str = ""
        PrintLine(fp, Str)
        Str = "                V         "
        PrintLine(fp, Str)
        Str = "　　　τ  = ──── ≦τ$Sa1$Z  ── ①"
        PrintLine(fp, Str)
        Str = "               bjd        "
        PrintLine(fp, Str)
        Str = ""
        PrintLine(fp, Str)
        ' This condition line introduces the second shear inequality, against τa2. It applies when
        ' shear reinforcement is present and ① fails.
        Str = "    せん断補強筋があり、かつ照査式①を満たさない場合"
        PrintLine(fp, Str)
        Str = "                V         "
        PrintLine(fp, Str)
        Str = "　　　τ  = ──── ≦τ$Sa2$Z "
        PrintLine(fp, Str)
        Str = "               bjd        "
        PrintLine(fp, Str)
        Str = ""
        PrintLine(fp, Str)
        ' "$E" closes the block. The next line starts a new block with its own name and count.
        Str = "$E"
        PrintLine(fp, Str)
        ' RCF_HKY91 and RCF_HKY92 each have 4 body lines and differ only in the provided-area
        ' expression. This one ends at 2・atk・nt.
        Str = "RCF_HKY91.PFM"
        PrintLine(fp, Str)
        Str = "4"
        PrintLine(fp, Str)
        Str = "　　せん断補強筋がある場合"
        PrintLine(fp, Str)
        Str = "                V         "
        PrintLine(fp, Str)
        ' The required area of shear reinforcement is compared against the provided area. The
        ' provided area is written as 2 times the bar area times the number of sets.
        Str = "　　　A$Swn$Z = ──── ≦A$Sw$Z = 2・a$Stk$Z・n$St$Z"
        PrintLine(fp, Str)
        Str = "             σ$Ssa$Zjd       "
        PrintLine(fp, Str)
        Str = "$E"
        PrintLine(fp, Str)
        Str = "RCF_HKY92.PFM"
        PrintLine(fp, Str)
        Str = "4"
        PrintLine(fp, Str)
        Str = "　　せん断補強筋がある場合"
        PrintLine(fp, Str)
        Str = "                V         "
        PrintLine(fp, Str)
        ' Same as RCF_HKY91 except for the trailing ・1000/s factor in the provided area.
        Str = "　　　A$Swn$Z = ──── ≦A$Sw$Z = 2・a$Stk$Z・n$St$Z・1000/s"
        PrintLine(fp, Str)
        Str = "             σ$Ssa$Zjd       "
        PrintLine(fp, Str)
        Str = "$E"
        PrintLine(fp, Str)
        ' Nine body lines: the minimum-area case when ① holds, a blank line, the case when ①
        ' fails, a blank line, and the shear split line.
        Str = "RCF_HKY93.PFM"
        PrintLine(fp, Str)
        Str = "9"
        PrintLine(fp, Str)
        Str = "　　せん断補強筋があり、照査式①を満たす場合"
        PrintLine(fp, Str)
        ' When ① is satisfied, the required area is written as the fixed ratio 0.0015 times b
        ' times s, not as a fraction of V.
        Str = "　　　A$Swn$Z = 0.0015bs"
        PrintLine(fp, Str)
        Str = ""
        PrintLine(fp, Str)
        Str = "　　せん断補強筋があり、照査式①を満たさない場合"
        PrintLine(fp, Str)
        Str = "             V$Ss$Z・s      "
        PrintLine(fp, Str)
        Str = "　　　A$Swn$Z = ──── ≦A$Sw$Z = 2・a$Stk$Z・n$St$Z"
        PrintLine(fp, Str)
        Str = "             σ$Ssa$Zjd       "
        PrintLine(fp, Str)
        Str = ""
        PrintLine(fp, Str)
        ' The shear force is split into a stirrup part and a non-stirrup part. The non-stirrup
        ' part Vc is half of τa1・b・j・d.
        Str = "      V   = V$Ss$Z + V$Sc$Z , V$Sc$Z = 0.5τ$Sa1$Zbjd"
        PrintLine(fp, Str)
        Str = "$E"
        PrintLine(fp, Str)
        ' Identical to RCF_HKY93 in line count and layout. Only the provided-area expression on
        ' the fraction line carries the extra ・1000/s factor.
        Str = "RCF_HKY94.PFM"
        PrintLine(fp, Str)
        Str = "9"
        PrintLine(fp, Str)
        Str = "　　せん断補強筋があり、照査式①を満たす場合"
        PrintLine(fp, Str)
        Str = "　　　A$Swn$Z = 0.0015bs"
        PrintLine(fp, Str)
        Str = ""
        PrintLine(fp, Str)
        Str = "　　せん断補強筋があり、照査式①を満たさない場合"
        PrintLine(fp, Str)
        Str = "             V$Ss$Z・s      "
        PrintLine(fp, Str)
        Str = "　　　A$Swn$Z = ──── ≦A$Sw$Z = 2・a$Stk$Z・n$St$Z・1000/s"
        PrintLine(fp, Str)
        Str = "             σ$Ssa$Zjd       "
        PrintLine(fp, Str)
        Str = ""
        PrintLine(fp, Str)
        Str = "      V   = V$Ss$Z + V$Sc$Z , V$Sc$Z = 0.5τ$Sa1$Zbjd"
        PrintLine(fp, Str)
        Str = "$E"
        PrintLine(fp, Str)
        ' This legend block also has 24 body lines: one leading blank line plus 23 symbol
        ' definitions. Each definition pads its description with spaces so that the unit in
        ' parentheses lines up in a column.
        Str = "RCF_HKY99.PFM"
        PrintLine(fp, Str)
        Str = "24"
        PrintLine(fp, Str)
        Str = ""
        PrintLine(fp, Str)
        Str = "　 σ$Ss$Z : 鉄筋の曲げ応力度                            (N/mm$U2$Z)"
        PrintLine(fp, Str)
        Str = "   σ$Sc$Z : コンクリートの曲げ応力度                    (N/mm$U2$Z)"
        PrintLine(fp, Str)
        Str = "  σ$Ssa$Z : 鉄筋の許容曲げ応力度                        (N/mm$U2$Z)"
        PrintLine(fp, Str)
        Str = "  σ$Sca$Z : コンクリートの許容曲げ応力度                (N/mm$U2$Z)"
        PrintLine(fp, Str)
        Str = "     M : 部材に作用する曲げモーメント                (N・mm)"
        PrintLine(fp, Str)
        Str = "     j : 1-k/3                                       "
        PrintLine(fp, Str)
        ' This is printed text only. Neither k nor j is evaluated anywhere in this method.
        Str = "     k : 中立軸比　　k = 2np + (np)$U2$Z - np             "
        PrintLine(fp, Str)
        Str = "     n : 鉄筋とコンクリートのヤング係数比            "
        PrintLine(fp, Str)
        Str = "     p : 鉄筋比　　　p = A$Ss$Z/bd                       "
        PrintLine(fp, Str)
        Str = "     b : 部材幅                                      (mm)"
        PrintLine(fp, Str)
        Str = "     d : 部材の有効高さ                              (mm)"
        PrintLine(fp, Str)
        Str = "     s : スターラップの配置間隔                      (mm)"
        PrintLine(fp, Str)
        Str = "    A$Ss$Z : 部材の使用鉄筋量                            (mm$U2$Z)"
        PrintLine(fp, Str)
        Str = "    τ : せん断応力度                                (N/mm$U2$Z)"
        PrintLine(fp, Str)
        Str = "  τ$Sa1$Z : スターラップをしない許容せん断応力度        (N/mm$U2$Z)"
        PrintLine(fp, Str)
        Str = "  τ$Sa2$Z : スターラップを行った許容せん断応力度        (N/mm$U2$Z)"
        PrintLine(fp, Str)
        Str = "     V : 部材に作用するせん断力                      (N)"
        PrintLine(fp, Str)
        Str = "    V$Ss$Z : スターラップに作用するせん断力              (N) "
        PrintLine(fp, Str)
        Str = "    V$Sc$Z : スターラップ以外に作用するせん断力          (N) "
        PrintLine(fp, Str)
        Str = "    A$Sw$Z : せん断補強筋の使用鉄筋量                    (mm$U2$Z)"
        PrintLine(fp, Str)
        Str = "   A$Swn$Z : せん断補強筋の必要鉄筋量                    (mm$U2$Z)"
        PrintLine(fp, Str)
        Str = "   a$Stk$Z : スターラップに作用する鉄筋１本での断面積    (mm$U2$Z)"
        PrintLine(fp, Str)
        Str = "    n$St$Z : スターラップの組数"
        PrintLine(fp, Str)
        Str = "$E"
        PrintLine(fp, Str)

        '-----------------------------------------------------------------------------
        Str = "GALDEREN_KYK01.PFM"
        PrintLine(fp, Str)
        Str = "6,3,1,0"
        PrintLine(fp, Str)
        Str = "36,22,22"
        PrintLine(fp, Str)
        ' A row group has three lines: a per-column line ("2,@,@" or "3,3,3"), a content line, and
        ' a line with one four-digit code per column. "@" fills the columns of a row whose content
        ' exists only in the first column, as in "$00,@,@".
        Str = "2,@,@"
        PrintLine(fp, Str)
        Str = "$00,@,@"
        PrintLine(fp, Str)
        Str = "0300,@,@"
        PrintLine(fp, Str)
        Str = "3,3,3"
        PrintLine(fp, Str)
        ' Heading row. The first column holds literal text and the other two columns hold the
        ' placeholders $01 and $02. Its code line, 0313/1313/1303, differs from that of the data
        ' rows.
        Str = "曲げに対する検討,$01,$02"
        PrintLine(fp, Str)
        Str = "0313,1313,1303"
        PrintLine(fp, Str)
        Str = "3,3,3"
        PrintLine(fp, Str)
        ' In every data row of these tables, the third-column placeholder is the second-column
        ' placeholder plus 20: $10/$30 here, and later up to $26/$46. Follow the same pairing if
        ' you add a row.
        Str = "部 材 幅　          b    (mm),$10,$30"
        PrintLine(fp, Str)
        Str = "0111,1111,1101"
        PrintLine(fp, Str)
        Str = "3,3,3"
        PrintLine(fp, Str)
        Str = "有効高さ　          d    (mm),$11,$31"
        PrintLine(fp, Str)
        Str = "0111,1111,1101"
        PrintLine(fp, Str)
        Str = "3,3,3"
        PrintLine(fp, Str)
        Str = "モーメント          M (kN・m),$12,$32"
        PrintLine(fp, Str)
        Str = "0111,1111,1101"
        PrintLine(fp, Str)
        Str = "3,3,3"
        PrintLine(fp, Str)
        ' This is the sixth and last counted row of GALDEREN_KYK01. Its code line is followed
        ' directly by "$E".
        Str = "必要鉄筋量          A$Ssn$Z (mm$U2$Z),$13,$33"

        PrintLine(fp, Str)
        Str = "0111,1111,1101"
        PrintLine(fp, Str)
        Str = "$E"
        PrintLine(fp, Str)
        ' The header "1,3,1,0" declares a single row group. In that row all three columns are
        ' placeholders ($00, $10, $30), so no literal label text is written.
        Str = "GALDEREN_KYK02.PFM"
        PrintLine(fp, Str)
        Str = "1,3,1,0"
        PrintLine(fp, Str)
        Str = "36,22,22"
        PrintLine(fp, Str)
        Str = "3,3,3"
        PrintLine(fp, Str)
        Str = "$00,$10,$30"
        PrintLine(fp, Str)
        Str = "0111,1111,1101"
        PrintLine(fp, Str)
        Str = "$E"
        PrintLine(fp, Str)
        '-----------------------------------------------------------------------------
        Str = "GALDEREN_KYK03.PFM"
        PrintLine(fp, Str)
        ' Nine row groups follow: provided area, ratio and neutral-axis values, then a stress,
        ' allowable stress and result triple for concrete, and the same triple for steel.
        Str = "9,3,1,0"
        PrintLine(fp, Str)
        Str = "36,22,22"
        PrintLine(fp, Str)
        Str = "3,3,3"
        PrintLine(fp, Str)
        Str = "使用鉄筋量          A$Ss$Z  (mm$U2$Z),$10,$30"
        PrintLine(fp, Str)
        Str = "0111,1111,1101"
        PrintLine(fp, Str)
        Str = "3,3,3"
        PrintLine(fp, Str)
        Str = "鉄 筋 比　         pw        ,$11,$31"
        PrintLine(fp, Str)
        Str = "0111,1111,1101"
        PrintLine(fp, Str)
        Str = "3,3,3"
        PrintLine(fp, Str)
        Str = "中立軸比　         k         ,$12,$32"
        PrintLine(fp, Str)
        Str = "0111,1111,1101"
        PrintLine(fp, Str)
        Str = "3,3,3"
        PrintLine(fp, Str)
        Str = "応  力  度　      σ$Sc$Z        ,$13,$33"
        PrintLine(fp, Str)
        Str = "0111,1111,1101"
        PrintLine(fp, Str)
        Str = "3,3,3"
        PrintLine(fp, Str)
        Str = "許容応力度　      σ$Sca$Z       ,$14,$34"
        PrintLine(fp, Str)
        Str = "0111,1111,1101"
        PrintLine(fp, Str)
        Str = "3,3,3"
        PrintLine(fp, Str)
        Str = "検討結果の照査,$15,$35"
        PrintLine(fp, Str)
        Str = "0111,1111,1101"
        PrintLine(fp, Str)
        Str = "3,3,3"
        PrintLine(fp, Str)
        Str = "応  力  度　      σ$Ss$Z        ,$16,$36"
        PrintLine(fp, Str)
        Str = "0111,1111,1101"
        PrintLine(fp, Str)
        Str = "3,3,3"
        PrintLine(fp, Str)
        Str = "許容応力度　      σ$Ssa$Z       ,$17,$37"
        PrintLine(fp, Str)
        Str = "0111,1111,1101"
        PrintLine(fp, Str)
        Str = "3,3,3"
        PrintLine(fp, Str)
        Str = "検討結果の照査,$18,$38"
        PrintLine(fp, Str)
        Str = "0111,1111,1101"
        PrintLine(fp, Str)
        ' This extra code line comes after the ninth row group's own code line. It is not preceded
        ' by a per-column line or a content line, and it is not included in the "9" of the header.
        Str = "0311,1311,1301"
        PrintLine(fp, Str)
        Str = "$E"
        PrintLine(fp, Str)
        '------------------------------------------------------------------------------------------
        Str = "GALDEREN_KYK04.PFM"
        PrintLine(fp, Str)
        ' Eleven row groups: a heading row, then b, d, shear force, provided area, ratio, j, τ,
        ' allowable τ and the result, followed by an extra uncounted code line before "$E".
        Str = "11,3,1,0"
        PrintLine(fp, Str)
        Str = "36,22,22"
        PrintLine(fp, Str)
        Str = "2,@,@"
        PrintLine(fp, Str)
        Str = "$00,@,@"
        PrintLine(fp, Str)
        Str = "0300,@,@"
        PrintLine(fp, Str)
        Str = "3,3,3"
        PrintLine(fp, Str)
        Str = "せん断に対する検討,$01,$02"
        PrintLine(fp, Str)
        Str = "0313,1313,1303"
        PrintLine(fp, Str)
        Str = "3,3,3"
        PrintLine(fp, Str)
        Str = "部 材 幅　          b    (mm),$10,$30"
        PrintLine(fp, Str)
        Str = "0111,1111,1101"
        PrintLine(fp, Str)
        Str = "3,3,3"
        PrintLine(fp, Str)
        Str = "有効高さ　          d    (mm),$11,$31"
        PrintLine(fp, Str)
        Str = "0111,1111,1101"
        PrintLine(fp, Str)
        Str = "3,3,3"
        PrintLine(fp, Str)
        Str = "せん断力              S  (kN),$12,$32"
        PrintLine(fp, Str)
        Str = "0111,1111,1101"
        PrintLine(fp, Str)
        Str = "3,3,3"
        PrintLine(fp, Str)
        Str = "使用鉄筋量           A$Ss$Z  (mm$U2$Z),$13,$33"

        PrintLine(fp, Str)
        Str = "0111,1111,1101"
        PrintLine(fp, Str)
        Str = "3,3,3"
        PrintLine(fp, Str)
        Str = "鉄 筋 比　         pw        ,$14,$34"
        PrintLine(fp, Str)
        Str = "0111,1111,1101"
        PrintLine(fp, Str)
        Str = "3,3,3"
        PrintLine(fp, Str)
        Str = "中立軸比　         j         ,$15,$35"
        PrintLine(fp, Str)
        Str = "0111,1111,1101"
        PrintLine(fp, Str)
        Str = "3,3,3"
        PrintLine(fp, Str)
        Str = "応  力  度　      τ         ,$16,$36"
        PrintLine(fp, Str)
        Str = "0111,1111,1101"
        PrintLine(fp, Str)
        Str = "3,3,3"
        PrintLine(fp, Str)
        Str = "許容応力度　      τ$Sa$Z        ,$17,$37"
        PrintLine(fp, Str)
        Str = "0111,1111,1101"
        PrintLine(fp, Str)
        Str = "3,3,3"
        PrintLine(fp, Str)
        Str = "検討結果の照査,$18,$38"
        PrintLine(fp, Str)
        Str = "0111,1111,1101"
        PrintLine(fp, Str)
        Str = "0311,1311,1301"
        PrintLine(fp, Str)
        Str = "$E"
        PrintLine(fp, Str)
        '-----------------------------------------------------------------------------
        Str = "GALDEREN_KYK05.PFM"
        PrintLine(fp, Str)
        ' Three row groups, with no heading row and no "$00" title row. These rows reuse the
        ' placeholder pairs $16/$36 through $18/$38, which belong to the stress rows in the shear
        ' tables.
        Str = "3,3,1,0"
        PrintLine(fp, Str)
        Str = "36,22,22"
        PrintLine(fp, Str)
        Str = "3,3,3"
        PrintLine(fp, Str)
        Str = "補強筋の使用鉄筋量(mm$U2$Z/m),$16,$36"
        PrintLine(fp, Str)
        Str = "0111,1111,1101"
        PrintLine(fp, Str)
        Str = "3,3,3"
        PrintLine(fp, Str)
        Str = "補強筋の必要鉄筋量(mm$U2$Z/m),$17,$37"
        PrintLine(fp, Str)
        Str = "0111,1111,1101"
        PrintLine(fp, Str)
        Str = "3,3,3"
        PrintLine(fp, Str)
        Str = "検討結果の照査,$18,$38"
        PrintLine(fp, Str)
        Str = "0111,1111,1101"
        PrintLine(fp, Str)
        Str = "0311,1311,1301"
        PrintLine(fp, Str)
        Str = "$E"
        PrintLine(fp, Str)
        '---------------------------------------------------------------------------
        Str = "GALDEREN_KYK06.PFM"
        PrintLine(fp, Str)
        ' Five row groups: the title row, the heading row, and b, d and M. Unlike GALDEREN_KYK01,
        ' there is no required-area row and no trailing extra code line.
        Str = "5,3,1,0"
        PrintLine(fp, Str)
        Str = "36,22,22"
        PrintLine(fp, Str)
        Str = "2,@,@"
        PrintLine(fp, Str)
        Str = "$00,@,@"
        PrintLine(fp, Str)
        Str = "0300,@,@"
        PrintLine(fp, Str)
        Str = "3,3,3"
        PrintLine(fp, Str)
        Str = "曲げに対する検討,$01,$02"
        PrintLine(fp, Str)
        Str = "0313,1313,1303"
        PrintLine(fp, Str)
        Str = "3,3,3"
        PrintLine(fp, Str)
        Str = "部 材 幅　          b    (mm),$10,$30"
        PrintLine(fp, Str)
        Str = "0111,1111,1101"
        PrintLine(fp, Str)
        Str = "3,3,3"
        PrintLine(fp, Str)
        Str = "有効高さ　          d    (mm),$11,$31"
        PrintLine(fp, Str)
        Str = "0111,1111,1101"
        PrintLine(fp, Str)
        Str = "3,3,3"
        PrintLine(fp, Str)
        Str = "モーメント          M (kN・m),$12,$32"
        PrintLine(fp, Str)
        Str = "0111,1111,1101"
        PrintLine(fp, Str)
        Str = "$E"
        PrintLine(fp, Str)
        '---------------------------------------------------------------------------
        Str = "GALDEREN_KYK07.PFM"
        PrintLine(fp, Str)
        ' Twelve row groups: the eleven of GALDEREN_KYK04 plus one more row, whose first column is
        ' also a placeholder ($50).
        Str = "12,3,1,0"
        PrintLine(fp, Str)
        Str = "36,22,22"
        PrintLine(fp, Str)
        Str = "2,@,@"
        PrintLine(fp, Str)
        Str = "$00,@,@"
        PrintLine(fp, Str)
        Str = "0300,@,@"
        PrintLine(fp, Str)
        Str = "3,3,3"
        PrintLine(fp, Str)
        Str = "せん断に対する検討,$01,$02"
        PrintLine(fp, Str)
        Str = "0313,1313,1303"
        PrintLine(fp, Str)
        Str = "3,3,3"
        PrintLine(fp, Str)
        Str = "部 材 幅　          b    (mm),$10,$30"
        PrintLine(fp, Str)
        Str = "0111,1111,1101"
        PrintLine(fp, Str)
        Str = "3,3,3"
        PrintLine(fp, Str)
        Str = "有効高さ　          d    (mm),$11,$31"
        PrintLine(fp, Str)
        Str = "0111,1111,1101"
        PrintLine(fp, Str)
        Str = "3,3,3"
        PrintLine(fp, Str)
        Str = "せん断力              S  (kN),$12,$32"
        PrintLine(fp, Str)
        Str = "0111,1111,1101"
        PrintLine(fp, Str)
        Str = "3,3,3"
        PrintLine(fp, Str)
        Str = "使用鉄筋量           A$Ss$Z  (mm$U2$Z),$13,$33"

        PrintLine(fp, Str)
        Str = "0111,1111,1101"
        PrintLine(fp, Str)
        Str = "3,3,3"
        PrintLine(fp, Str)
        Str = "鉄 筋 比　         pw        ,$14,$34"
        PrintLine(fp, Str)
        Str = "0111,1111,1101"
        PrintLine(fp, Str)
        Str = "3,3,3"
        PrintLine(fp, Str)
        Str = "中立軸比　         j         ,$15,$35"
        PrintLine(fp, Str)
        Str = "0111,1111,1101"
        PrintLine(fp, Str)
        Str = "3,3,3"
        PrintLine(fp, Str)
        Str = "応  力  度　      τ         ,$16,$36"
        PrintLine(fp, Str)
        Str = "0111,1111,1101"
        PrintLine(fp, Str)
        Str = "3,3,3"
        PrintLine(fp, Str)
        Str = "許容応力度　      τ$Sa$Z        ,$17,$37"
        PrintLine(fp, Str)
        Str = "0111,1111,1101"
        PrintLine(fp, Str)
        Str = "3,3,3"
        PrintLine(fp, Str)
        Str = "検討結果の照査,$18,$38"
        PrintLine(fp, Str)
        Str = "0111,1111,1101"
        PrintLine(fp, Str)
        Str = "3,3,3"
        PrintLine(fp, Str)
        ' All three cells of this row are placeholders. The pair $25/$45 follows the plus-20
        ' pairing, and $50 takes the label column.
        Str = "$50,$25,$45"
        PrintLine(fp, Str)
        Str = "0111,1111,1101"
        PrintLine(fp, Str)
        Str = "0311,1311,1301"
        PrintLine(fp, Str)
        Str = "$E"
        PrintLine(fp, Str)
        '------------------------------------------------------------------------------------------
        Str = "GALDEREN_KYK08.PFM"
        PrintLine(fp, Str)
        ' Nineteen row groups in total: eleven before the uncounted code line further down, and
        ' eight after it (11 + 8 = 19).
        Str = "19,3,1,0"
        PrintLine(fp, Str)
        Str = "36,22,22"
        PrintLine(fp, Str)
        Str = "2,@,@"
        PrintLine(fp, Str)
        Str = "$00,@,@"
        PrintLine(fp, Str)
        Str = "0300,@,@"
        PrintLine(fp, Str)
        Str = "3,3,3"
        PrintLine(fp, Str)
        Str = "せん断に対する検討,$01,$02"
        PrintLine(fp, Str)
        Str = "0313,1313,1303"
        PrintLine(fp, Str)
        Str = "3,3,3"
        PrintLine(fp, Str)
        Str = "部 材 幅　          b    (mm),$10,$30"
        PrintLine(fp, Str)
        Str = "0111,1111,1101"
        PrintLine(fp, Str)
        Str = "3,3,3"
        PrintLine(fp, Str)
        Str = "有効高さ　          d    (mm),$11,$31"
        PrintLine(fp, Str)
        Str = "0111,1111,1101"
        PrintLine(fp, Str)
        Str = "3,3,3"
        PrintLine(fp, Str)
        Str = "せん断力              S  (kN),$12,$32"
        PrintLine(fp, Str)
        Str = "0111,1111,1101"
        PrintLine(fp, Str)
        Str = "3,3,3"
        PrintLine(fp, Str)
        Str = "使用鉄筋量           A$Ss$Z  (mm$U2$Z),$13,$33"

        PrintLine(fp, Str)
        Str = "0111,1111,1101"
        PrintLine(fp, Str)
        Str = "3,3,3"
        PrintLine(fp, Str)
        Str = "鉄 筋 比　         pw        ,$14,$34"
        PrintLine(fp, Str)
        Str = "0111,1111,1101"
        PrintLine(fp, Str)
        Str = "3,3,3"
        PrintLine(fp, Str)
        Str = "中立軸比　         j         ,$15,$35"
        PrintLine(fp, Str)
        Str = "0111,1111,1101"
        PrintLine(fp, Str)
        Str = "3,3,3"
        PrintLine(fp, Str)
        Str = "応  力  度　      τ         ,$16,$36"
        PrintLine(fp, Str)
        Str = "0111,1111,1101"
        PrintLine(fp, Str)
        Str = "3,3,3"
        PrintLine(fp, Str)
        Str = "許容応力度　      τ$Sa$Z        ,$17,$37"
        PrintLine(fp, Str)
        Str = "0111,1111,1101"
        PrintLine(fp, Str)
        Str = "3,3,3"
        PrintLine(fp, Str)
        Str = "検討結果の照査,$18,$38"
        PrintLine(fp, Str)
        Str = "0111,1111,1101"
        PrintLine(fp, Str)
        ' This code line sits in the middle of the table, after the result row of the shear stress
        ' check. The header count skips it, so the row group that follows is the twelfth.
        Str = "0311,1311,1301"
        PrintLine(fp, Str)
        Str = "3,3,3"
        PrintLine(fp, Str)
        Str = "せん断力(コンクリート)V$Sc$Z (kN),$19,$39"
        PrintLine(fp, Str)
        Str = "0111,1111,1101"
        PrintLine(fp, Str)
        Str = "3,3,3"
        PrintLine(fp, Str)
        Str = "せん断力(せん断補強筋)V$Ss$Z (kN),$20,$40"

        PrintLine(fp, Str)
        Str = "0111,1111,1101"
        PrintLine(fp, Str)
        Str = "3,3,3"
        PrintLine(fp, Str)
        Str = "$50,$25,$45"
        PrintLine(fp, Str)
        Str = "0111,1111,1101"
        PrintLine(fp, Str)
        Str = "3,3,3"
        PrintLine(fp, Str)
        ' Rows are written in source order, not placeholder order: $26/$46 comes before $21/$41.
        ' If you reorder these assignments, the rows move in the file.
        Str = "補強筋の必要鉄筋量 A$Sw$Z'  (mm$U2$Z),$26,$46"
        PrintLine(fp, Str)
        Str = "0111,1111,1101"
        PrintLine(fp, Str)
        Str = "3,3,3"
        PrintLine(fp, Str)
        Str = "補強筋の使用鉄筋量 A$Sw$Z   (mm$U2$Z),$21,$41"
        PrintLine(fp, Str)
        Str = "0111,1111,1101"
        PrintLine(fp, Str)
        Str = "3,3,3"
        PrintLine(fp, Str)
        Str = "応  力  度　      σ$Ss$Z        ,$22,$42"
        PrintLine(fp, Str)
        Str = "0111,1111,1101"
        PrintLine(fp, Str)
        Str = "3,3,3"
        PrintLine(fp, Str)
        Str = "許容応力度　      σ$Ssa$Z       ,$23,$43"
        PrintLine(fp, Str)
        Str = "0111,1111,1101"
        PrintLine(fp, Str)
        Str = "3,3,3"
        PrintLine(fp, Str)
        Str = "検討結果の照査,$24,$44"
        PrintLine(fp, Str)
        Str = "0111,1111,1101"
        PrintLine(fp, Str)
        ' The last block ends here with an extra code line and "$E". The method returns without
        ' writing anything else and leaves fp open for the caller.
        Str = "0311,1311,1301"
        PrintLine(fp, Str)
        Str = "$E"
        PrintLine(fp, Str)
        '------------------------------------------------------------------------------------------
    End Sub

End Module
End Namespace
