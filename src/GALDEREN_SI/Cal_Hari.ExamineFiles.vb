' Builds a rebar size table and design strengths from the basic input, and writes and reads the
' text files that carry per-slot examination results for the module-level Pkd array. TKK_Data's
' three-argument Init derives every strength and allowable value before Print_Data can write them.
' Print_Examine writes one file, Rky_Data.txt or Rgk_Data.txt depending on Sw_Sekkei, and
' Read_Kyok and Read_Genk parse that same layout back. Read_Skd fills Pkd's counts and jbp arrays.
' The result readers use those counts and arrays instead of the file's own count line, so Read_Skd
' has to run first. Every routine uses file number 10, so only one of these files can be open at a
' time.
Option Strict Off
Option Explicit On
Imports AS_MSGBOX

Namespace GALDEREN_SI
Partial Module Cal_Hari

    Partial Structure TKK_Data
        ''' <summary>
        ''' tkK, ktk and tkA are parallel arrays indexed 0 to 12. tkK is the size label, ktk is the
        ''' diameter used in the area calculation, and tkA is the resulting cross-sectional area.
        ''' </summary>
        Dim tkK() As Double
        Dim ktk() As Double
        Dim tkA() As Double
        Dim m_dFck As Double
        Dim m_dFyk As Double '規準降伏点
        Dim m_dFuk As Double '規準引張り点
        Dim m_dEc As Double
        Dim m_dEs As Double
        ''' <summary>
        ''' These design-value arrays have three entries, one for each column I = 0 to 2 of
        ''' Gnk.GanmaM. They are allocated only by the three-argument Init.
        ''' </summary>
        Dim m_dFcd() As Double
        Dim m_dFyd() As Double
        Dim m_dFud() As Double
        Dim m_dFpcd() As Double
        Dim m_dFvcd() As Double
        Dim m_dFwcd() As Double
        Dim m_dFwyd As Double
        Dim m_dNe As Double
        ''' <summary>
        ''' Index 0 holds the tension case and index 1 holds the shear case, following the comments
        ''' inside Init.
        ''' </summary>
        Dim m_dTuca() As Double
        Dim m_dSgca As Double
        Dim m_dSgsa As Double
        Dim sw_Keta_TKK As Integer

        ''' <summary>
        ''' Builds only the size table. The strength arrays stay unallocated, so Print_Data must not
        ''' be called after this overload alone.
        ''' </summary>
        Sub Init()
            Dim I As Integer

            ReDim tkK(12)
            ReDim ktk(12)
            ReDim tkA(12)
            tkK(0) = 6
            ktk(0) = 6.35
            tkK(1) = 10
            ktk(1) = 9.53
            tkK(2) = 13
            ktk(2) = 12.7
            tkK(3) = 16
            ktk(3) = 15.9
            tkK(4) = 19
            ktk(4) = 19.1
            tkK(5) = 22
            ktk(5) = 22.2
            tkK(6) = 25
            ktk(6) = 25.4
            tkK(7) = 29
            ktk(7) = 28.6
            tkK(8) = 32
            ktk(8) = 31.8
            tkK(9) = 35
            ktk(9) = 34.9
            tkK(10) = 38
            ktk(10) = 38.1
            tkK(11) = 41
            ktk(11) = 41.3
            tkK(12) = 51
            ktk(12) = 50.8
            For I = 0 To 12
                ' Each area is the circle area of diameter ktk, passed through Marume.funMarume.
                ' For example, 12.7² / 4 × π ≈ 126.677.
                tkA(I) = Marume.funMarume((ktk(I) * ktk(I)) / 4 * 3.141592653589793, 3, MRE_SW)
            Next I
        End Sub

        ''' <summary>
        ''' Repeats the size table, then divides the characteristic strengths from khn by the GanmaM
        ''' factors. It derives the dependent values from those results and interpolates the
        ''' long-term allowable stresses from Fck.
        ''' </summary>
        Sub Init(ByVal khn As Include.KihonData, ByVal Gnk As Include.GenkaiJT_Data, ByVal TKsw As Integer)
            Dim I As Integer, J As Integer
            Dim ckFa(4) As Double
            Dim ckFb(4) As Double

            ReDim tkK(12)
            ReDim ktk(12)
            ReDim tkA(12)
            tkK(0) = 6
            ktk(0) = 6.35
            tkK(1) = 10
            ktk(1) = 9.53
            tkK(2) = 13
            ktk(2) = 12.7
            tkK(3) = 16
            ktk(3) = 15.9
            tkK(4) = 19
            ktk(4) = 19.1
            tkK(5) = 22
            ktk(5) = 22.2
            tkK(6) = 25
            ktk(6) = 25.4
            tkK(7) = 29
            ktk(7) = 28.6
            tkK(8) = 32
            ktk(8) = 31.8
            tkK(9) = 35
            ktk(9) = 34.9
            tkK(10) = 38
            ktk(10) = 38.1
            tkK(11) = 41
            ktk(11) = 41.3
            tkK(12) = 51
            ktk(12) = 50.8
            For I = 0 To 12
                tkA(I) = Marume.funMarume((ktk(I) * ktk(I)) / 4 * 3.141592653589793, 3, MRE_SW)
            Next I

            ReDim m_dFcd(2)
            ReDim m_dFyd(2)
            ReDim m_dFud(2)
            ReDim m_dFpcd(2)
            ReDim m_dFvcd(2)
            ReDim m_dFwcd(2)
            m_dFck = khn.Fck
            m_dFyk = khn.Fyk
            m_dFuk = khn.Fuk
            m_dEc = khn.Eck
            m_dEs = khn.Ess
            ' Uses only GanmaM(1, 0) with the digit argument 3, unlike m_dFyd(0), which uses the
            ' digit argument 1. The two values can therefore differ for the same input.
            m_dFwyd = Marume.funMarume(khn.Fyk / Gnk.GanmaM(1, 0), 3, MRE_SW)
            For I = 0 To 2
                ' Row 0 of GanmaM divides the concrete strength, and row 1 divides both steel
                ' strengths. The loop index chooses the column.
                m_dFcd(I) = Marume.funMarume(m_dFck / Gnk.GanmaM(0, I), 1, MRE_SW)
                m_dFyd(I) = Marume.funMarume(m_dFyk / Gnk.GanmaM(1, I), 1, MRE_SW)
                m_dFud(I) = Marume.funMarume(m_dFuk / Gnk.GanmaM(1, I), 1, MRE_SW)
                ' These three values are built from the already processed m_dFcd(I), so any change
                ' to Fcd's digit argument carries through to them. The formulas are 0.2·√fcd,
                ' 0.2·∛fcd and 1.25·√fcd.
                m_dFpcd(I) = Marume.funMarume(0.2 * (m_dFcd(I) ^ 0.5), 3, MRE_SW)
                m_dFvcd(I) = Marume.funMarume(0.2 * (m_dFcd(I) ^ (1 / 3)), 3, MRE_SW)
                m_dFwcd(I) = Marume.funMarume(1.25 * (m_dFcd(I) ^ 0.5), 3, MRE_SW)
            Next I
            ' This is the ratio Es / Ec taken straight from khn, with no safety factor applied.
            m_dNe = Marume.funMarume(m_dEs / m_dEc, 3, MRE_SW)
            sw_Keta_TKK = TKsw
            m_dSgsa = khn.SGm

            '長期におけるコンクリート強度τca
            ReDim m_dTuca(1)
            ' The breakpoint table is reloaded on every pass, but only ckFb changes between the
            ' tension case (I = 0) and the shear case (I = 1).
            For I = 0 To 1
                ckFa(0) = 18
                ckFa(1) = 21
                ckFa(2) = 24
                ckFa(3) = 30
                ckFa(4) = 40
                If I = 0 Then
                    '引張の場合
                    ckFb(0) = 0.4
                    ckFb(1) = 0.42
                    ckFb(2) = 0.45
                    ckFb(3) = 0.5
                    ckFb(4) = 0.55
                Else
                    'せん断の場合
                    ckFb(0) = 1.8
                    ckFb(1) = 1.9
                    ckFb(2) = 2
                    ckFb(3) = 2.2
                    ckFb(4) = 2.4
                End If

                ' This finds the first breakpoint above Fck and interpolates linearly from the one
                ' below it. For Fck = 27, J = 3 is chosen, giving tension 0.45 + (3/6)·0.05 =
                ' 0.475 and shear 2.0 + 0.5·0.2 = 2.1. When Fck is below 18, J = 1 is chosen and
                ' the first segment is extended downward. For Fck = 15, that gives 0.40 − 0.02 =
                ' 0.38.
                For J = 1 To 4
                    If m_dFck < ckFa(J) Then
                        m_dTuca(I) = ckFb(J - 1) + ((m_dFck - ckFa(J - 1)) / (ckFa(J) - ckFa(J - 1))) * (ckFb(J) - ckFb(J - 1))
                        Exit For
                    End If
                Next J
                ' At or above the last breakpoint the value is held at the table end (0.55 tension, 2.4
                ' shear).
                If m_dFck >= ckFa(4) Then m_dTuca(I) = ckFb(4)
                m_dTuca(I) = Marume.funMarume(m_dTuca(I), 2, MRE_SW)
            Next I

            '長期付着力
            ckFa(0) = 18
            ckFa(1) = 21
            ckFa(2) = 24
            ckFa(3) = 30
            ckFa(4) = 40
            ckFb(0) = 7
            ckFb(1) = 8
            ckFb(2) = 9
            ckFb(3) = 11
            ckFb(4) = 14
            ' The bond value uses the same interpolation as above. For Fck = 27 it gives 9 + 0.5·2
            ' = 10, and for Fck of 40 or more it is held at 14.
            For J = 1 To 4
                If m_dFck < ckFa(J) Then
                    m_dSgca = ckFb(J - 1) + ((m_dFck - ckFa(J - 1)) / (ckFa(J) - ckFa(J - 1))) * (ckFb(J) - ckFb(J - 1))
                    Exit For
                End If
            Next J
            If m_dFck >= ckFa(4) Then m_dSgca = ckFb(4)
            m_dSgca = Marume.funMarume(m_dSgca, 2, MRE_SW)
        End Sub

        ''' <summary>
        ''' Writes a fixed set of lines to the open file. The first line holds the five base values.
        ''' The second holds Fwyd and Ne. Three lines follow, one per GanmaM column. The last line
        ''' holds Sgsa, Sgca and both Tuca values.
        ''' </summary>
        Sub Print_Data(ByVal fp As Integer)
            Dim I As Integer
            Dim Str As String

            Str = ValToStr(m_dFck, "##0.000", 11) & "," & ValToStr(m_dFyk, "##0.000", 11) & "," & ValToStr(m_dFuk, "##0.000", 11) & "," & _
                  ValToStr(m_dEc, "##0.000", 11) & "," & ValToStr(m_dEs, "##0.000", 11)
            PrintLine(fp, Str)

            Str = ValToStr(m_dFwyd, "##0.000", 11) & "," & ValToStr(m_dNe, "##0.000", 11)
            PrintLine(fp, Str)

            For I = 0 To 2
                Str = ValToStr(m_dFcd(I), "##0.000", 11) & "," & ValToStr(m_dFyd(I), "##0.000", 11) & "," & ValToStr(m_dFud(I), "##0.000", 11) & "," & ValToStr(m_dFpcd(I), "##0.000", 11) & "," & ValToStr(m_dFvcd(I), "##0.000", 11) & "," & ValToStr(m_dFwcd(I), "##0.000", 11)
                PrintLine(fp, Str)
            Next I

            Str = ValToStr(m_dSgsa, "##0.00", 11) & "," & ValToStr(m_dSgca, "##0.00", 11) & "," & ValToStr(m_dTuca(0), "##0.00", 11) & "," & ValToStr(m_dTuca(1), "##0.00", 11)
            PrintLine(fp, Str)
        End Sub
    End Structure

    ''' <summary>
    ''' Writes the element count first, then the Shgn block and the Kyk block for each element in
    ''' order. A reader has to consume them in the same interleaved order.
    ''' </summary>
    Function Print_Kyok_Jbp(ByVal jbp() As JBP_Data, ByVal GALDEREN As Include.GALDEREN_data, ByVal fp As Integer) As Integer
        Dim I As Integer
        Dim Str As String

        Str = StrTool.ValToStr(jbp.Length, "#0", 11)
        PrintLine(fp, Str)

        For I = 0 To jbp.Length - 1
            jbp(I).Print_Data_Shgn(fp)
            jbp(I).Print_Data_Kyk(fp)
        Next I
    End Function


    ''' <summary>
    ''' Writes a version line, then four slot blocks. Each block is a "KNTP" marker, an "N,M,name"
    ''' line, and, only when N + M &gt; 0, that slot's detail data.
    ''' </summary>
    Sub Print_Examine(ByVal GALDEREN As Include.GALDEREN_data)
        Dim i As Integer
        Dim fp As Integer
        Dim Str As String

        fp = 10
        If GALDEREN.khn.Sw_Sekkei = 0 Then
            FileOpen(fp, Include.GALDEREN_CPATH + "Rky_Data.txt", OpenMode.Output)
        Else
            FileOpen(fp, Include.GALDEREN_CPATH + "Rgk_Data.txt", OpenMode.Output)
        End If

        ' The version line lets the readers tell this layout apart from files whose first line is
        ' already "KNTP".
        Str = SysVer.SYS_VER_NUM
        PrintLine(fp, Str)

        For i = 0 To 3
            '構造種別
            Str = "KNTP"
            PrintLine(fp, Str)
            '階数
            Str = ValToStr(Pkd(i).sw_N, "#0", 11) & "," & ValToStr(Pkd(i).sw_M, "#0", 11) & "," & Pkd(i).DName
            PrintLine(fp, Str)
            If Pkd(i).sw_M + Pkd(i).sw_N > 0 Then
                If GALDEREN.khn.Sw_Sekkei = 0 Then
                    Print_Kyok(i, GALDEREN, fp)
                Else
                    Print_Genk(i, GALDEREN, fp)
                End If
            End If
        Next i
        FileClose(fp)
    End Sub

    Sub Print_Genk(ByVal sw As Integer, ByVal GALDEREN As Include.GALDEREN_data, ByVal fp As Integer)
        Call Print_Genk_Jbp(Pkd(sw).jbp, GALDEREN, sw, fp)
    End Sub

    Sub Print_Kyok(ByVal sw As Integer, ByVal GALDEREN As Include.GALDEREN_data, ByVal fp As Integer)
        Call Print_Kyok_Jbp(Pkd(sw).jbp, GALDEREN, fp)
    End Sub

    ''' <summary>
    ''' Returns 0 on success and 1 when the chosen reader caught an exception. Sw_Sekkei decides
    ''' which file is read, exactly as in Print_Examine.
    ''' </summary>
    Function Read_Examine(ByVal GALDEREN As Include.GALDEREN_data) As Integer
        Dim Ret As Integer

        If GALDEREN.khn.Sw_Sekkei = 0 Then
            Ret = Read_Kyok()
        Else
            Ret = Read_Genk()
        End If

        Read_Examine = Ret
    End Function

    ''' <summary>
    ''' Fills Pkd slot by slot from Skd_Data.txt. Each "KNTP" marker advances J, so the number of
    ''' markers in the file must not exceed Pkd's size.
    ''' </summary>
    Sub Read_Skd()
        Dim N As Integer, M As Integer
        Dim S() As String
        Dim Str As String
        Dim I As Integer
        Dim J As Integer
        Dim sw_New As Integer
        Dim fp As Integer

        fp = 10

        J = -1
        sw_New = 0
        ' This changes the process's current drive and directory. The file itself is opened
        ' through GALDEREN_CPATH.
        ChDrive(Include.GALDEREN_PATH)
        ChDir(Include.GALDEREN_PATH)

        Try
            FileOpen(fp, Include.GALDEREN_CPATH + "Skd_Data.txt", OpenMode.Input)
            Str = LineInput(fp)
            ' A first line of "KNTP" marks a file with no version line. That line is kept in Str
            ' and treated as the first header through sw_New, so no line is skipped.
            If Str = "KNTP" Then
                SysVer.CHK_VER_NUM = 11000 '1.1.0
                sw_New = 1
            Else
                SysVer.CHK_VER_NUM = Val(Str)
            End If

            Do While Not EOF(fp)
                '初期
                If sw_New = 0 Then
                    Str = LineInput(fp)
                Else
                    sw_New = 0
                End If
                If Str = "KNTP" Then

                    J = J + 1
                    Str = LineInput(fp)
                    S = Str.Split(","c)

                    N = Val(S(0))
                    Pkd(J).sw_N = N
                    M = Val(S(1))
                    Pkd(J).sw_M = M
                    Pkd(J).DName = S(2)
                    ' The three reads consume consecutive sections of the file, so their order
                    ' must match the writer's. The plan values are read once for each jbp element
                    ' that Read_jbp_data produced.
                    If N <> 0 Or M <> 0 Then
                        Call Read_jbp_data(fp, J, Pkd(J).jbp)
                        Call Read_KMWS(fp, J, Pkd(J).Knt)
                        For I = 0 To Pkd(J).jbp.Length - 1
                            Call Pkd(J).jbp(I).Read_PlanValue(fp)
                        Next I
                    End If
                End If
            Loop
            FileClose(fp)
        Catch ex As Exception
            AS_MSG_BOX.AS_MSG("SKDファイルが見つかりません", MsgBoxStyle.OkOnly, "エラー", Nothing)
            FileClose(fp)
        End Try
    End Sub

    ''' <summary>
    ''' Reads reinforcement values into Pkd. J starts at -2 and steps by 2, so successive headers
    ''' fill slots 0, 2, 4 and so on.
    ''' </summary>
    Sub Read_Hsd()
        Dim S() As String
        Dim Str As String
        Dim I As Integer
        Dim J As Integer
        Dim K As Integer
        Dim KSD As Integer
        Dim II As Integer
        Dim fp As Integer

        fp = 10

        J = -2
        ChDrive(Include.GALDEREN_PATH)
        ChDir(Include.GALDEREN_PATH)

        Try
            FileOpen(fp, Include.GALDEREN_CPATH + "Hsd_Data.txt", OpenMode.Input)
            Do While Not EOF(fp)
                Str = LineInput(fp)
                If Str = "KNTP" Then
                    '補強筋デ－タ入
                    J = J + 2
                    Str = LineInput(fp)
                    S = Str.Split(","c)

                    KSD = Val(S(0))
                    Pkd(J).sw_Nhr = KSD
                    Pkd(J).DHrName = S(1)
                    If KSD <> 0 Then
                        '上端
                        S = LineInput(fp).Split(","c)
                        S = LineInput(fp).Split(","c)
                        Dim T_Max As Integer = Val(S(0))
                        Dim N_Max As Integer = Val(S(1))

                        ' The file must contain T_Max × N_Max × 2 lines of "Mp,Sp" pairs; for
                        ' example, T_Max = 2 and N_Max = 3 means 12 lines. The jbp and HRG arrays
                        ' must already be large enough for these indices.
                        For I = 0 To T_Max - 1
                            For II = 0 To N_Max - 1
                                For K = 0 To 1
                                    S = LineInput(fp).Split(","c)
                                    Pkd(J).jbp(I).HRG.m_dMp(II, K) = Val(S(0))
                                    Pkd(J).jbp(I).HRG.m_dSp(II, K) = Val(S(1))
                                Next K
                            Next II
                        Next I
                        '左下データ
                        Str = LineInput(fp)
                    End If
                End If
            Loop
            FileClose(fp)
        Catch ex As Exception
            AS_MSG_BOX.AS_MSG("HSDファイルが見つかりません", MsgBoxStyle.OkOnly, "エラー", Nothing)
            FileClose(fp)
        End Try
    End Sub

    ''' <summary>
    ''' Same layout as Read_Hsd, but J starts at -2 and steps by 3, so the first header lands in
    ''' slot 1 and the next in slot 4.
    ''' </summary>
    Sub Read_Htd()
        Dim S() As String
        Dim Str As String
        Dim I As Integer
        Dim J As Integer
        Dim K As Integer
        Dim KSD As Integer
        Dim II As Integer
        Dim fp As Integer

        fp = 10

        J = -2
        ChDrive(Include.GALDEREN_PATH)
        ChDir(Include.GALDEREN_PATH)

        Try
            FileOpen(fp, Include.GALDEREN_CPATH + "Htd_Data.txt", OpenMode.Input)
            Do While Not EOF(fp)
                Str = LineInput(fp)
                If Str = "KNTP" Then
                    '補強筋デ－タ入
                    J = J + 3
                    Str = LineInput(fp)
                    S = Str.Split(","c)

                    KSD = Val(S(0))
                    Pkd(J).sw_Nhr = KSD
                    Pkd(J).DHrName = S(1)
                    If KSD <> 0 Then
                        '上端
                        S = LineInput(fp).Split(","c)
                        S = LineInput(fp).Split(","c)
                        Dim T_Max As Integer = Val(S(0))
                        Dim N_Max As Integer = Val(S(1))

                        For I = 0 To T_Max - 1
                            For II = 0 To N_Max - 1
                                For K = 0 To 1
                                    S = LineInput(fp).Split(","c)
                                    Pkd(J).jbp(I).HRG.m_dMp(II, K) = Val(S(0))
                                    Pkd(J).jbp(I).HRG.m_dSp(II, K) = Val(S(1))
                                Next K
                            Next II
                        Next I
                        '左下データ
                        Str = LineInput(fp)
                    End If
                End If
            Loop
            FileClose(fp)
        Catch ex As Exception
            AS_MSG_BOX.AS_MSG("HTDファイルが見つかりません", MsgBoxStyle.OkOnly, "エラー", Nothing)
            FileClose(fp)
        End Try
    End Sub

    ''' <summary>
    ''' Parses Rgk_Data.txt in the layout written by Print_Examine and returns 1 if any exception
    ''' occurred.
    ''' </summary>
    Function Read_Genk() As Integer
        Dim sw_read_Err As Integer = 0
        Dim S() As String, Str As String
        Dim KS As Integer
        Dim I As Integer
        Dim J As Integer
        Dim sw_New As Integer
        Dim fp As Integer

        fp = 10
        J = -1
        sw_New = 0

        Try
            FileOpen(fp, Include.GALDEREN_CPATH + "Rgk_Data.txt", OpenMode.Input)

            Str = LineInput(fp)
            If Str = "KNTP" Then
                SysVer.CHK_VER_NUM = 11000 '1.1.0
                sw_New = 1
            Else
                SysVer.CHK_VER_NUM = Val(Str)

            End If

            Do While Not EOF(fp)
                If sw_New = 0 Then
                    Str = LineInput(fp)
                Else
                    sw_New = 0
                End If

                If Str = "KNTP" Then

                    J = J + 1

                    Str = LineInput(fp)
                    S = Str.Split(","c)
                    KS = Val(S(0))

                    ' With Option Strict Off, the integer sum is treated as True when it is
                    ' non-zero. The decision comes from the counts already in Pkd, not from the
                    ' line just parsed into KS.
                    If Pkd(J).sw_N + Pkd(J).sw_M Then
                        Str = LineInput(fp)
                        S = Str.Split(","c)
                        Dim N As Integer = Val(S(0))
                        ' N comes from the count line written by Print_Kyok_Jbp, and jbp must
                        ' already hold at least N elements. Each element reads its Shgn block,
                        ' then its Gnk block for slot J.
                        For I = 0 To N - 1
                            Call Pkd(J).jbp(I).Read_Data_Shgn(fp)
                            Call Pkd(J).jbp(I).Read_Data_Gnk(fp, J)
                        Next I
                    End If
                End If
            Loop
            FileClose(fp)

        Catch ex As Exception
            AS_MSG_BOX.AS_MSG("RGKファイルが見つかりません", MsgBoxStyle.OkOnly, "エラー", Nothing)
            FileClose(fp)
            sw_read_Err = 1
        End Try

        Read_Genk = sw_read_Err
    End Function

    ''' <summary>
    ''' Mirrors Read_Genk for Rky_Data.txt. The only difference is that each element reads its Kyk
    ''' block in place of the Gnk block.
    ''' </summary>
    Function Read_Kyok() As Integer
        Dim S() As String, Str As String
        Dim KS As Integer
        Dim I As Integer
        Dim J As Integer
        Dim sw_New As Integer
        Dim fp As Integer
        Dim sw_read_Err As Integer

        fp = 10
        J = -1
        sw_New = 0
        sw_read_Err = 0

        Try
            FileOpen(fp, Include.GALDEREN_CPATH + "Rky_Data.txt", OpenMode.Input)

            Str = LineInput(fp)
            If Str = "KNTP" Then
                SysVer.CHK_VER_NUM = 11000 '1.1.0
                sw_New = 1
            Else
                SysVer.CHK_VER_NUM = Val(Str)
            End If

            Do While Not EOF(fp)
                '初期
                If sw_New = 0 Then
                    Str = LineInput(fp)
                Else
                    sw_New = 0
                End If
                If Str = "KNTP" Then

                    J = J + 1

                    Str = LineInput(fp)
                    S = Str.Split(","c)
                    KS = Val(S(0))

                    '階数
                    If Pkd(J).sw_N + Pkd(J).sw_M Then
                        Str = LineInput(fp)
                        S = Str.Split(","c)
                        Dim N As Integer = Val(S(0))
                        For I = 0 To N - 1
                            Call Pkd(J).jbp(I).Read_Data_Shgn(fp)
                            Call Pkd(J).jbp(I).Read_Data_Kyk(fp)
                        Next I
                    End If
                End If
            Loop
            FileClose(fp)

        Catch ex As Exception
            AS_MSG_BOX.AS_MSG("RKYファイルが見つかりません", MsgBoxStyle.OkOnly, "エラー", Nothing)
            FileClose(fp)
            sw_read_Err = 1
        End Try

        Read_Kyok = sw_read_Err
    End Function

End Module
End Namespace
