' Emits a fixed set of layout definitions as plain text, one PrintLine per line, with no input
' other than the open file number and no branching, so the output is identical on every call. Two
' layouts appear: the first two definitions are formula pages, whose second line counts the text
' lines that follow, and the other seven are tables, whose second line is a four-field header
' followed by rows of three lines each. Every definition starts with a line holding its .PFM name
' and ends with a line holding only $E. Table cells hold $nn placeholders, and tables that share a
' row label also share its placeholder numbers.
Option Strict Off
Option Explicit On

Imports AS_MSGBOX


Namespace GALDEREN_SI
Partial Module GARDENIA_PFM_list
    ''' <summary>
    ''' Writes nine layout definitions, GALDEREN_EGK00 to GALDEREN_EGK08, in that order, to the file opened as
    ''' number fp. The method neither opens nor closes fp, so the caller owns it. Each PrintLine
    ''' call writes buf and a line break. An empty buf writes a blank line, which on the formula
    ''' pages is part of the page spacing.
    ''' </summary>
    Public Sub make_Genk_eg_pfm(ByVal fp As Integer)
        ' buf is reassigned before each write and never read back, so its only role is to carry
        ' one line at a time to PrintLine.
        Dim buf As String

        buf = "GALDEREN_EGK00.PFM"
        PrintLine(fp, buf)
        ' This count matches the text lines between it and $E: the 31 assignments from the blank
        ' line below through the last blank line before $E, blanks included. Adding or removing
        ' any line of this page, even a blank one, means changing 31 to match.
        buf = "31"
        PrintLine(fp, buf)
        buf = ""
        PrintLine(fp, buf)
        buf = "  曲げモーメントに対する検討"
        PrintLine(fp, buf)
        buf = ""
        PrintLine(fp, buf)
        ' Text such as M$Sud$Z is written unchanged. In these lines each $S or $U opener is closed
        ' by a $Z, and the same spellings recur in the table labels further down, so a symbol
        ' edited here should be edited there as well.
        buf = "　　断面耐力の設計用値(M$Sud$Z)が断面力の設計用値(M$Sd$Z)以上であることを確かめる"
        PrintLine(fp, buf)
        buf = ""
        PrintLine(fp, buf)
        buf = "　　　γ$Si$Z・M$Sd$Z"
        PrintLine(fp, buf)
        buf = "　　　──── ≦ 1.0"
        PrintLine(fp, buf)
        buf = "　　　　M$Sud$Z                               γ$Si$Z : 構造物係数"
        PrintLine(fp, buf)
        buf = ""
        PrintLine(fp, buf)
        buf = "　　断面耐力の設計用値とγ$Si$Z・M$Sd$Z/M$Sud$Z=1.0となる場合の必要鉄筋量A$Ssn$Zは次式により求める"
        PrintLine(fp, buf)
        buf = ""
        PrintLine(fp, buf)
        ' This line and the next two build one formula as a stacked fraction, with the numerator
        ' and denominator placed over the bar line by runs of half- and full-width spaces;
        ' changing the spacing or width of any of the three lines misaligns it against the others.
        buf = "　　　　　　　　　　　　　　 pw   f$Syd$Z"
        PrintLine(fp, buf)
        buf = "    　M$Sud$Z = A$Ss$Z・f$Syd$Z・d　1 - ──・──  /γ$Sb$Z"
        PrintLine(fp, buf)
        buf = "                            1.7 　f'$Scd$Z"
        PrintLine(fp, buf)
        buf = ""
        PrintLine(fp, buf)
        ' Two consecutive blank lines are both written, and both are counted in the 31 above.
        buf = ""
        PrintLine(fp, buf)
        buf = "　　　　　　　　　　 　　　4γ$Sb$Zγ$Si$ZM$Sd$Z"
        PrintLine(fp, buf)
        buf = "      A$Ssn$Z = A$Sn$Z  d -   d$U2$Z - ─────　 /(2・f$Syd$Z)"
        PrintLine(fp, buf)
        buf = "　　　　　　　　　　 　　　　　A$Sn$Z"
        PrintLine(fp, buf)
        buf = ""
        PrintLine(fp, buf)
        buf = "　　  A$Ss$Z : 使用鉄筋量                                       (mm$U2$Z)"
        PrintLine(fp, buf)
        buf = "　　 f$Syd$Z : 引張鉄筋の設計引張降伏強度                     (N/mm$U2$Z)"
        PrintLine(fp, buf)
        buf = "　　f'$Scd$Z : コンクリートの設計圧縮強度                     (N/mm$U2$Z)"
        PrintLine(fp, buf)
        buf = "　　   d : 有効高さ                                          (mm)"
        PrintLine(fp, buf)
        buf = "　　  pw : 引張鉄筋比"
        PrintLine(fp, buf)
        buf = "　　  A$Sn$Z : 1.7b$Sw$Zf'$Scd$Z"
        PrintLine(fp, buf)
        buf = "　　  b$Sw$Z : 部材の腹部幅                                      (mm)"
        PrintLine(fp, buf)
        buf = "　　 γ$Sb$Z : 部材係数"
        PrintLine(fp, buf)
        buf = "　　 γ$Si$Z : 鉄筋の材料係数"
        PrintLine(fp, buf)
        buf = ""
        PrintLine(fp, buf)
        buf = ""
        PrintLine(fp, buf)
        ' A line holding only $E closes the definition, and the next definition's name line
        ' follows immediately with nothing between them.
        buf = "$E"
        PrintLine(fp, buf)

        buf = "GALDEREN_EGK01.PFM"
        PrintLine(fp, buf)
        ' Same rule as the first page: 38 counts from the section title below through the two
        ' blank lines before $E, including the second heading and its text further down.
        buf = "38"
        PrintLine(fp, buf)
        buf = "　せん断に対する検討"
        PrintLine(fp, buf)
        buf = ""
        PrintLine(fp, buf)
        buf = "　　せん断耐力の設計用値(V$Syd$Z)がせん断力の設計用値(V$Sd$Z)以上であることを確かめる"
        PrintLine(fp, buf)
        buf = ""
        PrintLine(fp, buf)
        buf = "       V$Syd$Z = V$Scd$Z + V$Ssd$Z"
        PrintLine(fp, buf)
        buf = ""
        PrintLine(fp, buf)
        buf = "       V$Scd$Z = β$Sd$Zβ$Sp$Zβ$Sr$Zf$Svcd$Zb$Sw$Zd / γ$Sb1$Z"
        PrintLine(fp, buf)
        buf = ""
        PrintLine(fp, buf)
        buf = "       V$Ssd$Z = {A$Sw$Zf$Swyd$Z(sinα$Ss$Z + cosα$Ss$Z)/S$Ss$Z}Z/γ$Sb2$Z"
        PrintLine(fp, buf)
        buf = ""
        PrintLine(fp, buf)
        buf = "     V$Scd$Z : コンクリートの受持つせん断耐力の設計用値(kN)"
        PrintLine(fp, buf)
        buf = "     V$Ssd$Z : せん断補強鉄筋の受持つせん断耐力の設計用値"
        PrintLine(fp, buf)
        buf = "    f$Svcd$Z : 0.20(f'$Scd$Z)$U1/3$Z"
        PrintLine(fp, buf)
        buf = "     β$Sd$Z : (1000/d)$U1/4$Z       β$Sd$Z > 1.5の場合  β$Sd$Z = 1.5"
        PrintLine(fp, buf)
        buf = "     β$Sp$Z : (100・pw)$U1/3$Z      β$Sp$Z > 1.5の場合  β$Sp$Z = 1.5"
        PrintLine(fp, buf)
        buf = "     β$Sn$Z : 1.00(最小値を考慮して)"
        PrintLine(fp, buf)
        buf = "      b$Sw$Z : 部材の腹部幅"
        PrintLine(fp, buf)
        buf = "　　   d : 部材断面の有効高さ      (mm)"
        PrintLine(fp, buf)
        buf = "      pw : 鉄筋比"
        PrintLine(fp, buf)
        buf = "    γ$Sb1$Z : 部材係数(1.3)"
        PrintLine(fp, buf)
        buf = "      S$Ss$Z : せん断補強筋の配置間隔(mm)"
        PrintLine(fp, buf)
        buf = "      A$Sw$Z : 区間S$Ss$Zにおけるせん断補強筋の総断面積"
        PrintLine(fp, buf)
        buf = "    f$Swyd$Z : せん断補強筋の降伏強度の設計用値"
        PrintLine(fp, buf)
        buf = "       Z : 全圧縮応力の作用点から引張鉄筋断面の図心までの距離(d/1.15としてよい)"
        PrintLine(fp, buf)
        buf = "     α$Ss$Z : せん断補強筋と部材角のなす角度(=90°)"
        PrintLine(fp, buf)
        buf = "    γ$Sb2$Z : 部材係数(1.15)"
        PrintLine(fp, buf)
        buf = ""
        PrintLine(fp, buf)
        buf = ""
        PrintLine(fp, buf)
        ' This second numbered heading stays inside the same definition rather than starting a new
        ' one, so its lines are part of the 38.
        buf = "  2.腹部コンクリートの斜め圧縮破壊力の検討"
        PrintLine(fp, buf)
        buf = ""
        PrintLine(fp, buf)
        buf = "    腹部コンクリートの斜め圧縮破壊力の設計用値(V$Swcd$Z)がせん断力の設計用値以上で"
        PrintLine(fp, buf)
        buf = "    あることを確かめる"
        PrintLine(fp, buf)
        buf = ""
        PrintLine(fp, buf)
        buf = "      V$Swcd$Z = f$Swcd$Zb$Sw$Zd/γ$Sb1$Z"
        PrintLine(fp, buf)
        buf = ""
        PrintLine(fp, buf)
        buf = "    f$Swcd$Z : 1.25(f'$Scd$Z)$U1/2$Z"
        PrintLine(fp, buf)
        buf = ""
        PrintLine(fp, buf)
        buf = ""
        PrintLine(fp, buf)
        buf = "$E"
        PrintLine(fp, buf)

        ' From here on each definition is a table. Its second line is a four-field header and its
        ' third line has one value per column. Each row is then three lines: a line of three
        ' values, a line of three comma-separated cells, and a line of three codes.
        buf = "GALDEREN_EGK02.PFM"
        PrintLine(fp, buf)
        ' The first field is the row count: one placeholder row, one title row and six labelled
        ' rows make 8. The second field, 3, matches the three cells per row and the three values
        ' on the next line. The last two fields are 1 and 0 in every table header here.
        buf = "8,3,1,0"
        PrintLine(fp, buf)
        buf = "36,22,22"
        PrintLine(fp, buf)
        ' The first row has a different shape from the rest: its first line starts with 2 instead
        ' of 3, and @ fills the second and third positions of all three of its lines, leaving $00
        ' as its only placeholder. GALDEREN_EGK05 and GALDEREN_EGK08 open with the same row.
        buf = "2,@,@"
        PrintLine(fp, buf)
        buf = " $00,@,@"
        PrintLine(fp, buf)
        buf = "0300,@,@"
        PrintLine(fp, buf)
        buf = "3,3,3"
        PrintLine(fp, buf)
        ' The title row carries fixed text in its first cell and $01 and $02 in the others. It is
        ' followed by its own code line, 0313,1313,1303, where the labelled rows below use
        ' 0111,1111,1101.
        buf = "曲げに対する検討,$01,$02"
        PrintLine(fp, buf)
        buf = "0313,1313,1303"
        PrintLine(fp, buf)
        buf = "3,3,3"
        PrintLine(fp, buf)
        ' Placeholders in labelled rows pair up so that the right-hand number is the left-hand one
        ' plus 20, from $10 with $30 here through $15 with $35 at the end of this table.
        buf = "部 材 幅　            b    (mm),$10,$30"
        PrintLine(fp, buf)
        buf = "0111,1111,1101"
        PrintLine(fp, buf)
        buf = "3,3,3"
        PrintLine(fp, buf)
        buf = "有効高さ　            d    (mm),$11,$31"
        PrintLine(fp, buf)
        buf = "0111,1111,1101"
        PrintLine(fp, buf)
        buf = "3,3,3"
        PrintLine(fp, buf)
        buf = "断面力の設計用値      M$Sd$Z(kN・m),$12,$32"
        PrintLine(fp, buf)
        buf = "0111,1111,1101"
        PrintLine(fp, buf)
        buf = "3,3,3"
        PrintLine(fp, buf)
        buf = "必要鉄筋量            A$Ssn$Z (mm$U2$Z),$13,$33"
        PrintLine(fp, buf)
        buf = "0111,1111,1101"
        PrintLine(fp, buf)
        buf = "3,3,3"
        PrintLine(fp, buf)
        buf = "部材係数　            γ$Sb$Z,$14,$34"
        PrintLine(fp, buf)
        buf = "0111,1111,1101"
        PrintLine(fp, buf)
        buf = "3,3,3"
        PrintLine(fp, buf)
        buf = "構造物係数            γ$Si$Z,$15,$35"
        PrintLine(fp, buf)
        buf = "0111,1111,1101"
        PrintLine(fp, buf)
        buf = "$E"
        PrintLine(fp, buf)

        ' A one-row table with no fixed label: all three cells are placeholders, $00 in the first
        ' and, in the other two, the $10 and $30 numbers the other tables use for their first
        ' labelled row.
        buf = "GALDEREN_EGK03.PFM"
        PrintLine(fp, buf)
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

        ' Seven labelled rows with no placeholder row or title row, numbered $10 to $16 on the
        ' left and $30 to $36 on the right.
        buf = "GALDEREN_EGK04.PFM"
        PrintLine(fp, buf)
        buf = "7,3,1,0"
        PrintLine(fp, buf)
        buf = "36,22,22"
        PrintLine(fp, buf)
        buf = "3,3,3"
        PrintLine(fp, buf)
        buf = "使用鉄筋量            A$Ss$Z  (mm$U2$Z),$10,$30"
        PrintLine(fp, buf)
        buf = "0111,1111,1101"
        PrintLine(fp, buf)
        buf = "3,3,3"
        PrintLine(fp, buf)
        buf = "鉄 筋 比　         pw        ,$11,$31"
        PrintLine(fp, buf)
        buf = "0111,1111,1101"
        PrintLine(fp, buf)
        buf = "3,3,3"
        PrintLine(fp, buf)
        buf = "設計圧縮強度       f'$Scd$Z (N/mm$U2$Z),$12,$32"
        PrintLine(fp, buf)
        buf = "0111,1111,1101"
        PrintLine(fp, buf)
        buf = "3,3,3"
        PrintLine(fp, buf)
        buf = "設計引張降伏強度     f$Syd$Z(N/mm$U2$Z),$13,$33"
        PrintLine(fp, buf)
        buf = "0111,1111,1101"
        PrintLine(fp, buf)
        buf = "3,3,3"
        PrintLine(fp, buf)
        buf = "断面耐力の設計用値  M$Sud$Z (kN・m),$14,$34"
        PrintLine(fp, buf)
        buf = "0111,1111,1101"
        PrintLine(fp, buf)
        buf = "3,3,3"
        PrintLine(fp, buf)
        buf = "γ$Si$Z・M$Sd$Z/M$Sud$Z,$15,$35"
        PrintLine(fp, buf)
        buf = "0111,1111,1101"
        PrintLine(fp, buf)
        buf = "3,3,3"
        PrintLine(fp, buf)
        buf = "検討結果の照査,$16,$36"
        PrintLine(fp, buf)
        buf = "0111,1111,1101"
        PrintLine(fp, buf)
        ' This code line follows the last row without a text line of its own and is not included
        ' in the row count of 7. GALDEREN_EGK07 ends the same way.
        buf = "0311,1311,1301"
        PrintLine(fp, buf)
        buf = "$E"
        PrintLine(fp, buf)

        ' The count of 14 is the placeholder row, the title row and twelve labelled rows.
        ' Inserting or deleting a row requires changing this first field.
        buf = "GALDEREN_EGK05.PFM"
        PrintLine(fp, buf)
        buf = "14,3,1,0"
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
        buf = "3,3,3"
        PrintLine(fp, buf)
        ' The +20 pairing still holds past 19: $19 goes with $39, $20 with $40 and $21 with $41,
        ' so the left numbers run $10 to $21 without a gap.
        buf = "f$Swyd$Z       (N/mm$U2$Z),$19,$39"
        PrintLine(fp, buf)
        buf = "0111,1111,1101"
        PrintLine(fp, buf)
        buf = "3,3,3"
        PrintLine(fp, buf)
        buf = "部材係数　          γ$Sb$Z,$20,$40"
        PrintLine(fp, buf)
        buf = "0111,1111,1101"
        PrintLine(fp, buf)
        buf = "3,3,3"
        PrintLine(fp, buf)
        buf = "構造物係数          γ$Si$Z,$21,$41"
        PrintLine(fp, buf)
        buf = "0111,1111,1101"
        PrintLine(fp, buf)
        buf = "$E"
        PrintLine(fp, buf)

        ' Five rows, but the placeholder numbers are $10 and then $13 to $16, with $30 and $33 to
        ' $36 on the right. $11, $12, $31 and $32 do not appear in this table.
        buf = "GALDEREN_EGK06.PFM"
        PrintLine(fp, buf)
        buf = "5,3,1,0"
        PrintLine(fp, buf)
        buf = "36,22,22"
        PrintLine(fp, buf)
        buf = "3,3,3"
        PrintLine(fp, buf)
        buf = "せん断補強鉄筋径・組数・間隔,$10,$30"
        PrintLine(fp, buf)
        buf = "0111,1111,1101"
        PrintLine(fp, buf)
        buf = "3,3,3"
        PrintLine(fp, buf)
        buf = "せん断補強鉄筋断面積     A$Sw$Z(mm$U2$Z),$13,$33"
        PrintLine(fp, buf)
        buf = "0111,1111,1101"
        PrintLine(fp, buf)
        buf = "3,3,3"
        PrintLine(fp, buf)
        buf = "部材軸となす角度        α$Ss$Z (度),$14,$34"
        PrintLine(fp, buf)
        buf = "0111,1111,1101"
        PrintLine(fp, buf)
        buf = "3,3,3"
        PrintLine(fp, buf)
        buf = "せん断補強筋の部材係数       γ$Sb$Z,$15,$35"
        PrintLine(fp, buf)
        buf = "0111,1111,1101"
        PrintLine(fp, buf)
        buf = "3,3,3"
        PrintLine(fp, buf)
        buf = "せん断補強筋のせん断耐力 V$Ssd$Z(kN),$16,$36"
        PrintLine(fp, buf)
        buf = "0111,1111,1101"
        PrintLine(fp, buf)
        buf = "$E"
        PrintLine(fp, buf)

        ' Four labelled rows numbered $10 to $13 and $30 to $33. Like every table here, the first
        ' labelled row restarts at $10.
        buf = "GALDEREN_EGK07.PFM"
        PrintLine(fp, buf)
        buf = "4,3,1,0"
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
        buf = "せん断耐力の設計用値     V$Syd$Z(kN),$11,$31"
        PrintLine(fp, buf)
        buf = "0111,1111,1101"
        PrintLine(fp, buf)
        buf = "3,3,3"
        PrintLine(fp, buf)
        buf = "γ$Si$Z・V$Sd$Z/V$Syd$Z,$12,$32"
        PrintLine(fp, buf)
        buf = "0111,1111,1101"
        PrintLine(fp, buf)
        buf = "3,3,3"
        PrintLine(fp, buf)
        buf = "検討結果の照査,$13,$33"
        PrintLine(fp, buf)
        buf = "0111,1111,1101"
        PrintLine(fp, buf)
        buf = "0311,1311,1301"
        PrintLine(fp, buf)
        buf = "$E"
        PrintLine(fp, buf)

        ' Same header, title and rows as GALDEREN_EGK02 minus the required-reinforcement row, so the
        ' count is 7 instead of 8.
        buf = "GALDEREN_EGK08.PFM"
        PrintLine(fp, buf)
        buf = "7,3,1,0"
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
        buf = "曲げに対する検討,$01,$02"
        PrintLine(fp, buf)
        buf = "0313,1313,1303"
        PrintLine(fp, buf)
        buf = "3,3,3"
        PrintLine(fp, buf)
        buf = "部 材 幅　            b    (mm),$10,$30"
        PrintLine(fp, buf)
        buf = "0111,1111,1101"
        PrintLine(fp, buf)
        buf = "3,3,3"
        PrintLine(fp, buf)
        buf = "有効高さ　            d    (mm),$11,$31"
        PrintLine(fp, buf)
        buf = "0111,1111,1101"
        PrintLine(fp, buf)
        buf = "3,3,3"
        PrintLine(fp, buf)
        buf = "断面力の設計用値      M$Sd$Z(kN・m),$12,$32"
        PrintLine(fp, buf)
        buf = "0111,1111,1101"
        PrintLine(fp, buf)
        buf = "3,3,3"
        PrintLine(fp, buf)
        ' The placeholders $14/$34 and $15/$35 keep the numbers the same rows have in GALDEREN_EGK02,
        ' even though the required-reinforcement row ($13/$33) is left out here. The same number
        ' therefore sits beside the same row label in both tables.
        buf = "部材係数　            γ$Sb$Z,$14,$34"
        PrintLine(fp, buf)
        buf = "0111,1111,1101"
        PrintLine(fp, buf)
        buf = "3,3,3"
        PrintLine(fp, buf)
        buf = "構造物係数            γ$Si$Z,$15,$35"
        PrintLine(fp, buf)
        buf = "0111,1111,1101"
        PrintLine(fp, buf)
        ' This $E is the last line written. The sub adds nothing after the nine definitions and
        ' returns with fp still open.
        buf = "$E"
        PrintLine(fp, buf)

    End Sub

End Module
End Namespace
