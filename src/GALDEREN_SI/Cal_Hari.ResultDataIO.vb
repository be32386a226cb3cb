' Holds the per-side arrays of JBP_Data and its nested jbp_Hr_Data, and moves them between memory
' and comma-separated text lines of an open file number. Every reader and writer walks two sides,
' index 0 then 1, with a fixed number of lines per side, so the order of lines is itself the file
' format and must match whatever wrote it. Read_Data_Gnk fills JBP_Data fields and then, depending
' on sw and CHK_VER_NUM, a further block held in HRG whose row count comes from the file.
' Print_Data_Kyk and Read_Data_Kyk are a matched pair that write and read three lines per side.
' Every array must already be sized before a reader runs, because indexing an unsized array
' throws.
Option Strict Off
Option Explicit On
Imports System.Math


Imports AS_MSGBOX.MsgBox_Module

Namespace GALDEREN_SI
Partial Module Cal_Hari

    Partial Structure JBP_Data
        '*** 取り込んだYKJ_SIのデータ

        '以下、BASE.XLSの曲げモーメント用ガセットの質量にて追加
        '２種類分を格納する配列（最大１種類追加)
        '以下、BASE.XLSの鉛直ブレース、鉛直ブレースガセットの設計曲げモーメント
        Dim m_dSgs() As Double

        '以下耐力比率用
        Dim m_dTul() As Double          '座屈時の終局荷重
        ''' <summary>
        ''' These per-side arrays are read at indices 0 and 1 by Read_Data_Kyk from the third line
        ''' of each side and written back in the same order by Print_Data_Kyk, so each must hold at
        ''' least two elements before either runs.
        ''' </summary>
        Dim m_dAws() As Double          'Wブレース断面積（mm2)
        Dim m_dSdck() As Double         '鉛直ブレースとWブレースの釣り合い曲げモーメント
        Dim m_dSdsk() As Double         '鉛直ブレースとWブレースの釣り合い曲げモーメント
        Dim m_dSGsh() As Double         '鉛直ブレースとWブレースの釣り合い曲げモーメント

        ''' <summary>
        ''' Groups the arrays of the block that Read_Data_Gnk reads through HRG when sw resolves to
        ''' 1. One-dimensional arrays hold one value per side (index 0 or 1). The two-dimensional
        ''' arrays filled by that reader are indexed (row, side), with rows running from 0 to np -
        ''' 1. m_dSgspe is the exception and is indexed (side, column). Every array is Nothing until
        ''' Init runs.
        ''' </summary>
        Structure jbp_Hr_Data
            ''' <summary>
            ''' One scalar shared by both sides, so the count read for side 1 replaces the count
            ''' read for side 0. Each side's row loops use the count read at the top of that side.
            ''' Init does not set it, and a count of 0 or less makes the row loops read nothing.
            ''' </summary>
            Dim np As Integer       '曲げモーメント位置数
            Dim m_dMe(,) As Double          '鉛直ブレース、鉛直ブレースガセットの設計曲げモーメント
            Dim m_dMgex(,) As Double        'ガセットプレート端の曲げモーメント
            Dim m_dMpg() As Double          'ガセットプレート重量(Kg/m)
            Dim m_dSe(,) As Double          '鉛直ブレース、鉛直ブレースガセットの設計曲げモーメント
            Dim m_dSgex(,) As Double        'ガセットプレート端部の応力度
            Dim m_dSpg() As Double          'ガセットプレート応力度

            Dim m_dGfmhg(,) As Double       'ガセットプレート曲げモーメントの補正係数
            Dim m_dGfshg(,) As Double       'ガセットプレート応力度の補正係数

            Dim m_dMp(,) As Double                  '鉛直ガセットプレート断面諸数値
            Dim m_dSp(,) As Double                  '鉛直ガセットプレート応力度

            Dim m_dMpYT(,,) As Double               '鉛直押し分岐ガセットプレート断面諸数値
            Dim m_dSpYT(,,) As Double               '鉛直押し分岐ガセットプレート応力度

            Dim m_dpwa() As Double                  'ガセット突出位置の計算式
            Dim m_dpwb() As Double                  'ガセット突出位置の計算式

            Dim m_dkk() As Double                       '鉛直押し分岐座屈長さ
            Dim m_djj() As Double                       'JBP用補正係数
            Dim m_dCc() As Double                       '鉛直押し分岐座屈長さと補正係数
            Dim m_dSgca(,) As Double                '内側鉛直押し許容曲げモーメント
            Dim m_dSgcb(,) As Double                '内側鉛直押し許容曲げモーメント
            Dim m_dSgsa(,) As Double                '外側鉛直押し許容曲げモーメント
            Dim m_dSgsb(,) As Double                '外側鉛直押し許容曲げモーメント
            Dim m_dSgcrd() As Double                'スペーサー軸力と許容曲げモーメントとの相関長さ　１：内側　２：外側
            Dim m_dSgsrd() As Double                'スペーサー軸力と許容曲げモーメントとの相関長さ　１：内側　２：外側
            Dim m_iSgcrd() As Integer               'スペーサー軸力と許容曲げモーメントとの相関長さ　１：内側　２：外側
            Dim m_iSgsrd() As Integer               'スペーサー軸力と許容曲げモーメントとの相関長さ　１：内側　２：外側
            Dim m_dSgcri(,) As Double               '内側鉛直押し許容曲げモーメント負担比率
            Dim m_dSgsri(,) As Double               '外側鉛直押し許容曲げモーメント負担比率

            Dim m_dk1() As Double           '鉛直押し分岐座屈時の荷重補正係数
            Dim m_dka() As Double           '鉛直押し分岐座屈時の荷重補正係数
            Dim m_dSgcp() As Double         '鉛直押し分岐座屈長さによる補正後許容応力度

            ''' <summary>
            ''' Read_Data_Gnk fills the 1D and 10 variants and the item numbers row by row for each
            ''' side, but not m_dNica or m_dNicb, which are only sized by Init. The outer (Nis),
            ''' vertical-load (Niv) and seismic (Niw) groups below follow the same pattern.
            ''' </summary>
            Dim m_dNica(,) As Double                '内側鉛直押し許容軸力
            Dim m_dNica10(,) As Double              '内側鉛直押し許容軸力
            Dim m_dNica1D(,) As Double              '内側鉛直押し許容軸力
            Dim m_iNicj(,) As Integer               '内側鉛直押し許容軸力項番
            Dim m_dNicb(,) As Double                '内側鉛直押し許容軸力
            Dim m_dNicb10(,) As Double              '内側鉛直押し許容軸力
            Dim m_dNicb1D(,) As Double              '内側鉛直押し許容軸力

            Dim m_dZNic() As Double                 '鉛直押し分岐根半径比
            Dim m_dFcrd() As Double                    '鉛直押し分岐軸力と許容曲げモーメントとの相関
            Dim hgSgFcrd() As Double                    '鉛直押し分岐軸力と許容曲げモーメントとの相関
            Dim m_dFai() As Double                  '鉛直押し分岐軸力負担比率
            Dim m_dk0() As Double                   '鉛直押し分岐座屈時軸力補正係数
            Dim m_dkb() As Double                   '鉛直押し分岐座屈時軸力補正係数
            Dim m_dalf() As Double                  '鉛直押し分岐座屈時軸力補正係数
            Dim m_dSgsp() As Double                 '鉛直押し分岐座屈長さによる補正後許容応力度

            'OG1
            Dim m_dSgspe(,) As Double                 '鉛直押し分岐座屈長さによる補正後許容応力度
            'OG1 ここまで

            Dim m_dNisa(,) As Double                '外側鉛直押し許容軸力
            Dim m_dNisa10(,) As Double              '外側鉛直押し許容軸力
            Dim m_dNisa1D(,) As Double              '外側鉛直押し許容軸力
            Dim m_iNisj(,) As Integer               '外側鉛直押し許容軸力項番
            Dim m_dNisb(,) As Double                '外側鉛直押し許容軸力
            Dim m_dNisb10(,) As Double              '外側鉛直押し許容軸力
            Dim m_dNisb1D(,) As Double              '外側鉛直押し許容軸力

            Dim m_dZNis() As Double                 '鉛直押し分岐根半径比
            Dim m_dFsrd() As Double                     '鉛直押し分岐軸力と許容曲げモーメントとの相関
            Dim hgSgFsrd() As Double                     '鉛直押し分岐軸力と許容曲げモーメントとの相関

            Dim m_dVcdhg() As Double         'Wブレース中心間距離
            Dim m_dVpdhg() As Double        '鉛直荷重時のＷブレースの線材間隔
            Dim m_dVrdhg() As Double        '鉛直荷重時のＷブレース細長比による長さ
            Dim m_iVrdhg() As Integer       '鉛直荷重時のＷブレース細長比による長さ
            Dim m_dVrihg(,) As Double       '鉛直荷重時のＷブレースとガセットの角度
            Dim m_dNiva(,) As Double        '鉛直荷重時のＷブレース許容軸力
            Dim m_dNiva10(,) As Double      '鉛直荷重時のＷブレース許容軸力
            Dim m_dNiva1D(,) As Double      '鉛直荷重時のＷブレース許容軸力
            Dim m_dNivb(,) As Double        '鉛直荷重時のＷブレース許容軸力
            Dim m_dNivb10(,) As Double      '鉛直荷重時のＷブレース許容軸力
            Dim m_dNivb1D(,) As Double      '鉛直荷重時のＷブレース許容軸力
            Dim m_iNivj(,) As Integer       '鉛直荷重時のＷブレース許容軸力項番

            Dim m_dZNiv() As Double         '鉛直荷重時のＷブレース細長比
            Dim m_dVrcd() As Double         '鉛直荷重時と地震時の細長比長さ
            Dim hgVrdVrcd() As Double         '鉛直荷重時と地震時の細長比長さ
            Dim m_dSgwpd() As Double        '鉛直荷重時のＷブレース引張応力度
            Dim m_dSgwrd() As Double        '鉛直荷重時のＷブレース圧縮応力度
            Dim m_dNiwa(,) As Double        '地震時のＷブレース許容軸力
            Dim m_dNiwa10(,) As Double      '地震時のＷブレース許容軸力
            Dim m_dNiwa1D(,) As Double      '地震時のＷブレース許容軸力
            Dim m_dNiwb(,) As Double        '地震時のＷブレース許容軸力
            Dim m_dNiwb10(,) As Double      '地震時のＷブレース許容軸力
            Dim m_dNiwb1D(,) As Double      '地震時のＷブレース許容軸力
            Dim m_iNiwj(,) As Integer       '地震時のＷブレース許容軸力

            Dim m_dSgsi(,) As Double        '地震時のＷブレース許容応力度
            Dim m_dZNiw() As Double         '地震時のＷブレース細長比による長さ
            Dim m_dFwsrd() As Double           '地震時のＷブレース圧縮応力度
            Dim hgSgFwsrd() As Double           '地震時のＷブレース圧縮応力度
            ''' <summary>
            ''' Allocates every array with fixed upper bounds. A bound of (1) gives indices 0 and 1,
            ''' one per side. A bound of (20, 1) gives 21 rows by 2 sides, so m_dSgca holds 42
            ''' values, and m_dMpYT and m_dSpYT each get 2 × 21 × 2. ReDim without Preserve builds
            ''' new zero-filled arrays, so calling Init again wipes values already read. Because
            ''' this is a Structure, Init must be called on the stored variable itself; calling it
            ''' on a copy sizes only the copy.
            ''' </summary>
            Public Sub Init()
                ReDim m_dpwa(1)
                ReDim m_dpwb(1)
                ReDim m_dMe(1, 1)
                ReDim m_dGfmhg(1, 1)
                ReDim m_dMgex(1, 1)
                ReDim m_dMpg(1)
                ReDim m_dSe(1, 1)
                ReDim m_dGfshg(1, 1)
                ReDim m_dSgex(1, 1)
                ReDim m_dSpg(1)
                ReDim m_dMp(20, 1)
                ReDim m_dSp(20, 1)
                ReDim m_dMpYT(1, 20, 1)
                ReDim m_dSpYT(1, 20, 1)
                ReDim m_dkk(1)
                ReDim m_djj(1)
                ReDim m_dCc(1)
                ReDim m_dSgca(20, 1)
                ReDim m_dSgcb(20, 1)
                ReDim m_dSgsa(20, 1)
                ReDim m_dSgsb(20, 1)
                ReDim m_dSgcri(20, 1)
                ReDim m_dSgsri(20, 1)
                ReDim m_dSgcrd(1)
                ReDim m_dSgsrd(1)
                ReDim m_iSgcrd(1)
                ReDim m_iSgsrd(1)
                ReDim m_dk1(1)
                ReDim m_dka(1)
                ReDim m_dSgcp(1)
                ReDim m_dNica(20, 1)
                ReDim m_dNica10(20, 1) '2022/12/19
                ReDim m_dNica1D(20, 1)
                ReDim m_iNicj(20, 1)
                ReDim m_dNicb(20, 1)
                ReDim m_dNicb10(20, 1) '2022/12/19
                ReDim m_dNicb1D(20, 1)
                ReDim m_dZNic(1)
                ReDim m_dFcrd(1)
                ReDim hgSgFcrd(1)
                ReDim m_dFai(1)
                ReDim m_dk0(1)
                ReDim m_dkb(1)
                ReDim m_dalf(1)
                ReDim m_dSgsp(1)

                'OG1
                ReDim m_dSgspe(1, 1)
                'OG1 ここまで

                ReDim m_dNisa(20, 1)
                ReDim m_dNisa10(20, 1) '2022/12/19
                ReDim m_dNisa1D(20, 1)
                ReDim m_iNisj(20, 1)
                ReDim m_dNisb(20, 1)
                ReDim m_dNisb10(20, 1) '2022/12/19
                ReDim m_dNisb1D(20, 1)
                ReDim m_dZNis(1)
                ReDim m_dFsrd(1)
                ReDim hgSgFsrd(1)
                ReDim m_dVcdhg(1)
                ReDim m_dVpdhg(1)
                ReDim m_dVrdhg(1)
                ReDim m_iVrdhg(1)
                ReDim m_dVrihg(20, 1)
                ReDim m_dNiva(20, 1)
                ReDim m_dNiva10(20, 1) '2022/12/19
                ReDim m_dNiva1D(20, 1)
                ReDim m_dNivb(20, 1)
                ReDim m_dNivb10(20, 1) '2022/12/19
                ReDim m_dNivb1D(20, 1)
                ReDim m_iNivj(20, 1)
                ReDim m_dZNiv(1)
                ReDim m_dVrcd(1)
                ReDim hgVrdVrcd(1)
                ReDim m_dSgwpd(1)
                ReDim m_dSgwrd(1)
                ReDim m_dZNiw(1)
                ReDim m_dNiwa(20, 1)
                ReDim m_dNiwa10(20, 1) '2022/12/19
                ReDim m_dNiwa1D(20, 1)
                ReDim m_iNiwj(20, 1)
                ReDim m_dNiwb(20, 1)
                ReDim m_dNiwb10(20, 1) '2022/12/19
                ReDim m_dNiwb1D(20, 1)
                ReDim m_dSgsi(20, 1)
                ReDim m_dFwsrd(1)
                ReDim hgSgFwsrd(1)
            End Sub

        End Structure

        ''' <summary>
        ''' Has no Init, so its three arrays stay Nothing until they are sized elsewhere. Copying
        ''' this structure copies the array references, so both copies share the same elements.
        ''' </summary>
        Structure jbp_TKK_Data
            Public m_dtkK() As Double
            Public m_dtk2() As Double
            Public m_dtkA() As Double
        End Structure

        '*** 復元材料データ
        Public Sub Read_Data_Gnk(fp As Integer, sw As Integer)
            ' Reads from file number fp, splitting each line on commas and converting each field
            ' with Val. Val yields 0 for text that doesn't start with a number and stops at the
            ' first non-numeric character, so "12.5kg" gives 12.5. A line with fewer fields than
            ' the code indexes throws IndexOutOfRangeException, and reading past the end of the
            ' file throws too. In either case the fields assigned before the failure stay
            ' overwritten.
            Dim ii As Integer, jj As Integer
            Dim buf() As String      'ﾃﾞｰﾀ文字列分解用ﾊﾞｯﾌｧ

            ' First pass: four lines per side holding 3, 3, 4 and 2 values, and extra fields on a
            ' line are ignored. Both sides finish here before the second pass starts, so the file
            ' holds side 0 and then side 1 of this group before anything else.
            For ii = 0 To 1
                '---  JBP_DATA
                buf = LineInput(fp).Split(",")
                m_dAsn(ii) = Val(buf(0))    '材断面積(㎟)
                m_dMueg(ii) = Val(buf(1))   '材重量(Kg/m)
                egMdMu(ii) = Val(buf(2))
                buf = LineInput(fp).Split(",")
                m_dBd(ii) = Val(buf(0))     '支点幅(mm)
                m_dBp(ii) = Val(buf(1))     'パネル１の幅(mm)
                m_dBn(ii) = Val(buf(2))     'パネル２の幅(mm)
                buf = LineInput(fp).Split(",")
                m_dVcdeg(ii) = Val(buf(0))
                m_dVsdeg(ii) = Val(buf(1))
                m_dVydeg(ii) = Val(buf(2))
                egVdVyd(ii) = Val(buf(3))
                buf = LineInput(fp).Split(",")
                m_dVwdeg(ii) = Val(buf(0))
                egVdVwd(ii) = Val(buf(1))
            Next ii
            ' Second pass: four lines per side with 4, 5, 2 and 4 values. Unqualified names such
            ' as m_dkk and m_djj are JBP_Data's own members, separate from HRG.m_dkk and HRG.m_djj
            ' read later.
            For ii = 0 To 1
                '---  JBP_DATA
                buf = LineInput(fp).Split(",")
                m_dkk(ii) = Val(buf(0))         'たわみの最大位置(㎜)
                m_djj(ii) = Val(buf(1))         'J:JPB用補正係数でk1とする
                m_dCj(ii) = Val(buf(2))         'C:たわみの最大位置より求まるJの最大値と、ばねの効き
                m_dcf(ii) = Val(buf(3))         'cに作用する上向き外力
                buf = LineInput(fp).Split(",")
                m_dwlim(ii) = Val(buf(0))
                m_dSgc(ii) = Val(buf(1))            '終局時の鉛直押し分岐許容曲げモーメント
                k1(ii) = Val(buf(2))
                k2(ii) = Val(buf(3))
                k3(ii) = Val(buf(4))
                buf = LineInput(fp).Split(",")
                m_dSgse(ii) = Val(buf(0)) : m_dwdsg(ii) = Val(buf(1))
                buf = LineInput(fp).Split(",")
                m_dVcdsg(ii) = Val(buf(0)) : m_dSgwds(ii) = Val(buf(1))
                m_dVedsg(ii) = Val(buf(2)) : m_dGfesg(ii) = Val(buf(3))
            Next ii
            ' Turns sw into a yes/no flag for the HRG block. When CHK_VER_NUM exceeds 11000, sw 0,
            ' 1 and 2 all give 1; otherwise only 0 and 2 do, so sw = 1 loads the block at 11001
            ' but not at 11000. Any other value, such as 3 or -1, gives 0. sw is passed by value,
            ' so the caller's variable keeps its original value.
            If CHK_VER_NUM > 11000.0! Then
                If sw = 0 Or sw = 1 Or sw = 2 Then
                    sw = 1
                Else
                    sw = 0
                End If
            Else
                If sw = 0 Or sw = 2 Then
                    sw = 1
                Else
                    sw = 0
                End If
            End If
            ' Per side, the block takes 23 + 7 × np lines. These are the count line and seven
            ' header lines, two lines per inner row, five more header lines, two lines per outer
            ' row, ten lines of vertical-load and seismic values, and three lines per row. With np
            ' = 3 that is 44 lines per side, or 88 for both.
            If sw = 1 Then
                For ii = 0 To 1
                    '以下、BASE.XLSの曲げモーメント用ガセットの質量にて追加
                    buf = LineInput(fp).Split(",")
                    HRG.np = Val(buf(0))        '鉛直押し分岐分割数
                    buf = LineInput(fp).Split(",")
                    HRG.m_dpwa(ii) = Val(buf(0))         '鉛直押し分岐軸力位置計算式の補正係数
                    HRG.m_dpwb(ii) = Val(buf(1))         '鉛直押し分岐軸力位置計算式の補正係数
                    buf = LineInput(fp).Split(",")
                    HRG.m_dkk(ii) = Val(buf(0))           '鉛直押し分岐座屈長さ用補正係数
                    HRG.m_djj(ii) = Val(buf(1))           'JBP用補正係数
                    HRG.m_dCc(ii) = Val(buf(2))           '鉛直押し分岐座屈長さと補正係数
                    buf = LineInput(fp).Split(",")
                    HRG.m_dk1(ii) = Val(buf(0))            '鉛直押し分岐座屈時の荷重補正係数
                    HRG.m_dka(ii) = Val(buf(1))             '鉛直押し分岐座屈時の荷重補正係数
                    HRG.m_dSgcp(ii) = Val(buf(2))          '鉛直押し分岐座屈長さによる補正後許容応力度
                    buf = LineInput(fp).Split(",")
                    ' This line carries a value and an integer companion. CInt rounds halves to
                    ' the even integer, so "2.5" gives 2 and "3.5" gives 4.
                    HRG.m_dSgcrd(ii) = Val(buf(0))
                    'OG1
                    HRG.m_iSgcrd(ii) = CInt(Val(buf(1)))
                    'OG1 ここまで

                    buf = LineInput(fp).Split(",")
                    HRG.m_dZNic(ii) = Val(buf(0))         '鉛直押し分岐根半径比
                    buf = LineInput(fp).Split(",")
                    HRG.m_dFcrd(ii) = Val(buf(0))            '鉛直押し分岐軸力と許容曲げモーメントとの相関
                    buf = LineInput(fp).Split(",")
                    HRG.hgSgFcrd(ii) = Val(buf(0))    '鉛直押し分岐軸力と許容応力度との相関

                    ' Reads np rows for this side into (jj, ii). With Init's bounds jj can reach
                    ' at most 20, so np must not exceed 21. The first line of each row holds the a
                    ' and b values and the share; the second holds the 1D and 10 variants followed
                    ' by an item number.
                    For jj = 0 To HRG.np - 1
                        buf = LineInput(fp).Split(",")
                        HRG.m_dSgca(jj, ii) = Val(buf(0))       '内側鉛直押し許容曲げモーメント
                        HRG.m_dSgcb(jj, ii) = Val(buf(1))       '内側鉛直押し許容曲げモーメント
                        HRG.m_dSgcri(jj, ii) = Val(buf(2))      '内側鉛直押し許容曲げモーメント負担比率
                        buf = LineInput(fp).Split(",")
                        HRG.m_dNica1D(jj, ii) = Val(buf(0))      '内側鉛直押し許容軸力
                        HRG.m_dNica10(jj, ii) = Val(buf(1))      '内側鉛直押し許容軸力
                        HRG.m_dNicb1D(jj, ii) = Val(buf(2))      '内側鉛直押し許容軸力
                        HRG.m_dNicb10(jj, ii) = Val(buf(3))      '内側鉛直押し許容軸力
                        ' The Double from Val is converted implicitly to Integer under Option
                        ' Strict Off, rounding halves to even so that 4.5 gives 4. A value beyond
                        ' the Integer range throws OverflowException.
                        HRG.m_iNicj(jj, ii) = Val(buf(4))        '内側鉛直押し許容軸力項番
                    Next jj
                    buf = LineInput(fp).Split(",")
                    HRG.m_dFai(ii) = Val(buf(0))         '鉛直押圧分岐軸力負担比率
                    HRG.m_dk0(ii) = Val(buf(1))           '鉛直押し分岐座屈時軸力補正係数
                    HRG.m_dkb(ii) = Val(buf(2))           '鉛直押し分岐座屈時軸力補正係数
                    HRG.m_dalf(ii) = Val(buf(3))     '鉛直押し分岐座屈時軸力補正係数
                    HRG.m_dSgsp(ii) = Val(buf(4))    '鉛直押し分岐座屈長さによる補正後許容応力度
                    'OG1
                    If CHK_VER_NUM > 11000.0! Then
                        ' Only files with CHK_VER_NUM above 11000 carry these two extra fields, so
                        ' the line needs seven fields. For older files m_dSgspe keeps its previous
                        ' contents, which are zero after Init. Here the side is the first index,
                        ' unlike the row arrays, where it is the second.
                        HRG.m_dSgspe(ii, 0) = Val(buf(5))    '鉛直押し分岐座屈長さによる補正後許容応力度
                        HRG.m_dSgspe(ii, 1) = Val(buf(6))    '鉛直押し分岐座屈長さによる補正後許容応力度
                    End If
                    buf = LineInput(fp).Split(",")
                    HRG.m_dSgsrd(ii) = Val(buf(0))
                    'OG1
                    HRG.m_iSgsrd(ii) = CInt(Val(buf(1)))
                    buf = LineInput(fp).Split(",")
                    HRG.m_dZNis(ii) = Val(buf(0))           '外側鉛直押し分岐根半径比
                    buf = LineInput(fp).Split(",")
                    HRG.m_dFsrd(ii) = Val(buf(0))            '外側鉛直押し分岐軸力と許容曲げモーメントとの相関
                    buf = LineInput(fp).Split(",")
                    HRG.hgSgFsrd(ii) = Val(buf(0))   '外側鉛直押し分岐軸力と許容応力度との相関
                    ' Outer rows use the same two-line layout and the same np as the inner rows
                    ' above.
                    For jj = 0 To HRG.np - 1
                        buf = LineInput(fp).Split(",")
                        HRG.m_dSgsa(jj, ii) = Val(buf(0))       '外側鉛直押し許容曲げモーメント
                        HRG.m_dSgsb(jj, ii) = Val(buf(1))       '外側鉛直押し許容曲げモーメント
                        HRG.m_dSgsri(jj, ii) = Val(buf(2))      '外側鉛直押し許容曲げモーメント負担比率
                        buf = LineInput(fp).Split(",")
                        HRG.m_dNisa1D(jj, ii) = Val(buf(0))      '外側鉛直押し許容軸力
                        HRG.m_dNisa10(jj, ii) = Val(buf(1))      '外側鉛直押し許容軸力
                        HRG.m_dNisb1D(jj, ii) = Val(buf(2))      '外側鉛直押し許容軸力
                        HRG.m_dNisb10(jj, ii) = Val(buf(3))      '外側鉛直押し許容軸力
                        HRG.m_iNisj(jj, ii) = Val(buf(4))        '外側鉛直押し許容軸力項
                    Next jj
                    ' Ten lines follow. The first two carry two values each, and the integer on
                    ' the second line rounds the same way as the item numbers; the rest carry one
                    ' value each.
                    buf = LineInput(fp).Split(",")
                    HRG.m_dVpdhg(ii) = Val(buf(0))         '鉛直荷重時のＷブレースの線材間隔
                    HRG.m_dVcdhg(ii) = Val(buf(1))         'Wブレース中心間距離(N)
                    buf = LineInput(fp).Split(",")
                    HRG.m_dVrdhg(ii) = Val(buf(0))
                    HRG.m_iVrdhg(ii) = Val(buf(1))     '鉛直荷重時のＷブレース細長比による長さ
                    buf = LineInput(fp).Split(",")
                    HRG.m_dZNiv(ii) = Val(buf(0))            '鉛直荷重時のＷブレース細長比
                    buf = LineInput(fp).Split(",")
                    HRG.m_dVrcd(ii) = Val(buf(0))                '地震時と鉛直荷重時の細長比長さ
                    buf = LineInput(fp).Split(",")
                    HRG.hgVrdVrcd(ii) = Val(buf(0))    '鉛直荷重時と地震時の細長比長さ
                    buf = LineInput(fp).Split(",")
                    HRG.m_dSgwpd(ii) = Val(buf(0))        '鉛直荷重時Wブレース引張応力度
                    buf = LineInput(fp).Split(",")
                    HRG.m_dSgwrd(ii) = Val(buf(0))      '鉛直荷重時のＷブレース圧縮応力度
                    buf = LineInput(fp).Split(",")
                    HRG.m_dZNiw(ii) = Val(buf(0))            '鉛直荷重時のＷブレース細長比
                    buf = LineInput(fp).Split(",")
                    HRG.m_dFwsrd(ii) = Val(buf(0))            '鉛直荷重時のＷブレース細長比
                    buf = LineInput(fp).Split(",")
                    HRG.hgSgFwsrd(ii) = Val(buf(0))    '鉛直荷重時と地震時の細長比長さ
                    ' Each row takes three lines. The first holds the angle alone, the second five
                    ' vertical-load values ending with an item number, and the third the seismic
                    ' stress followed by five seismic values ending with an item number.
                    For jj = 0 To HRG.np - 1
                        buf = LineInput(fp).Split(",")
                        HRG.m_dVrihg(jj, ii) = Val(buf(0))           '鉛直荷重時のＷブレースとガセットの角度
                        buf = LineInput(fp).Split(",")
                        HRG.m_dNiva1D(jj, ii) = Val(buf(0))      '鉛直荷重時のＷブレース許容軸力
                        HRG.m_dNiva10(jj, ii) = Val(buf(1))      '鉛直荷重時のＷブレース許容軸力
                        HRG.m_dNivb1D(jj, ii) = Val(buf(2))      '鉛直荷重時のＷブレース許容軸力
                        HRG.m_dNivb10(jj, ii) = Val(buf(3))      '鉛直荷重時のＷブレース許容軸力
                        HRG.m_iNivj(jj, ii) = Val(buf(4))        '鉛直荷重時のＷブレース許容軸力項番
                        buf = LineInput(fp).Split(",")
                        HRG.m_dSgsi(jj, ii) = Val(buf(0))     '地震時のＷブレース許容応力度
                        HRG.m_dNiwa1D(jj, ii) = Val(buf(1))      '地震時のＷブレース許容軸力
                        HRG.m_dNiwa10(jj, ii) = Val(buf(2))      '地震時のＷブレース許容軸力
                        HRG.m_dNiwb1D(jj, ii) = Val(buf(3))      '地震時のＷブレース許容軸力
                        HRG.m_dNiwb10(jj, ii) = Val(buf(4))      '地震時のＷブレース許容軸力
                        HRG.m_iNiwj(jj, ii) = Val(buf(5))        '地震時のＷブレース許容軸力項
                    Next jj
                Next ii
            End If

        End Sub

        'Print_Data_Kyk
        'Read_Data_Kyk
        Public Sub Print_Data_Kyk(fp As Integer)
            ' Writes three lines per side, side 0 first, in exactly the field order Read_Data_Kyk
            ' expects. Each value is formatted by ValToStr and the fields are joined with commas.
            ' The third line here always has five values, so files written by this method always
            ' take Read_Data_Kyk's optional branch. Changing the order or the count of fields here
            ' needs the same change in Read_Data_Kyk.
            Dim ii As Integer, pStr As String

            For ii = 0 To 1
                pStr = ValToStr(m_dkk(ii), "0.000000", 11) & "," &
                    ValToStr(m_djj(ii), "0.000000", 11)
                PrintLine(fp, pStr)
                pStr = ValToStr(m_dAsn(ii), "###0.000", 11) & "," &
                 ValToStr(m_dSgc(ii), "##0.000", 11) & "," &
                       ValToStr(m_dSgs(ii), "##0.000", 11) & "," &
                       ValToStr(m_dSgca(ii), "##0.000", 11) & "," &
                       ValToStr(m_dSgsa(ii), "##0.000", 11)
                PrintLine(fp, pStr)
                pStr = ValToStr(m_dAws(ii), "###0.000", 11) & "," &
                ValToStr(m_dTul(ii), "##0.000", 11) & "," &
                       ValToStr(m_dSdck(ii), "##0.000", 11) & "," &
                       ValToStr(m_dSdsk(ii), "##0.000", 11) & "," &
                       ValToStr(m_dSGsh(ii), "##0.000", 11)

                PrintLine(fp, pStr)
            Next ii
        End Sub

        ''' <summary>
        ''' Reads the three-lines-per-side layout that Print_Data_Kyk writes, into the same JBP_Data
        ''' arrays, which must hold at least two elements each. Blank or non-numeric fields become 0
        ''' through Val.
        ''' </summary>
        Public Sub Read_Data_Kyk(fp As Integer)
            Dim ii As Integer
            Dim buf As String
            Dim data() As String

            For ii = 0 To 1
                '---   JBP_DATA
                buf = LineInput(fp)
                data = buf.Split(",")

                m_dkk(ii) = Val(data(0))        '軸力負担比率(-)
                m_djj(ii) = Val(data(1))        'たわみの最大位置(mm)

                '材断面積とたわみの最大位置*******************************
                buf = LineInput(fp)
                data = buf.Split(",")

                m_dAsn(ii) = Val(data(0))           '材断面積(㎟)
                m_dSgc(ii) = Val(data(1))           '終局時の鉛直押し分岐許容曲げモーメント
                m_dSgs(ii) = Val(data(2))           '終局時の外側ブレース許容曲げモーメント (Sg+Pt)で求める
                m_dSgca(ii) = Val(data(3))      '内側の許容曲げモーメント(STEP1)
                m_dSgsa(ii) = Val(data(4))      '外側の許容曲げモーメント(STEP1)

                buf = LineInput(fp)
                data = buf.Split(",")
                m_dAws(ii) = Val(data(0))

                '材断面積とたわみの最大位置*******************************
                m_dTul(ii) = Val(data(1))           '材断面積(㎟)：座屈時の終局荷重("TUL(KN)"と同じ)
                ' A line that ends after m_dTul leaves the three balance values as they were
                ' before the call. When more fields are present, indices 3 and 4 are read as well,
                ' so the line must carry all five.
                If data.Length > 2 Then
                    m_dSdck(ii) = Val(data(2))      '鉛直ブレースとWブレースの釣り合い曲げモーメント
                    m_dSdsk(ii) = Val(data(3))      '鉛直ブレースとWブレースの釣り合い曲げモーメント
                    m_dSGsh(ii) = Val(data(4))      '鉛直ブレースとWブレースの釣り合い曲げモーメント
                End If
            Next ii
        End Sub

    End Structure

End Module
End Namespace
