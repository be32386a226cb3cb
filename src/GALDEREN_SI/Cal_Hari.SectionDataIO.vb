' Holds the input and results for a two-direction concrete slab section, with most per-direction
' values kept in arrays indexed 0 and 1. Read_Data_Shgn reads a fixed sequence of comma-separated
' lines from an already open VB file number into the scalars, the per-index arrays and HTK.
' Print_Data_Gnk writes computed results and HRG's values back out as formatted comma-separated
' lines. Both methods index 0 and 1 directly, so every array must be allocated before either is
' called; m_dke needs at least 2×2 bounds. Option Strict Off lets the Double returned by Val be
' stored in Integer fields, which rounds to the nearest value, with halves going to the even
' neighbour.
Option Strict Off
Namespace GALDEREN_SI
Partial Module Cal_Hari
    '             ﾊﾘｶﾗｽﾞ    =  F ｸﾗｽ ﾃﾞｰﾀ ｾﾂﾒｲ ﾌﾞﾌﾞﾝ
    '■データ情報クラス  ( JBP - Data ) 
    ' 構造体 JBP_Data 
    Partial Structure JBP_Data
        ''' <summary>
        ''' Read together with m_ip from the first input line; the value and its code come as a
        ''' pair.
        ''' </summary>
        Public m_dX As Double       ' 汎用変数
        Public m_ip As Integer      ' 汎用変数（SHGN）
        'θ－コンクリート
        Public Pich As Double()           ' コンクリートピッチ
        Public JBkb As Double()           ' コンクリート幅(mm)
        ''' <summary>
        ''' Filled only when its input line has a third field; otherwise the array element keeps
        ''' whatever it held before the read.
        ''' </summary>
        Public TKHn As Double()           ' テーパー高さ

        ''' <summary>
        ''' Set to 0 when the second input line has only two fields, so older two-field files read
        ''' as having no taper.
        ''' </summary>
        Public TK_sw As Integer      ' テーパー版有無(0:無,1:有)
        Public m_dh As Double       'コンクリート版厚(mm)

        Public m_db As Double       'デッキプレート高さ(mm)(ｽｸﾘｭｰ用)
        ''' <summary>
        ''' Filled from one six-field line that is read after both per-index blocks.
        ''' </summary>
        Public HTK As Include.HokyoData   ' 補強材（スキュー用）
        Public m_ddy As Double()      '上縁間隔(mm)
        Public m_dd2 As Double()       '下縁間隔(mm)
        Public m_dAs As Double()       '鉄筋断面積(mm^2)
        Public m_dpw As Double()       '鉄筋比重(g/cm3)
        Public m_dke As Double(,)      '鉄筋縁応力の影響係数
        Public m_dkmx As Double()      '鉄筋idx端応力集中係数
        Public m_dkmn As Double()      '鉄筋idy端応力集中係数
        ''' <summary>
        ''' This field and those down to m_dSgsa are not set by Read_Data_Shgn; Print_Data_Gnk only
        ''' writes out values that are already present.
        ''' </summary>
        Public m_dBd As Double()       'コンクリート幅(mm)
        Public m_dBp As Double()       'コンクリートピッチ(mm)

        Public m_dBn As Double()       'コンクリート径(mm)
        Public m_dAsn As Double()       '鉄筋面積(mm2/m)
        Public m_dMueg As Double()       'ヤング係数比
        Public egMdMu As Double()       'ヤング係数比(?)
        Public m_dVcdeg As Double()       'コンクリート縁圧縮応力度(N/mm2)
        Public m_dVsdeg As Double()       '鉄筋縁引張応力度(N/mm2)
        Public m_dVydeg As Double()       '降伏強度(N/mm2)
        Public egVdVyd As Double()       '鉄筋応力度/降伏強度
        Public m_dVwdeg As Double()       'ファイバ応力度(N/mm2)
        Public egVdVwd As Double()       'ファイバ応力度/許容応力度
        Public m_dkk As Double()       'コンクリート変化率
        Public m_djj As Double()       '鉄筋弾性係数
        Public m_dCj As Double()       'コンクリート弾性係数
        Public m_dcf As Double()       'コンクリート設計基準強度
        Public m_dwlim As Double()       'コンクリート単位容積重量
        Public k1 As Double()       'コンクリートピッチf
        Public k2 As Double()       'コンクリートピッチf
        Public k3 As Double()       'コンクリートピッチf

        Public m_dSgse As Double()       'コンクリートの許容曲げ圧縮応力
        Public m_dwdsg As Double()       'コンクリートの許容曲げ引張応力
        Public m_dVcdsg As Double()       'コンクリートの許容付着応力
        Public m_dSgwds As Double()       '   　　　〃　　 　せん断応力


        Public m_dSgc As Double()     	   '作用圧縮応力度
        Public m_dSgca As Double()     	   '作用圧縮応力度（最大）
        Public m_dSgsa As Double()     	   '作用引張応力度（最大）

        ' 二軸自治体コンクリート床版データ読込み（データファイルから内部変数へ）
        '   fp : データファイル番号
        Public Sub Read_Data_Shgn(ByVal fp As Integer)
            Dim i As Integer
            Dim st() As String
            ' Each line is split on commas and each field is converted with Val, which reads
            ' leading numeric text and gives 0 for an empty field. A line with fewer fields than
            ' the code indexes raises an index-out-of-range error.
            st = LineInput(fp).Split(",")
            'JBP_Data_Shgn
            m_ip = Val(st(0))               '変数記号
            m_dX = Val(st(1))               '変数値
            st = LineInput(fp).Split(",")
            m_dh = Val(st(0))               '床版厚
            m_db = Val(st(1))               'デッキプレート高さ
            ' The optional third field is read only when it exists, so the Split result is never
            ' indexed past its end.
            If 2 < st.Length Then
                TK_sw = Val(st(2))              'テーパー版有無
            Else
                TK_sw = 0
            End If
            'JBP_Data_Tkei
            For i = 0 To 1
                st = LineInput(fp).Split(",")
                Pich(i) = Val(st(0))       'コンクリートピッチ
                JBkb(i) = Val(st(1))       'コンクリート幅
                If 2 < st.Length Then
                    TKHn(i) = Val(st(2))       'テーパー高さ
                End If
                ' This line must have at least four fields: two influence coefficients followed by
                ' the coefficients for the idx and idy ends.
                st = LineInput(fp).Split(",")
                m_dke(i, 0) = Val(st(0))        '鉄筋縁応力の影響係数
                m_dke(i, 1) = Val(st(1))        '鉄筋縁応力の影響係数
                m_dkmx(i) = Val(st(2))        '鉄筋idx端応力集中係数
                m_dkmn(i) = Val(st(3))        '鉄筋idy端応力集中係数
                ' This line must also have at least four fields: upper spacing, lower spacing,
                ' area and unit weight.
                st = LineInput(fp).Split(",")
                m_ddy(i) = Val(st(0))            '鉄筋上縁間隔
                m_dd2(i) = Val(st(1))            '鉄筋下縁間隔
                m_dAs(i) = Val(st(2))            '鉄筋断面積
                m_dpw(i) = Val(st(3))            '鉄筋比重
            Next
            '補強材データ 
            st = LineInput(fp).Split(",")
            HTK.TKei = Val(st(0))
            HTK.Kei = Val(st(1))
            HTK.Pich = Val(st(2))
            HTK.Cple = Val(st(3))
            HTK.Angl = Val(st(4))
            HTK.Ashk = Val(st(5))
        End Sub

        ''' <summary>
        ''' Writes results as comma-separated lines; each value goes through StrTool.ValToStr with a
        ''' format pattern and a width, which is 11 here and 15 for the large counts. sw only
        ''' decides whether the HRG block is written after the two fixed blocks.
        ''' </summary>
        Public Sub Print_Data_Gnk(ByVal fp As Integer, ByVal sw As Integer)
            Dim i, ist, itk As Integer
            Dim st As String
            ' The first loop writes four lines per index, eight lines in total, grouping areas and
            ' ratios, widths, edge stresses, and fibre stress.
            For i = 0 To 1
                st = StrTool.ValToStr(m_dAsn(i), "####0.000", 11) & "," _
              & StrTool.ValToStr(m_dMueg(i), "###0.000", 11) & "," _
              & StrTool.ValToStr(egMdMu(i), "0.000", 11)
                PrintLine(fp, st)

                st = StrTool.ValToStr(m_dBd(i), "0.000", 11) & "," _
                   & StrTool.ValToStr(m_dBp(i), "0.000", 11) & "," _
                   & StrTool.ValToStr(m_dBn(i), "0.000", 11)
                PrintLine(fp, st)

                st = StrTool.ValToStr(m_dVcdeg(i), "####0.000", 11) & "," _
                   & StrTool.ValToStr(m_dVsdeg(i), "####0.000", 11) & "," _
                   & StrTool.ValToStr(m_dVydeg(i), "####0.000", 11) & "," _
                   & StrTool.ValToStr(egVdVyd(i), "0.000", 11)
                PrintLine(fp, st)
                st = StrTool.ValToStr(m_dVwdeg(i), "####0.000", 11) & "," _
                   & StrTool.ValToStr(egVdVwd(i), "0.000", 11)
                PrintLine(fp, st)
            Next
            ' The second loop writes another four lines per index; m_dVedsg and m_dGfesg are
            ' members of this structure that are not read by Read_Data_Shgn.
            For i = 0 To 1
                st = StrTool.ValToStr(m_dkk(i), "0.000000", 11) & "," _
                   & StrTool.ValToStr(m_djj(i), "0.000000", 11) & "," _
                   & StrTool.ValToStr(m_dCj(i), "###0", 11) & "," _
                   & StrTool.ValToStr(m_dcf(i), "###0", 11)
                PrintLine(fp, st)
                st = StrTool.ValToStr(m_dwlim(i), "###0.000", 11) & "," _
                   & StrTool.ValToStr(m_dSgc(i), "0.000", 11) & "," _
                   & StrTool.ValToStr(k1(i), "0.000", 11) & "," _
                   & StrTool.ValToStr(k2(i), "0.000", 11) & "," _
                   & StrTool.ValToStr(k3(i), "0.000", 11)
                PrintLine(fp, st)

                st = StrTool.ValToStr(m_dSgse(i), "###0.000", 11) & "," _
                   & StrTool.ValToStr(m_dwdsg(i), "###0.000", 11)
                PrintLine(fp, st)

                st = StrTool.ValToStr(m_dVcdsg(i), "####0.000", 11) & "," _
                   & StrTool.ValToStr(m_dSgwds(i), "###0.000", 11) & "," _
                   & StrTool.ValToStr(m_dVedsg(i), "###0.000", 11) & "," _
                   & StrTool.ValToStr(m_dGfesg(i), "0.00", 11)
                PrintLine(fp, st)
            Next
            ' Only sw values 0, 1 and 2 enable the HRG block; for example, sw = 3 or -1 gives itk
            ' = 0, and output stops after the first sixteen lines.
            If sw = 0 Or sw = 1 Or sw = 2 Then
                itk = 1
            Else
                itk = 0
            End If
            If itk <> 0 Then
                ' For each index this writes 23 fixed lines plus 6×HRG.np loop lines. With np = 3
                ' that is 41 lines per index and 82 lines in the block.
                For i = 0 To 1
                    ' np is repeated at the start of each index block, so the count appears before
                    ' each group of per-case rows.
                    st = StrTool.ValToStr(HRG.np, "#0", 11)
                    PrintLine(fp, st)
                    st = StrTool.ValToStr(HRG.m_dpwa(i), "0.00000000", 11) & "," _
                       & StrTool.ValToStr(HRG.m_dpwb(i), "0.00000000", 11)
                    PrintLine(fp, st)
                    st = StrTool.ValToStr(HRG.m_dkk(i), "0.000000", 11) & "," _
                       & StrTool.ValToStr(HRG.m_djj(i), "0.000000", 11) & "," _
                       & StrTool.ValToStr(HRG.m_dCc(i), "##0.000000", 11)
                    PrintLine(fp, st)
                    st = StrTool.ValToStr(HRG.m_dk1(i), "#0.000", 11) & "," _
                       & StrTool.ValToStr(HRG.m_dka(i), "#0.000", 11) & "," _
                       & StrTool.ValToStr(HRG.m_dSgcp(i), "#0.000", 11)
                    PrintLine(fp, st)
                    st = StrTool.ValToStr(HRG.m_dSgcrd(i), "##0.000", 11) & "," _
                       & StrTool.ValToStr(HRG.m_iSgcrd(i), "#0", 11)
                    PrintLine(fp, st)
                    ' Count-style values use the wider field width of 15 and a pattern with no
                    ' decimals.
                    st = StrTool.ValToStr(HRG.m_dZNic(i), "###########0", 15)
                    PrintLine(fp, st)
                    ' A fixed label is appended after the comma so that the line can be identified
                    ' in the output.
                    st = StrTool.ValToStr(HRG.m_dFcrd(i), "##0.000", 11) & ",コンクリート－疲労強度"
                    PrintLine(fp, st)
                    st = StrTool.ValToStr(HRG.hgSgFcrd(i), "#0.000", 11) & ",コンクリート－照査"
                    PrintLine(fp, st)
                    ' Loops over np cases; np = 0 writes no rows. Two-dimensional HRG arrays are
                    ' indexed (case, direction), so their first bound must cover np - 1.
                    For ist = 0 To HRG.np - 1
                        st = StrTool.ValToStr(HRG.m_dSgca(ist, i), "##0.000", 11) & "," _
                           & StrTool.ValToStr(HRG.m_dSgcb(ist, i), "##0.000", 11) & "," _
                           & StrTool.ValToStr(HRG.m_dSgcri(ist, i), "##0.000", 11)
                        PrintLine(fp, st)
                        ' Each pair of count values is written as a small mantissa with eight
                        ' decimals followed by an integer column and then a flag. The same layout
                        ' repeats in the two later case loops.
                        st = StrTool.ValToStr(HRG.m_dNica1D(ist, i), "0.00000000", 11) & "," _
                           & StrTool.ValToStr(HRG.m_dNica10(ist, i), "###0", 11) & "," _
                           & StrTool.ValToStr(HRG.m_dNicb1D(ist, i), "0.00000000", 11) & "," _
                           & StrTool.ValToStr(HRG.m_dNicb10(ist, i), "###0", 11) & "," _
                           & StrTool.ValToStr(HRG.m_iNicj(ist, i), "#0", 11)
                        PrintLine(fp, st)
                    Next ist
                    ' m_dSgspe is indexed by direction first, the reverse of the case arrays
                    ' above, and both of its columns are written.
                    st = StrTool.ValToStr(HRG.m_dFai(i), "##0.0", 11) & "," _
                       & StrTool.ValToStr(HRG.m_dk0(i), "#0.000", 11) & "," _
                       & StrTool.ValToStr(HRG.m_dkb(i), "#0.000", 11) & "," _
                       & StrTool.ValToStr(HRG.m_dalf(i), "#0.000", 11) & "," _
                       & StrTool.ValToStr(HRG.m_dSgsp(i), "#0.000", 11) & "," _
                       & StrTool.ValToStr(HRG.m_dSgspe(i, 0), "#0.000", 11) & "," _
                       & StrTool.ValToStr(HRG.m_dSgspe(i, 1), "#0.000", 11)
                    PrintLine(fp, st)

                    st = StrTool.ValToStr(HRG.m_dSgsrd(i), "##0.000", 11) & "," _
                       & StrTool.ValToStr(HRG.m_iSgsrd(i), "#0", 11)
                    PrintLine(fp, st)
                    st = StrTool.ValToStr(HRG.m_dZNis(i), "###########0", 15)
                    PrintLine(fp, st)
                    st = StrTool.ValToStr(HRG.m_dFsrd(i), "##0.000", 11) & ",鉄筋－疲労強度"
                    PrintLine(fp, st)
                    st = StrTool.ValToStr(HRG.hgSgFsrd(i), "#0.000", 11) & ",鉄筋－照査"
                    PrintLine(fp, st)

                    ' This second case loop has the same two-line-per-case shape as the first,
                    ' using the steel-series arrays.
                    For ist = 0 To HRG.np - 1
                        st = StrTool.ValToStr(HRG.m_dSgsa(ist, i), "##0.000", 11) & "," _
                            & StrTool.ValToStr(HRG.m_dSgsb(ist, i), "##0.000", 11) & "," _
                            & StrTool.ValToStr(HRG.m_dSgsri(ist, i), "##0.000", 11)
                        PrintLine(fp, st)
                        st = StrTool.ValToStr(HRG.m_dNisa1D(ist, i), "0.00000000", 11) & "," _
                           & StrTool.ValToStr(HRG.m_dNisa10(ist, i), "###0", 11) & "," _
                           & StrTool.ValToStr(HRG.m_dNisb1D(ist, i), "0.00000000", 11) & "," _
                           & StrTool.ValToStr(HRG.m_dNisb10(ist, i), "###0", 11) & "," _
                           & StrTool.ValToStr(HRG.m_iNisj(ist, i), "#0", 11)
                        PrintLine(fp, st)
                    Next ist
                    '------- shahaｾｲｼﾞｮｳﾊﾝ -------
                    st = StrTool.ValToStr(HRG.m_dVpdhg(i), "##0.000", 11) & "," _
                       & StrTool.ValToStr(HRG.m_dVcdhg(i), "###0.000", 11)
                    PrintLine(fp, st)
                    st = StrTool.ValToStr(HRG.m_dVrdhg(i), "##0.000", 11) & "," _
                        & StrTool.ValToStr(HRG.m_iVrdhg(i), "#0", 11)
                    PrintLine(fp, st)
                    st = StrTool.ValToStr(HRG.m_dZNiv(i), "###########0", 15)
                    PrintLine(fp, st)
                    st = StrTool.ValToStr(HRG.m_dVrcd(i), "###0.000", 11)
                    PrintLine(fp, st)
                    st = StrTool.ValToStr(HRG.hgVrdVrcd(i), "#0.000", 11)
                    PrintLine(fp, st)
                    '------- shahaｾｲｼﾞｮｳﾊﾝ -------
                    st = StrTool.ValToStr(HRG.m_dSgwpd(i), "##0.000", 11)
                    PrintLine(fp, st)
                    st = StrTool.ValToStr(HRG.m_dSgwrd(i), "##0.000", 11)
                    PrintLine(fp, st)
                    st = StrTool.ValToStr(HRG.m_dZNiw(i), "###########0", 15)
                    PrintLine(fp, st)
                    st = StrTool.ValToStr(HRG.m_dFwsrd(i), "###0.000", 11)
                    PrintLine(fp, st)
                    st = StrTool.ValToStr(HRG.hgSgFwsrd(i), "#0.000", 11)
                    PrintLine(fp, st)
                    ' The third case loop writes the v-series value alone on one line, then its
                    ' count pair line. The w-series line that follows also carries m_dSgsi in its
                    ' first column.
                    For ist = 0 To HRG.np - 1
                        st = StrTool.ValToStr(HRG.m_dVrihg(ist, i), "###0.000", 11)
                        PrintLine(fp, st)
                        st = StrTool.ValToStr(HRG.m_dNiva1D(ist, i), "0.00000000", 11) & "," _
                           & StrTool.ValToStr(HRG.m_dNiva10(ist, i), "###0", 11) & "," _
                           & StrTool.ValToStr(HRG.m_dNivb1D(ist, i), "0.00000000", 11) & "," _
                           & StrTool.ValToStr(HRG.m_dNivb10(ist, i), "###0", 11) & "," _
                           & StrTool.ValToStr(HRG.m_iNivj(ist, i), "#0", 11)
                        PrintLine(fp, st)
                        st = StrTool.ValToStr(HRG.m_dSgsi(ist, i), "###0.000", 11) & "," _
                           & StrTool.ValToStr(HRG.m_dNiwa1D(ist, i), "0.00000000", 11) & "," _
                           & StrTool.ValToStr(HRG.m_dNiwa10(ist, i), "###0", 11) & "," _
                           & StrTool.ValToStr(HRG.m_dNiwb1D(ist, i), "0.00000000", 11) & "," _
                           & StrTool.ValToStr(HRG.m_dNiwb10(ist, i), "###0", 11) & "," _
                           & StrTool.ValToStr(HRG.m_iNiwj(ist, i), "#0", 11)
                        PrintLine(fp, st)
                    Next ist
                Next i
            End If
        End Sub

    End Structure

End Module
End Namespace
