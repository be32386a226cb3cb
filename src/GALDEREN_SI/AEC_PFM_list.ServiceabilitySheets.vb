' Writes a fixed series of report templates for serviceability checks of concrete members to an
' already open file, one after another. The checks covered are bending compression, bending cracks
' and shear cracks. Each template is a block that starts with a name line ending in .PFM and ends
' with a "$E" line. In between, a block holds either a line count followed by that many text
' lines, or a table header followed by row definitions. Every line goes through PrintLine on file
' number fp, so that file must be open for output before the call, and the blocks appear in the
' file in the order written here.
Namespace GALDEREN_SI
Partial Module AEC_PFM_list

    ''' <summary>
    ''' Writes seventeen blocks, GALDEREN_SGK00 through GALDEREN_SGK16, in that order, and leaves fp
    ''' open, so the caller still owns the file. Every line is a literal, so the numbered $nn slots
    ''' inside the text are written unfilled. The only input that changes the output is p, and it
    ''' affects only the SGK02 block.
    ''' </summary>
    Public Sub make_Genk_sg_pfm(ByVal fp As Integer, ByVal p As Integer)
        ' buf is reused for every line, and each assignment is written at once by the PrintLine
        ' after it, so no output line depends on an earlier value of buf.
        Dim buf As String

        '0
        buf = "GALDEREN_SGK00.PFM"
        PrintLine(fp, buf)
        '1
        buf = "12"
        PrintLine(fp, buf)

        '2  12+132=144
        buf = ""
        ' An empty buf writes a blank line, and each blank line counts toward the block's line
        ' total just like a text line.
        PrintLine(fp, buf)
        buf = "　曲げ圧縮に対する検討"
        PrintLine(fp, buf)
        buf = ""
        PrintLine(fp, buf)
        buf = "　　コンクリートに生じる圧縮応力度が"
        PrintLine(fp, buf)
        buf = "　　コンクリートの圧縮強度の特性値以下であることを確かめる"
        PrintLine(fp, buf)
        buf = ""
        PrintLine(fp, buf)
        ' Sequences such as $Sc$Z and $U2$Z are written verbatim, with no conversion done in this
        ' sub.
        buf = "　　　σ$Sc$Z ≦ 0.4 f'$Sck$Z"
        PrintLine(fp, buf)
        buf = ""
        PrintLine(fp, buf)
        buf = "    σ$Sc$Z  : コンクリートに生じる圧縮応力度(N/mm$U2$Z)"
        PrintLine(fp, buf)
        buf = "    f'$Sck$Z : コンクリートの圧縮強度の特性値(N/mm$U2$Z)"
        PrintLine(fp, buf)
        buf = ""
        PrintLine(fp, buf)

        buf = ""
        PrintLine(fp, buf)
        ' Every block in this sub ends with a "$E" line like this one, seventeen in all.
        buf = "$E"
        PrintLine(fp, buf)

        '3
        buf = "GALDEREN_SGK01.PFM"
        PrintLine(fp, buf)
        ' The count 40 covers everything from the blank line below through the blank line just
        ' before the next "$E", including the three-line formula and the two lines holding slots
        ' $00 and $01.
        buf = "40"
        PrintLine(fp, buf)

        '4
        buf = ""
        PrintLine(fp, buf)
        buf = "　曲げひび割れに対する検討"
        PrintLine(fp, buf)
        buf = ""
        PrintLine(fp, buf)
        buf = "　　ひび割れ幅(w)が許容ひび割れ幅(w$Slim$Z)以下であることを確かめる"
        PrintLine(fp, buf)
        buf = ""
        PrintLine(fp, buf)
        buf = "　　　w ≦ w$Slim$Z"
        PrintLine(fp, buf)
        buf = ""
        PrintLine(fp, buf)
        buf = "　　ひび割れ幅は次式により求める"
        PrintLine(fp, buf)
        buf = ""
        PrintLine(fp, buf)
        buf = "                                                     σ$Sse$Z"
        PrintLine(fp, buf)
        ' The formula is spread over three lines, with σse above the fraction bar and Es below it,
        ' so the leading spaces of the upper and lower lines line them up with the bar. Editing
        ' this line means re-spacing the lines above and below it.
        buf = "        w = 1.1・k$S1$Z・k$S2$Z・k$S3$Z{ 4・C + 0.7(C$Sφ$Z - φ)} ( ── + ε$Sφ$Z)"
        PrintLine(fp, buf)
        buf = "                                                      E$Ss$Z"
        PrintLine(fp, buf)
        buf = ""
        PrintLine(fp, buf)
        buf = "       w : ひび割れ幅"
        PrintLine(fp, buf)
        buf = "      k$S1$Z : 鉄筋の付着性状を表す係数"
        PrintLine(fp, buf)
        buf = "      k$S2$Z : コンクリートの品質がひび割れ幅に及ぼす影響を表す係数"
        PrintLine(fp, buf)
        buf = "                      15"
        PrintLine(fp, buf)
        buf = "             k$S2$Z = ───── + 0.7"
        PrintLine(fp, buf)
        buf = "                  f'$Scd$Z + 20"
        PrintLine(fp, buf)
        buf = ""
        PrintLine(fp, buf)
        buf = "      k$S3$Z : 引張鋼材の段数を表す係数"
        PrintLine(fp, buf)
        buf = "                  5(n + 2)"
        PrintLine(fp, buf)
        buf = "             k$S3$Z = ────"
        PrintLine(fp, buf)
        buf = "                   7n + 8"
        PrintLine(fp, buf)
        buf = ""
        PrintLine(fp, buf)
        buf = "    f'$Scd$Z : 設計圧縮強度"
        PrintLine(fp, buf)
        buf = "       n : 引張鋼材の段数"
        PrintLine(fp, buf)
        buf = "       C : 鉄筋のかぶり"
        PrintLine(fp, buf)
        buf = "     C$Sφ$Z : 鉄筋の中心間隔"
        PrintLine(fp, buf)
        buf = "           ※有効幅から純かぶり(横)を差し引いて各段の鉄筋数でそれぞれ除した値の最大値"
        PrintLine(fp, buf)
        buf = ""
        PrintLine(fp, buf)
        buf = "      φ : 鉄筋径"
        PrintLine(fp, buf)
        buf = "    σ$Sse$Z : 鉄筋の増加応力度"
        PrintLine(fp, buf)
        ' The $00 slot and its trailing run of ^ are plain literal text here and count as an
        ' ordinary line in the total of 40.
        buf = "      E$Ss$Z : 鉄筋のヤング係数     E$Ss$Z = $00^^^^ (kN/mm$U2$Z)"
        PrintLine(fp, buf)
        buf = "    ε$Sφ$Z : コンクリートの乾燥吸収及びクリープによるひび割れを考慮するための数値"
        PrintLine(fp, buf)
        '5
        buf = "           ε$Sφ$Z = $01^^^^^^"
        PrintLine(fp, buf)

        buf = ""
        PrintLine(fp, buf)
        buf = ""
        PrintLine(fp, buf)
        buf = "　　許容ひび割れ幅は以下の通りとする"
        PrintLine(fp, buf)
        buf = ""
        PrintLine(fp, buf)
        buf = "$E"
        PrintLine(fp, buf)

        '6
        buf = "GALDEREN_SGK02.PFM"
        PrintLine(fp, buf)

        ' For p = 2, SGK02 becomes a text block whose header "1" is a line count, exactly as in
        ' SGK00, followed by one line. Any other p, including 0 or a negative value, writes a
        ' table whose header "4,2,5,0" starts with 4 rows: the heading row plus three environment
        ' rows.
        If p = 2 Then
            buf = "1"
            PrintLine(fp, buf)
            buf = "       許容ひび割れ幅 = 0.005C"
            PrintLine(fp, buf)
        Else
            ' Every table block in this sub follows the same layout: a four-field header whose
            ' first field is the number of rows, then a line of column widths, then three lines
            ' per row. Those three lines are per-cell numbers, the comma-separated cell text, and
            ' per-cell four-digit codes.
            buf = "4,2,5,0"
            PrintLine(fp, buf)
            buf = "22,16,12"
            PrintLine(fp, buf)
            buf = "3,3,3"
            PrintLine(fp, buf)
            buf = "環境区分,許容ひび割れ幅"
            PrintLine(fp, buf)
            buf = "2212,1212,1222"
            PrintLine(fp, buf)
            buf = "3,3,3"
            PrintLine(fp, buf)
            buf = "特に厳しい腐食性環境,0.0035C (mm)"
            PrintLine(fp, buf)    'x

            buf = "2112,1112,1122"
            PrintLine(fp, buf)
            buf = "3,3,3"
            PrintLine(fp, buf)
            buf = "腐食性環境,0.0040C (mm)"
            PrintLine(fp, buf)    'x

            buf = "2112,1112,1122"
            PrintLine(fp, buf)
            buf = "3,3,3"
            PrintLine(fp, buf)
            buf = "一般の環境,0.0050C (mm)"
            PrintLine(fp, buf)    'x

            buf = "2211,1211,1221"
            PrintLine(fp, buf)
        End If

        '7
        buf = "$E"
        PrintLine(fp, buf)

        buf = "GALDEREN_SGK03.PFM"
        PrintLine(fp, buf)
        ' The count 2 covers the note line and the blank line after it.
        buf = "2"
        PrintLine(fp, buf)
        buf = "          ※※許容ひび割れ幅の上限値は0.5mmとする"
        PrintLine(fp, buf)

        buf = ""
        PrintLine(fp, buf)
        buf = "$E"
        PrintLine(fp, buf)

        buf = "GALDEREN_SGK04.PFM"
        PrintLine(fp, buf)
        ' This is a 3-row table: a heading row plus two environment rows, two cells each, with
        ' widths 22 and 12.
        buf = "3,2,5,0"
        PrintLine(fp, buf)
        buf = "22,12"
        PrintLine(fp, buf)
        buf = "3,3"
        PrintLine(fp, buf)
        buf = "環境区分,最小かぶり"
        PrintLine(fp, buf)
        '8
        buf = "2212,1222"
        PrintLine(fp, buf)
        buf = "3,3"
        PrintLine(fp, buf)
        buf = "特に厳しい腐食性環境,70 (mm)"
        PrintLine(fp, buf)
        buf = "2112,1122"
        PrintLine(fp, buf)
        buf = "3,3"
        PrintLine(fp, buf)
        buf = "一般の環境,50 (mm)"
        PrintLine(fp, buf)

        buf = "2211,1221"
        PrintLine(fp, buf)
        '9
        buf = "$E"
        PrintLine(fp, buf)

        buf = "GALDEREN_SGK05.PFM"
        PrintLine(fp, buf)
        ' There are six rows: a heading row whose first cell is empty text before the first comma,
        ' then rows for k1, k2, k3, C and Cφ. Each row carries a label followed by slots $0n and
        ' $1n.
        buf = "6,3,5,0"
        PrintLine(fp, buf)
        buf = "14,12,12"
        PrintLine(fp, buf)
        buf = "3,3,3"
        PrintLine(fp, buf)
        buf = ",$21,$22"
        PrintLine(fp, buf)
        buf = "2212,1212,1222"
        PrintLine(fp, buf)
        buf = "3,1,1"
        PrintLine(fp, buf)
        buf = "k$S1$Z,$00 ,$10 "
        PrintLine(fp, buf)
        buf = "2112,1112,1122"
        PrintLine(fp, buf)
        buf = "3,1,1"
        PrintLine(fp, buf)
        buf = "k$S2$Z,$01 ,$11 "
        PrintLine(fp, buf)
        buf = "2112,1112,1122"
        PrintLine(fp, buf)
        buf = "3,1,1"
        PrintLine(fp, buf)
        '10
        buf = "k$S3$Z,$02 ,$12 "
        PrintLine(fp, buf)
        buf = "2112,1112,1122"
        PrintLine(fp, buf)
        buf = "2,1,1"
        PrintLine(fp, buf)
        buf = " C      (mm),$03 ,$13 "
        PrintLine(fp, buf)
        buf = "2112,1112,1122"
        PrintLine(fp, buf)
        buf = "2,1,1"
        PrintLine(fp, buf)
        buf = " C$Sφ$Z    (mm),$04 ,$14 "
        PrintLine(fp, buf)
        buf = "2211,1211,1221"
        PrintLine(fp, buf)
        '11
        buf = "$E"
        PrintLine(fp, buf)

        buf = "GALDEREN_SGK06.PFM"
        PrintLine(fp, buf)
        ' The count 42 runs from the two leading blank lines through the heading line for the
        ' stress-increase limit. The next block, SGK07, is the two-column table that follows that
        ' heading.
        buf = "42"
        PrintLine(fp, buf)

        buf = ""
        PrintLine(fp, buf)
        buf = ""
        PrintLine(fp, buf)
        buf = "  せん断ひび割れに対する検討"
        PrintLine(fp, buf)
        buf = ""
        PrintLine(fp, buf)
        buf = "　　せん断力を受ける部材で設計せん断力(V$Sd$Z)がコンクリートのせん断耐力(V$Scd$Z)の70%より"
        PrintLine(fp, buf)
        buf = "　　小さい場合、せん断ひび割れに対する検討を省略できる"
        PrintLine(fp, buf)
        buf = ""
        PrintLine(fp, buf)
        buf = "　　せん断耐力は次式により求める"
        PrintLine(fp, buf)
        buf = ""
        PrintLine(fp, buf)
        buf = "      V$Scd$Z = β$Sd$Zβ$Sp$Zβ$Sn$Zf$Svcd$Zb$Sw$Zd/γ$Sb$Z"
        PrintLine(fp, buf)
        buf = ""
        PrintLine(fp, buf)
        buf = "    f$Svcd$Z : 0.20(f'$Scd$Z)$U1/3$Z"
        PrintLine(fp, buf)
        buf = "     β$Sd$Z : (1000/d)$U1/4$Z       β$Sd$Z > 1.5の場合  β$Sd$Z = 1.5"
        PrintLine(fp, buf)
        buf = "     β$Sp$Z : (100・pw)$U1/3$Z      β$Sp$Z > 1.5の場合  β$Sp$Z = 1.5"
        PrintLine(fp, buf)
        buf = "     β$Sn$Z : 1.0"
        PrintLine(fp, buf)
        buf = "　　   d : 有効高さ                                          (mm)"
        PrintLine(fp, buf)
        buf = "      b$Sw$Z : 部材の腹部幅                                      (mm)"
        PrintLine(fp, buf)
        buf = "     γ$Sb$Z : 部材係数"
        PrintLine(fp, buf)
        buf = ""
        PrintLine(fp, buf)
        buf = ""
        PrintLine(fp, buf)
        buf = "　　設計せん断力がコンクリートのせん断耐力の70%よりも大きい場合は"
        PrintLine(fp, buf)
        buf = "　　せん断補強筋の応力度(σ$Swd$Z)が鉄筋応力度の増加量の制限値より小さいことを"
        PrintLine(fp, buf)
        buf = "　　確認すれば詳細な検討を行わなくてもよい"
        PrintLine(fp, buf)
        buf = ""
        PrintLine(fp, buf)
        buf = "                (V$Sd$Z - V$Scd$Zk$S2$Z)S$Ss$Z        V$Spd$Z + V$Scd$Z"
        PrintLine(fp, buf)
        buf = "     σ$Swd$Z = ─────────── x ─────"
        PrintLine(fp, buf)
        buf = "             A$Sw$ZZ(sinα$Ss$Z + cosα$Ss$Z)     V$Sd$Z  + V$Scd$Z"
        PrintLine(fp, buf)
        buf = ""
        PrintLine(fp, buf)
        buf = "    σ$Swd$Z : 永久荷重によるせん断補強筋の応力度"
        PrintLine(fp, buf)
        buf = "      V$Sd$Z : 設計せん断力(N)"
        PrintLine(fp, buf)
        buf = "     V$Scd$Z : コンクリートが分担するせん断力"
        PrintLine(fp, buf)
        buf = "     V$Spd$Z : 永久荷重作用時におけるせん断力"
        PrintLine(fp, buf)
        buf = "      k$S2$Z : 変動荷重の頻度を考慮するための係数"
        PrintLine(fp, buf)
        buf = "      A$Sw$Z : 1組のせん断補強筋の断面積"
        PrintLine(fp, buf)
        buf = "      S$Ss$Z : せん断補強筋の配置間隔"
        PrintLine(fp, buf)
        buf = "       Z : 全圧縮応力の作用点から引張鉄筋断面の図心までの距離 (d/1.15としてよい)"
        PrintLine(fp, buf)
        buf = "       d : 部材の有効高さ"
        PrintLine(fp, buf)
        buf = "     α$Ss$Z : せん断補強筋と部材軸のなす角度(=90°)"
        PrintLine(fp, buf)
        buf = ""
        PrintLine(fp, buf)

        buf = ""
        PrintLine(fp, buf)
        buf = ""
        PrintLine(fp, buf)
        buf = "　　鉄筋応力度増加量の制限値(N/mm$U2$Z)"
        PrintLine(fp, buf)
        buf = "$E"
        PrintLine(fp, buf)

        '12
        buf = "GALDEREN_SGK07.PFM"
        PrintLine(fp, buf)
        buf = "3,2,5,0"
        PrintLine(fp, buf)
        buf = "8,8"
        PrintLine(fp, buf)
        ' "@" takes the place of the second cell in this row's number, text and code lines,
        ' because the heading row carries text only in its first cell, unlike the A,B row below.
        buf = "3,@"
        PrintLine(fp, buf)
        '123456789+15=30+30=60
        buf = "区　  　分,@"
        PrintLine(fp, buf)
        buf = "3133,@"
        PrintLine(fp, buf)
        buf = "3,3"
        PrintLine(fp, buf)
        buf = "A,B"
        PrintLine(fp, buf)
        buf = "3311,1331"
        PrintLine(fp, buf)
        buf = "3,3"
        PrintLine(fp, buf)
        buf = "80,100"
        PrintLine(fp, buf)
        buf = "3313,1333"
        PrintLine(fp, buf)
        ' An extra code line follows the last row's own code line. The same pattern appears at the
        ' end of SGK10, SGK13, SGK15 and SGK16, so these tables hold one line more than three per
        ' row.
        buf = "3313,1333"
        PrintLine(fp, buf)
        '13
        buf = "$E"
        PrintLine(fp, buf)

        '14
        buf = "GALDEREN_SGK08.PFM"
        PrintLine(fp, buf)
        ' SGK08, SGK11 and SGK14 all open with the same two rows: one whose only text is slot $00
        ' (with "@" in the other cells), then a heading row with slots $01 and $02. The data rows
        ' after these put slots $1n in the second cell and $3n in the third.
        buf = "6,3,1,0"
        PrintLine(fp, buf)
        buf = "36,22,22"
        PrintLine(fp, buf)
        buf = "2,@,@"
        PrintLine(fp, buf)
        buf = " $00,@,@"
        PrintLine(fp, buf)
        buf = "0300,@,@"
        PrintLine(fp, buf)

        buf = "3,3,3"
        PrintLine(fp, buf)
        buf = "曲げひび割れに対する検討,$01,$02"
        PrintLine(fp, buf)
        buf = "0313,1313,1303"
        PrintLine(fp, buf)

        buf = "3,3,3"
        PrintLine(fp, buf)
        buf = "部 材 幅　          b    (mm),$10,$30"
        PrintLine(fp, buf)
        buf = "0111,1111,1101"
        PrintLine(fp, buf)

        buf = "3,3,3"
        PrintLine(fp, buf)
        buf = "有効高さ　          d    (mm),$11,$31"
        PrintLine(fp, buf)
        buf = "0111,1111,1101"
        PrintLine(fp, buf)
        buf = "3,3,3"
        PrintLine(fp, buf)
        buf = "断面力の設計用値    M$Sd$Z(kN・m),$12,$32"
        PrintLine(fp, buf)
        buf = "0111,1111,1101"
        PrintLine(fp, buf)
        buf = "3,3,3"
        PrintLine(fp, buf)
        buf = "使用鉄筋量          A$Ss$Z  (mm$U2$Z),$13,$33"
        PrintLine(fp, buf)
        buf = "0111,1111,1101"
        PrintLine(fp, buf)
        '15
        buf = "$E"
        PrintLine(fp, buf)

        buf = "GALDEREN_SGK09.PFM"
        PrintLine(fp, buf)
        ' SGK09 is a single row made entirely of slots, with no label text, using the same widths
        ' 36,22,22 as the tables around it.
        buf = "1,3,1,0"
        PrintLine(fp, buf)
        buf = "36,22,22"
        PrintLine(fp, buf)
        buf = "3,3,3"
        PrintLine(fp, buf)
        buf = "$00,$10,$30"
        PrintLine(fp, buf)
        buf = "0111,1111,1101"
        PrintLine(fp, buf)

        buf = "$E"
        PrintLine(fp, buf)

        buf = "GALDEREN_SGK10.PFM"
        PrintLine(fp, buf)
        ' There are 12 rows. The first five use slots $20–$24 and $40–$44, then the rows from pw
        ' onward return to $10–$16 and $30–$36. As a result, the same slot number stands next to
        ' different labels in different blocks, for example $10 is b in SGK08 and pw here.
        buf = "12,3,1,0"
        PrintLine(fp, buf)
        buf = "36,22,22"
        PrintLine(fp, buf)
        buf = "3,3,3"
        PrintLine(fp, buf)
        '16
        buf = "                  k$S1$Z         ,$20,$40"
        PrintLine(fp, buf)
        buf = "0111,1111,1101"
        PrintLine(fp, buf)
        buf = "3,3,3"
        PrintLine(fp, buf)
        buf = "                  k$S2$Z         ,$21,$41"
        PrintLine(fp, buf)
        buf = "0111,1111,1101"
        PrintLine(fp, buf)
        buf = "3,3,3"
        PrintLine(fp, buf)
        buf = "                  k$S3$Z         ,$22,$42"
        PrintLine(fp, buf)
        buf = "0111,1111,1101"
        PrintLine(fp, buf)

        buf = "3,3,3"
        PrintLine(fp, buf)
        buf = "純かぶり     c           (mm),$23,$43"
        PrintLine(fp, buf)
        buf = "0111,1111,1101"
        PrintLine(fp, buf)

        buf = "3,3,3"
        PrintLine(fp, buf)
        buf = "             c$Sφ$Z         (mm),$24,$44"
        PrintLine(fp, buf)
        buf = "0111,1111,1101"
        PrintLine(fp, buf)

        buf = "3,3,3"
        PrintLine(fp, buf)
        buf = "鉄 筋 比　        pw         ,$10,$30"
        PrintLine(fp, buf)
        buf = "0111,1111,1101"
        PrintLine(fp, buf)

        buf = "3,3,3"
        PrintLine(fp, buf)
        buf = "中立軸比           k         ,$11,$31"
        PrintLine(fp, buf)
        buf = "0111,1111,1101"
        PrintLine(fp, buf)

        buf = "3,3,3"
        PrintLine(fp, buf)
        buf = "j = 1 - k / 3,$12,$32"
        PrintLine(fp, buf)
        buf = "0111,1111,1101"
        PrintLine(fp, buf)

        buf = "3,3,3"
        PrintLine(fp, buf)
        buf = "増加引張応力度  σ$Sse$Z (kN/mm$U2$Z),$13,$33"
        PrintLine(fp, buf)
        buf = "0111,1111,1101"
        PrintLine(fp, buf)

        buf = "3,3,3"
        PrintLine(fp, buf)
        buf = "ひび割れ幅         W     (mm),$14,$34"
        PrintLine(fp, buf)
        buf = "0111,1111,1101"
        PrintLine(fp, buf)

        buf = "3,3,3"
        PrintLine(fp, buf)
        buf = "許容ひび割れ幅   W$Slim$Z    (mm),$15,$35"
        PrintLine(fp, buf)
        buf = "0111,1111,1101"
        PrintLine(fp, buf)

        buf = "3,3,3"
        PrintLine(fp, buf)
        buf = "検討結果の照査,$16,$36"
        PrintLine(fp, buf)
        buf = "0111,1111,1101"
        PrintLine(fp, buf)
        buf = "0311,1311,1301"
        PrintLine(fp, buf)
        '17
        buf = "$E"
        PrintLine(fp, buf)

        '18
        buf = "GALDEREN_SGK11.PFM"
        PrintLine(fp, buf)
        ' There are 11 rows: the $00 row, the heading row, then nine data rows from b through
        ' f'vcd, using slots $10–$18 and $30–$38.
        buf = "11,3,1,0"
        PrintLine(fp, buf)
        buf = "36,22,22"
        PrintLine(fp, buf)
        buf = "2,@,@"
        PrintLine(fp, buf)
        buf = " $00,@,@"
        PrintLine(fp, buf)
        buf = "0300,@,@"
        PrintLine(fp, buf)

        buf = "3,3,3"
        PrintLine(fp, buf)
        buf = "せん断に対する検討,$01,$02"
        PrintLine(fp, buf)
        buf = "0313,1313,1303"
        PrintLine(fp, buf)

        buf = "3,3,3"
        PrintLine(fp, buf)
        buf = "部 材 幅　          b    (mm),$10,$30"
        PrintLine(fp, buf)
        buf = "0111,1111,1101"
        PrintLine(fp, buf)

        buf = "3,3,3"
        PrintLine(fp, buf)
        buf = "有効高さ　          d    (mm),$11,$31"
        PrintLine(fp, buf)
        buf = "0111,1111,1101"
        PrintLine(fp, buf)

        buf = "3,3,3"
        PrintLine(fp, buf)
        buf = "せん断力の設計用値    V$Sd$Z (kN),$12,$32"
        PrintLine(fp, buf)
        buf = "0111,1111,1101"
        PrintLine(fp, buf)
        buf = "3,3,3"
        PrintLine(fp, buf)
        buf = "使用鉄筋量           A$Ss$Z  (mm$U2$Z),$13,$33"
        PrintLine(fp, buf)
        buf = "0111,1111,1101"
        PrintLine(fp, buf)
        buf = "3,3,3"
        PrintLine(fp, buf)
        buf = "鉄 筋 比　         pw        ,$14,$34"
        PrintLine(fp, buf)
        buf = "0111,1111,1101"
        PrintLine(fp, buf)
        buf = "3,3,3"
        PrintLine(fp, buf)
        buf = "β$Sd$Z,$15,$35"
        PrintLine(fp, buf)
        buf = "0111,1111,1101"
        PrintLine(fp, buf)
        buf = "3,3,3"
        PrintLine(fp, buf)
        buf = "β$Sp$Z,$16,$36"
        PrintLine(fp, buf)
        buf = "0111,1111,1101"
        PrintLine(fp, buf)
        buf = "3,3,3"
        PrintLine(fp, buf)
        buf = "β$Sn$Z,$17,$37"
        PrintLine(fp, buf)
        buf = "0111,1111,1101"
        PrintLine(fp, buf)

        buf = "3,3,3"
        PrintLine(fp, buf)
        buf = "f'$Svcd$Z      (N/mm$U2$Z),$18,$38"
        PrintLine(fp, buf)
        buf = "0111,1111,1101"
        PrintLine(fp, buf)
        '19
        buf = "$E"
        PrintLine(fp, buf)

        '20
        buf = "GALDEREN_SGK12.PFM"
        PrintLine(fp, buf)
        ' SGK12 and SGK13 are three-row tables. SGK12's slots jump from $10 to $13, while SGK13
        ' uses $10 to $12.
        buf = "3,3,1,0"
        PrintLine(fp, buf)
        buf = "36,22,22"
        PrintLine(fp, buf)
        buf = "3,3,3"
        PrintLine(fp, buf)
        buf = "せん断補強鉄筋径       配置間隔,$10,$30"
        PrintLine(fp, buf)
        buf = "0111,1111,1101"
        PrintLine(fp, buf)
        buf = "3,3,3"
        PrintLine(fp, buf)
        buf = "せん断補強鉄筋断面積    A$Sw$Z(mm$U2$Z),$13,$33"
        PrintLine(fp, buf)
        buf = "0111,1111,1101"
        PrintLine(fp, buf)
        buf = "3,3,3"
        PrintLine(fp, buf)
        buf = "部材軸となす角度       α$Ss$Z (度),$14,$34"
        PrintLine(fp, buf)
        buf = "0111,1111,1101"
        PrintLine(fp, buf)

        buf = "$E"
        PrintLine(fp, buf)

        buf = "GALDEREN_SGK13.PFM"
        PrintLine(fp, buf)
        buf = "3,3,1,0"
        PrintLine(fp, buf)
        buf = "36,22,22"
        PrintLine(fp, buf)
        buf = "3,3,3"
        PrintLine(fp, buf)
        buf = "コンクリートのせん断耐力 V$Scd$Z(kN),$10,$30"
        PrintLine(fp, buf)
        buf = "0111,1111,1101"
        PrintLine(fp, buf)
        buf = "3,3,3"
        PrintLine(fp, buf)
        buf = "           V$Scd$Z x 70%        (kN),$11,$31"
        PrintLine(fp, buf)
        buf = "0111,1111,1101"
        PrintLine(fp, buf)
        buf = "3,3,3"
        PrintLine(fp, buf)
        buf = "検討結果の照査,$12,$32"
        PrintLine(fp, buf)
        buf = "0111,1111,1101"
        PrintLine(fp, buf)
        buf = "0311,1311,1301"
        PrintLine(fp, buf)
        '21
        buf = "$E"
        PrintLine(fp, buf)

        '22
        buf = "GALDEREN_SGK14.PFM"
        PrintLine(fp, buf)
        ' SGK14 repeats SGK08 row for row, including the header, widths and codes, and differs
        ' only in the heading text of its second row.
        buf = "6,3,1,0"
        PrintLine(fp, buf)
        buf = "36,22,22"
        PrintLine(fp, buf)
        buf = "2,@,@"
        PrintLine(fp, buf)
        buf = " $00,@,@"
        PrintLine(fp, buf)
        buf = "0300,@,@"
        PrintLine(fp, buf)

        buf = "3,3,3"
        PrintLine(fp, buf)
        buf = "曲げ圧縮に対する検討,$01,$02"
        PrintLine(fp, buf)
        buf = "0313,1313,1303"
        PrintLine(fp, buf)

        buf = "3,3,3"
        PrintLine(fp, buf)
        buf = "部 材 幅　          b    (mm),$10,$30"
        PrintLine(fp, buf)
        buf = "0111,1111,1101"
        PrintLine(fp, buf)

        buf = "3,3,3"
        PrintLine(fp, buf)
        buf = "有効高さ　          d    (mm),$11,$31"
        PrintLine(fp, buf)
        buf = "0111,1111,1101"
        PrintLine(fp, buf)
        buf = "3,3,3"
        PrintLine(fp, buf)
        buf = "断面力の設計用値    M$Sd$Z(kN・m),$12,$32"
        PrintLine(fp, buf)
        buf = "0111,1111,1101"
        PrintLine(fp, buf)
        buf = "3,3,3"
        PrintLine(fp, buf)
        buf = "使用鉄筋量          A$Ss$Z  (mm$U2$Z),$13,$33"
        PrintLine(fp, buf)
        buf = "0111,1111,1101"
        PrintLine(fp, buf)

        '23
        buf = "$E"
        PrintLine(fp, buf)

        '24
        buf = "GALDEREN_SGK15.PFM"
        PrintLine(fp, buf)
        ' SGK15 lists pw, k, j, σc and f'cd, then a result row with the extra closing code line.
        buf = "6,3,1,0"
        PrintLine(fp, buf)
        buf = "36,22,22"
        PrintLine(fp, buf)
        buf = "3,3,3"
        PrintLine(fp, buf)
        buf = "鉄 筋 比　        pw         ,$10,$30"
        PrintLine(fp, buf)
        buf = "0111,1111,1101"
        PrintLine(fp, buf)
        buf = "3,3,3"
        PrintLine(fp, buf)
        buf = "中立軸比           k         ,$11,$31"
        PrintLine(fp, buf)
        buf = "0111,1111,1101"
        PrintLine(fp, buf)
        buf = "3,3,3"
        PrintLine(fp, buf)
        buf = "j = 1 - k / 3,$12,$32"
        PrintLine(fp, buf)
        buf = "0111,1111,1101"
        PrintLine(fp, buf)
        buf = "3,3,3"
        PrintLine(fp, buf)
        buf = "曲げ圧縮応力度    σ$Sc$Z (N/mm$U2$Z),$13,$33"
        PrintLine(fp, buf)
        buf = "0111,1111,1101"
        PrintLine(fp, buf)
        buf = "3,3,3"
        PrintLine(fp, buf)
        buf = "設計基準強度     f'$Scd$Z (N/mm$U2$Z),$14,$34"
        PrintLine(fp, buf)
        buf = "0111,1111,1101"
        PrintLine(fp, buf)

        buf = "3,3,3"
        PrintLine(fp, buf)
        buf = "検討結果の照査,$15,$35"
        PrintLine(fp, buf)
        buf = "0111,1111,1101"
        PrintLine(fp, buf)
        buf = "0311,1311,1301"
        PrintLine(fp, buf)

        buf = "$E"
        PrintLine(fp, buf)

        '26
        buf = "GALDEREN_SGK16.PFM"
        PrintLine(fp, buf)
        ' This is the last block: five rows covering permanent-load shear, k2, stirrup stress, the
        ' stress-increase limit and the result, closed by the final "$E" of the sub.
        buf = "5,3,1,0"
        PrintLine(fp, buf)
        buf = "36,22,22"
        PrintLine(fp, buf)
        buf = "3,3,3"
        PrintLine(fp, buf)
        buf = "永久荷重におけるせん断力 V$Spd$Z(kN),$10,$30"
        PrintLine(fp, buf)
        buf = "0111,1111,1101"
        PrintLine(fp, buf)
        buf = "3,3,3"
        PrintLine(fp, buf)
        buf = "変動荷重の頻度を考慮する係数 k$S2$Z ,$11,$31"
        PrintLine(fp, buf)
        buf = "0111,1111,1101"
        PrintLine(fp, buf)
        buf = "3,3,3"
        PrintLine(fp, buf)
        buf = "せん断補強筋の応力度 σ$Swd$Z(N/mm$U2$Z),$12,$32"
        PrintLine(fp, buf)
        buf = "0111,1111,1101"
        PrintLine(fp, buf)
        buf = "3,3,3"
        PrintLine(fp, buf)
        buf = "鉄筋応力度増加量の制限値 (N/mm$U2$Z),$13,$33"
        PrintLine(fp, buf)
        buf = "0111,1111,1101"
        PrintLine(fp, buf)
        buf = "3,3,3"
        PrintLine(fp, buf)
        buf = "検討結果の照査,$14,$34"
        PrintLine(fp, buf)
        buf = "0111,1111,1101"
        PrintLine(fp, buf)
        buf = "0311,1311,1301"
        PrintLine(fp, buf)
        '27
        buf = "$E"
        PrintLine(fp, buf)
    End Sub

End Module
End Namespace
