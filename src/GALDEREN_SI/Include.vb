' Holds the program's shared data model and scratch state: nested structures for input, load,
' restraint and limit data, each with an Init that sizes its arrays and must run before the arrays
' are indexed. Cpy_Chkjbk_Data and Cpy_ChkGHR_Data copy parts of a GALDEREN_data into the
' module-level check copies Chkjbk and chkGHR. Set_GJS_Data reads the loads in entries 0 and 6 of
' jbk(sw).GPos_V and writes them into GJS as four load cases. Set_GJS_Data_HT makes four cases of
' one point load each, placed at a section centroid. Set_GJS_Data_HH makes four cases of
' trapezoidal and point loads over a bar that is split at every load boundary. The module also
' declares Win32 calls for process queries and shell launching.
Namespace GALDEREN_SI
Module Include
    ''' <summary>
    ''' Win32 access right passed as dwDesiredAccess to OpenProcess, so the returned handle can be
    ''' read by GetExitCodeProcess.
    ''' </summary>
    Public Const PROCESS_QUERY_INFORMATION = &H400

    Declare Function GetExitCodeProcess& Lib "kernel32" (ByVal hProcess As Long, ByRef lpExitCode As Long)
    Declare Function OpenProcess& Lib "kernel32" (ByVal dwDesiredAccess As Long, ByVal bInheritHandle As Long, ByVal dwProcessId As Long)
    Declare Function GetDesktopWindow Lib "user32" () As Integer 'デスクトップのハンドル取得関数
    ''' <summary>
    ''' Binds the ANSI entry point ShellExecuteA, so every string parameter is marshalled as a
    ''' null-terminated ANSI string through the LPStr attributes.
    ''' </summary>
    Declare Function ShellExecute Lib "shell32.dll" Alias "ShellExecuteA" _
(ByVal hWnd As Integer, _
<System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.LPStr)> ByVal lpOperation As String, _
<System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.LPStr)> ByVal lpFile As String, _
<System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.LPStr)> ByVal lpParameters As String, _
<System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.LPStr)> ByVal lpDirectory As String, _
ByVal nShowCmd As Integer) As Integer

    Public GALDERENData As GALDEREN_data
    Public GALDEREN_Chk As GALDEREN_data
    ''' <summary>
    ''' Two entries, indexed like GALDEREN.jbk.
    ''' </summary>
    Public Chkjbk(1) As JobukoData
    ''' <summary>
    ''' Filled by Cpy_ChkGHR_Data; it holds its own arrays, created by its Init, rather than sharing
    ''' those of the source structure.
    ''' </summary>
    Public chkGHR As Hirou_Gairyoku_data

    ''' <summary>
    ''' Eight load cases. Set_GJS_Data_HT resets and fills entries 0 to 3, and Set_GJS_Data_HH
    ''' resets and fills entries 4 to 7, so each builder leaves the other half untouched.
    ''' </summary>
    Public GJS(7) As GairyokuData

    ''' <summary>
    ''' Five shared fonts of increasing size, created once when the module loads. They are typed as
    ''' Object, so callers must cast them to Font before use.
    ''' </summary>
    Public obFnt1 As Object = New Font("ＭＳ Ｐゴシック", 10)
    Public obFnt2 As Object = New Font("ＭＳ Ｐゴシック", 11)
    Public obFnt3 As Object = New Font("ＭＳ Ｐゴシック", 12)
    Public obFnt4 As Object = New Font("ＭＳ Ｐゴシック", 14)
    Public obFnt5 As Object = New Font("ＭＳ Ｐゴシック", 16)


    Public GALDEREN_PATH As String
    Public GALDEREN_FPath As String
    Public GALDEREN_FTitle As String
    Public GALDEREN_CPATH As String
    Public GALDEREN_PrvTL As String
    Public GALDEREN_PrvFP As String
    Public GALDEREN_FI_Pth As String
    Public GALDEREN_FI_Ttl As String

    Public ZIP_SW As Integer = 0


    Public SelPtnB As Integer
    Public MRE_SW As Integer
    Public Moji As String

    Public g_VerCheckFlag As Boolean
    Public HCm(1) As Cmb_Hko_Data

    Public HrGRow As Integer
    Public HrGHko As Double
    Public CmbNm50 As Integer
    Public CmbN50b As Integer
    Public ChkHrnp As Integer
    Public G_Mj50 As String
    Public CmbNm60 As Integer
    Public CmbN60b As Integer
    Public G_Mj60 As String
    Public CmbKTNm(1, 1, 3) As Integer
    Public CmbNmKT(1, 1) As Integer
    Public CmbNKT2(1, 1) As Integer


    Public KT_Moji(1, 1) As String
    Public Gr_Moji(1, 16) As String
    Public TKK_Mj(12) As String

    Public cmb_HR_n As Integer

    Public chKMWS(1, 1) As Boolean

    Public Base_BackColor As Color
    Public moFnt As Font
    Public muFnt As Font

    Public ErrIndex As Integer
    Public ErNumber As Integer
    Public ErMsgMoji As String
    Public ErMsgTitl As String
    Public ErMsgPath As String
    Public galderen_newName As String
    Public frmMainName As String

    Public sw_Tab_HV(1) As Integer

    ''' <summary>
    ''' Init has to run before Copy, because Copy writes element by element into JBkb_T, JBkb_Y,
    ''' Pich_T, Pich_Y, HTK, GPos_H and GPos_V, and only Init allocates those arrays. i selects both
    ''' the target Chkjbk entry and the source jbk entry. It is also passed to Copy as its sw, so i
    ''' = 0 copies jbp_H even when KuiNum is 0.
    ''' </summary>
    Public Sub Cpy_Chkjbk_Data(i As Integer, GALDEREN As GALDEREN_data)

        Chkjbk(i).Init()
        Chkjbk(i).Copy(i, GALDEREN.khn.KuiNum(i), GALDEREN.jbk(i))

    End Sub

    ''' <summary>
    ''' Copies GALDEREN.GHR field by field into chkGHR, after Init has given chkGHR fresh arrays.
    ''' Only the first np segments and the first npT or npS loads of each segment are copied.
    ''' Anything beyond those counts stays as Init left it.
    ''' </summary>
    Public Sub Cpy_ChkGHR_Data(GALDEREN As GALDEREN_data)
        Dim ip As Integer
        Dim ig As Integer
        Dim ik As Integer
        Dim j As Integer


        ' Init sizes GPos_Y and GPos_T to 20 entries and ni and hd to 21, so GALDEREN.GHR.np must not
        ' exceed 20.
        chkGHR.Init()

        chkGHR.Hkd = GALDEREN.GHR.Hkd
        chkGHR.np = GALDEREN.GHR.np

        ' np sets how many segments are copied into ni, hd, GPos_Y and GPos_T. With np = 0,
        ' nothing in this loop runs and only Hkd and np carry over.
        For ip = 0 To GALDEREN.GHR.np - 1
            chkGHR.ni(ip) = GALDEREN.GHR.ni(ip)
            chkGHR.hd(ip) = GALDEREN.GHR.hd(ip)

            chkGHR.GPos_Y(ip).npT = GALDEREN.GHR.GPos_Y(ip).npT
            For j = 0 To GALDEREN.GHR.GPos_Y(ip).npT - 1
                chkGHR.GPos_Y(ip).Xi(j) = GALDEREN.GHR.GPos_Y(ip).Xi(j)
                chkGHR.GPos_Y(ip).Qi(j) = GALDEREN.GHR.GPos_Y(ip).Qi(j)
                chkGHR.GPos_Y(ip).Xj(j) = GALDEREN.GHR.GPos_Y(ip).Xj(j)
                chkGHR.GPos_Y(ip).Qj(j) = GALDEREN.GHR.GPos_Y(ip).Qj(j)
            Next

            chkGHR.GPos_T(ip).npT = GALDEREN.GHR.GPos_T(ip).npT
            For j = 0 To GALDEREN.GHR.GPos_T(ip).npT - 1
                chkGHR.GPos_T(ip).Xi(j) = GALDEREN.GHR.GPos_T(ip).Xi(j)
                chkGHR.GPos_T(ip).Qi(j) = GALDEREN.GHR.GPos_T(ip).Qi(j)
                chkGHR.GPos_T(ip).Xj(j) = GALDEREN.GHR.GPos_T(ip).Xj(j)
                chkGHR.GPos_T(ip).Qj(j) = GALDEREN.GHR.GPos_T(ip).Qj(j)

            Next
        Next

        ' KuT_Y and KuT_T must be sized for KuiNum(0) before the loop below writes into them. The
        ' third dimension gets KuiNum(0)+1 slots, while the loop fills indices 0 to KuiNum(0)-1.
        chkGHR.Set_KuiTo_Array(GALDEREN.khn.KuiNum(0), 0)

        For ip = 0 To GALDEREN.GHR.np - 1
            For j = 0 To 1
                ' Only Mv and Vk are copied for each pile-head entry. Mh and Hk keep the two-slot
                ' arrays that Set_KuiTo_Array created.
                For ig = 0 To GALDEREN.khn.KuiNum(0) - 1
                    For ik = 0 To 1
                        chkGHR.KuT_Y(ip, j, ig).Mv(ik) = GALDEREN.GHR.KuT_Y(ip, j, ig).Mv(ik)
                        chkGHR.KuT_Y(ip, j, ig).Vk(ik) = GALDEREN.GHR.KuT_Y(ip, j, ig).Vk(ik)
                        chkGHR.KuT_T(ip, j, ig).Mv(ik) = GALDEREN.GHR.KuT_T(ip, j, ig).Mv(ik)
                        chkGHR.KuT_T(ip, j, ig).Vk(ik) = GALDEREN.GHR.KuT_T(ip, j, ig).Vk(ik)
                    Next
                Next
            Next
        Next
        ' GPos_V always has two entries after Init, so the loop is fixed at 0 to 1. Both the
        ' trapezoid data and the point-load data, including Mk, are carried over.
        For ip = 0 To 1
            chkGHR.GPos_V(ip).npT = GALDEREN.GHR.GPos_V(ip).npT
            For j = 0 To GALDEREN.GHR.GPos_V(ip).npT - 1
                chkGHR.GPos_V(ip).Xi(j) = GALDEREN.GHR.GPos_V(ip).Xi(j)
                chkGHR.GPos_V(ip).Qi(j) = GALDEREN.GHR.GPos_V(ip).Qi(j)
                chkGHR.GPos_V(ip).Xj(j) = GALDEREN.GHR.GPos_V(ip).Xj(j)
                chkGHR.GPos_V(ip).Qj(j) = GALDEREN.GHR.GPos_V(ip).Qj(j)
            Next

            chkGHR.GPos_V(ip).npS = GALDEREN.GHR.GPos_V(ip).npS
            For j = 0 To GALDEREN.GHR.GPos_V(ip).npS - 1
                chkGHR.GPos_V(ip).ys(j) = GALDEREN.GHR.GPos_V(ip).ys(j)
                chkGHR.GPos_V(ip).Pk(j) = GALDEREN.GHR.GPos_V(ip).Pk(j)
                chkGHR.GPos_V(ip).Mk(j) = GALDEREN.GHR.GPos_V(ip).Mk(j)
            Next
        Next

    End Sub

    ''' <summary>
    ''' sw picks the builder and also indexes GALDEREN.jbk, so it must be 0 or 1. With 0, GJS 0 to 3 are
    ''' filled; with any other value, GJS 4 to 7 are filled.
    ''' </summary>
    Public Sub Set_GJS_Data(sw As Integer, GALDEREN As GALDEREN_data)
        If sw = 0 Then
            Set_GJS_Data_HT(sw, GALDEREN)
        Else
            Set_GJS_Data_HH(sw, GALDEREN)

        End If


    End Sub


    ''' <summary>
    ''' Builds load cases 0 to 3. First it finds the centroid (Gx, Gy) of a section made of three
    ''' rectangles and one triangle, using first moments of area. Then it totals the vertical load p
    ''' from GPos_V entries 0 and 6 of jbk(sw). Each case is one point load of ±p·m_dk, placed at Gy
    ''' for cases 0 and 1 and at Gx for cases 2 and 3.
    ''' </summary>
    Public Sub Set_GJS_Data_HT(sw As Integer, GALDEREN As GALDEREN_data)
        '矩形杭Ａ－Ａ方向を杭軸でつくられたRC,SRC杭の場合

        Dim j As Integer
        Dim i As Integer
        Dim ii(1) As Integer

        Dim sp(3) As Double
        Dim hi(3) As Double
        Dim yi(3) As Double
        Dim xi(3) As Double
        Dim kei(3) As Double
        Dim A(4) As Double
        Dim Sx(4) As Double
        Dim Sy(4) As Double


        ' Clears GJS 0 to 3, so counts and values left by an earlier call do not leak into this
        ' one.
        For i = 0 To 3
            GJS(i).Init()
        Next

        For i = 0 To 4
            A(i) = 0
            Sx(i) = 0
            Sy(i) = 0

        Next

        ' Part 0 is a full rectangle: sp0 wide and (Jobu_Up_z − Jobu_Dw) high, with its centroid
        ' at half the width and half the height. For example, Jobu_sp1 = 2, Jobu_Up_z = 4 and
        ' Jobu_Dw = 0 give A = 8, xi = 1 and yi = 2.
        sp(0) = GALDEREN.khn.Jobu_sp1
        hi(0) = GALDEREN.khn.Jobu_Up_z - GALDEREN.khn.Jobu_Dw
        xi(0) = sp(0) / 2
        yi(0) = hi(0) / 2
        kei(0) = 1

        sp(1) = GALDEREN.khn.Jobu_sp2
        hi(1) = GALDEREN.khn.Jobu_Up_h - GALDEREN.khn.Jobu_Dw
        xi(1) = sp(0) + sp(1) / 2
        yi(1) = hi(1) / 2
        kei(1) = 1

        ' Part 2 takes whatever width remains of B_Widths after parts 0 and 1. Its centroid x is
        ' offset by the two widths to its left, and its height uses Jobu_Up_h.
        sp(2) = GALDEREN.khn.B_Widths - sp(0) - sp(1)
        hi(2) = GALDEREN.khn.Jobu_Up_h - GALDEREN.khn.Jobu_Dw
        xi(2) = sp(0) + sp(1) + sp(2) / 2
        yi(2) = hi(2) / 2
        kei(2) = 1


        ' Part 3 is a triangle (kei = 1/2) over part 1's width, sp2, filling the height difference
        ' between Jobu_Up_z and Jobu_Up_h. Abs keeps its height positive whichever is higher.
        sp(3) = GALDEREN.khn.Jobu_sp2

        hi(3) = System.Math.Abs(GALDEREN.khn.Jobu_Up_z - GALDEREN.khn.Jobu_Up_h)
        ' The triangle's centroid lies one third of the way across from its right-angle side. When
        ' Up_z ≥ Up_h the triangle sits on top of Up_h at one third of sp2; otherwise it sits on
        ' top of Up_z at two thirds of sp2.
        If GALDEREN.khn.Jobu_Up_z >= GALDEREN.khn.Jobu_Up_h Then
            xi(3) = sp(0) + sp(1) * 1 / 3
            yi(3) = GALDEREN.khn.Jobu_Up_h - GALDEREN.khn.Jobu_Dw + hi(3) / 3

        Else
            xi(3) = sp(0) + sp(1) * 2 / 3
            yi(3) = GALDEREN.khn.Jobu_Up_z - GALDEREN.khn.Jobu_Dw + hi(3) / 3
        End If
        kei(3) = 1 / 2

        ' Slot 4 of A, Sx and Sy collects the totals of the four parts. The loop at 202 zeroes
        ' those slots first, which is why that reset is needed.
        For j = 0 To 3
            A(j) = sp(j) * hi(j) * kei(j)
            Sx(j) = A(j) * xi(j)
            Sy(j) = A(j) * yi(j)
            A(4) += A(j)
            Sx(4) += Sx(j)
            Sy(4) += Sy(j)

        Next


        Dim Gy As Double
        Dim Gx As Double

        ' Worked example with sp1 = 2, sp2 = 1, B_Widths = 5, Up_z = 4, Up_h = 3 and Dw = 0. The
        ' areas are 8, 3, 6 and 0.5, for a total A = 17.5. Sx = 8 + 7.5 + 24 + 1.167 = 40.667,
        ' giving Gx ≈ 2.324. Sy = 16 + 4.5 + 9 + 1.667 = 31.167, giving Gy ≈ 1.781. If the total
        ' area is 0, the Double division gives NaN or Infinity rather than an error.
        Gx = Sx(4) / A(4)
        Gy = Sy(4) / A(4)
        ' Only GPos_V entries 0 and 6 are read. Set_GJS_Data_HH uses the same pair.
        ii(0) = 0
        ii(1) = 6

        Dim p As Double


        p = 0
        ' p is the area under every trapezoid plus every point load of the two entries. For
        ' example, one trapezoid with Xi = 0, Xj = 2, Qi = 10 and Qj = 20 adds (10 + 20) × 2 / 2 =
        ' 30. A point load Pk = 5 then makes p = 35. With m_dk = 2, cases 0 and 2 carry 70 and
        ' cases 1 and 3 carry −70.
        For j = 0 To 1
            For i = 0 To GALDEREN.jbk(sw).GPos_V(ii(j)).npT - 1
                '台形部分集計
                Dim b2 As Double
                b2 = GALDEREN.jbk(sw).GPos_V(ii(j)).Xj(i) - GALDEREN.jbk(sw).GPos_V(ii(j)).Xi(i)
                p = p + (GALDEREN.jbk(sw).GPos_V(ii(j)).Qi(i) + GALDEREN.jbk(sw).GPos_V(ii(j)).Qj(i)) * b2 / 2
            Next

            '集中荷重部分集計
            For i = 0 To GALDEREN.jbk(sw).GPos_V(ii(j)).npS - 1
                p = p + GALDEREN.jbk(sw).GPos_V(ii(j)).Pk(i)
            Next
        Next

        '1番（断面－１）
        GJS(0).npS = 1
        ' Each case holds exactly one point load (npS = 1) and no trapezoids, because Init left
        ' npT at 0.
        GJS(0).ys(0) = Gy
        GJS(0).Pk(0) = p * GALDEREN.jbk(sw).m_dk

        '2番（断面－１,荷重は逆）
        GJS(1).npS = 1
        GJS(1).ys(0) = Gy
        GJS(1).Pk(0) = p * GALDEREN.jbk(sw).m_dk * -1

        '3番（断面－２）
        GJS(2).npS = 1
        GJS(2).ys(0) = Gx
        GJS(2).Pk(0) = p * GALDEREN.jbk(sw).m_dk

        '4番（断面－２,荷重は逆）
        GJS(3).npS = 1
        GJS(3).ys(0) = Gx
        GJS(3).Pk(0) = p * GALDEREN.jbk(sw).m_dk * -1

    End Sub

    ''' <summary>
    ''' Builds load cases 4 to 7 on a straight bar running from x = 0 to B_Length. Every trapezoid
    ''' start, trapezoid end and point-load position inside a member splits that member at a new
    ''' joint. Trapezoid end values are added to the member ends they meet. Point loads are added to
    ''' joints. The resulting members and nonzero joint loads become the four cases, with
    ''' alternating sign.
    ''' </summary>
    Public Sub Set_GJS_Data_HH(sw As Integer, GALDEREN As GALDEREN_data)
        '水平荷重ジョイント差をゼロとし荷重は轄力分担幅で消化させる


        Dim j As Integer
        Dim i As Integer
        Dim k As Integer
        Dim ii(1) As Integer
        Dim m As Integer

        Dim JNum As Integer

        '計算用構造体
        Dim Mem(0) As Cal_Frame.Member_Data
        ' Cal_Frame.Joint_Data and Member_Data are grown with ReDim Preserve as splits happen.
        ' Members refer to joints by index through sp and ep.
        Dim Jnt() As Cal_Frame.Joint_Data = New Cal_Frame.Joint_Data(1) {}


        Dim ys_qc(1) As Double

        '仮想フレームのノード座標データセット
        'xi=0、hi=0に設定
        Jnt(0).X = 0
        Jnt(0).Y = 0
        Jnt(1).X = GALDEREN.khn.B_Length
        Jnt(1).Y = 0

        '仮想フレームのノード個数の設定
        For i = 0 To Jnt.Length - 1
            Jnt(i).Init()
        Next

        Mem(0).sp = 0
        Mem(0).ep = 1

        ii(0) = 0
        ii(1) = 6

        ' Example: B_Length = 10 and one trapezoid from 3 to 7 with Qi = 5 and Qj = 9. The start
        ' splits member 0 at a new joint at 3, and the end then splits the member from 3 to 10 at
        ' a new joint at 7. The result is members 0–3 (0, 0), 3–7 (5, 9) and 7–10 (0, 0).
        For j = 0 To 1
            For i = 0 To GALDEREN.jbk(sw).GPos_V(ii(j)).npT - 1
                '    '台形部分集計

                '        '■□型荷重開始・集中荷重位置と流用到着点の座標と一致する場合、
                '        '最終到達点に到達し、切りあげ

                '        '■□型荷重終点・集中荷重位置と流用起点の座標と一致する場合、
                '        '最終到達点に到達し、切りあげ


                For k = 0 To Mem.Length - 1

                    '■□型荷重開始・集中荷重位置と流用到着点の座標と一致する場合、
                    '最終到達点に到達し、切りあげ
                    If System.Math.Abs(GALDEREN.jbk(sw).GPos_V(ii(j)).Xi(i) - Jnt(Mem(k).sp).X) < 0.0001 Then
                        ' A start within 0.0001 of a member's start joint adds its Qi there
                        ' without splitting. A start equal to B_Length, or lying outside 0 to
                        ' B_Length, matches no member and adds nothing.
                        Mem(k).Qi += GALDEREN.jbk(sw).GPos_V(ii(j)).Qi(i)
                        Exit For
                    End If

                    ' Members stay ordered left to right, and each member's ep is the next
                    ' member's sp. Splitting member k in place keeps that order, so the first
                    ' member that strictly contains the point is the only one that can.
                    If Jnt(Mem(k).sp).X < GALDEREN.jbk(sw).GPos_V(ii(j)).Xi(i) And _
                        GALDEREN.jbk(sw).GPos_V(ii(j)).Xi(i) < Jnt(Mem(k).ep).X Then
                        '新しいノードの追加

                        JNum = Jnt.Length
                        ' The new joint is appended at the end of Jnt. Joint indices therefore
                        ' follow creation order, not x order.
                        ReDim Preserve Jnt(JNum)
                        Jnt(JNum).Init()

                        Jnt(JNum).X = GALDEREN.jbk(sw).GPos_V(ii(j)).Xi(i)
                        Jnt(JNum).Y = 0

                        '部材数の増加
                        Dim MemNum As Integer

                        MemNum = Mem.Length
                        ReDim Preserve Mem(MemNum)

                        ' Members k and above are shifted up by one, from the top down, so no
                        ' entry is overwritten before it is copied. Afterwards Mem(k+1) holds the
                        ' old span of Mem(k), and the next two lines cut that span at the new
                        ' joint. The shift moves sp, ep, Qi and Qj.
                        For m = MemNum - 1 To k Step -1
                            Mem(m + 1).sp = Mem(m).sp
                            Mem(m + 1).ep = Mem(m).ep
                            Mem(m + 1).Qi = Mem(m).Qi
                            Mem(m + 1).Qj = Mem(m).Qj
                        Next

                        Mem(k).ep = JNum
                        Mem(k + 1).sp = JNum
                        ' The right half starts with zero load and receives the trapezoid's Qi.
                        ' The left half Mem(k) keeps the Qi and Qj it had before the split.
                        Mem(k + 1).Qi = 0
                        Mem(k + 1).Qj = 0

                        Mem(k + 1).Qi += GALDEREN.jbk(sw).GPos_V(ii(j)).Qi(i)

                        Exit For

                    End If

                Next


                '        '■□型荷重終点・集中荷重位置と流用起点の座標と一致する場合、
                '        '最終到達点に到達し、切りあげ

                For k = 0 To Mem.Length - 1

                    ' An end within 0.0001 of a member's end joint adds its Qj to that member's
                    ' Qj. An end at x = 0 matches no ep, because joint 0 is only ever a start.
                    If System.Math.Abs(GALDEREN.jbk(sw).GPos_V(ii(j)).Xj(i) - Jnt(Mem(k).ep).X) < 0.0001 Then
                        Mem(k).Qj += GALDEREN.jbk(sw).GPos_V(ii(j)).Qj(i)
                        Exit For
                    End If


                    ' Splitting at a trapezoid end gives its Qj to the left half, Mem(k), which
                    ' ends at the new joint. The right half starts with both ends at zero.
                    If Jnt(Mem(k).sp).X < GALDEREN.jbk(sw).GPos_V(ii(j)).Xj(i) And _
                        GALDEREN.jbk(sw).GPos_V(ii(j)).Xj(i) < Jnt(Mem(k).ep).X Then
                        '新しいノードの追加

                        JNum = Jnt.Length
                        ReDim Preserve Jnt(JNum)
                        Jnt(JNum).Init()

                        Jnt(JNum).X = GALDEREN.jbk(sw).GPos_V(ii(j)).Xj(i)
                        Jnt(JNum).Y = 0

                        '部材数の増加
                        Dim MemNum As Integer

                        MemNum = Mem.Length
                        ReDim Preserve Mem(MemNum)

                        For m = MemNum - 1 To k Step -1
                            Mem(m + 1).sp = Mem(m).sp
                            Mem(m + 1).ep = Mem(m).ep
                            Mem(m + 1).Qi = Mem(m).Qi
                            Mem(m + 1).Qj = Mem(m).Qj
                        Next

                        Mem(k).ep = JNum
                        Mem(k + 1).sp = JNum
                        Mem(k + 1).Qi = 0
                        Mem(k + 1).Qj = 0

                        Mem(k).Qj += GALDEREN.jbk(sw).GPos_V(ii(j)).Qj(i)

                        Exit For

                    End If

                Next

            Next

            'ノード間で集中荷重を分配することはない
            '上柱ジョイントあるいは接合部止まりで集中荷重は終了する

            '集中荷重部分集計

            For i = 0 To GALDEREN.jbk(sw).GPos_V(ii(j)).npS - 1

                For k = 0 To Mem.Length - 1

                    ' Point loads are held as joint loads (Pkk), not member loads. A position that
                    ' matches a member's start or end joint within 0.0001 adds to that joint, and
                    ' the start match is tested first.
                    If System.Math.Abs(GALDEREN.jbk(sw).GPos_V(ii(j)).ys(i) - Jnt(Mem(k).sp).X) < 0.0001 Then
                        Jnt(Mem(k).sp).Pkk += GALDEREN.jbk(sw).GPos_V(ii(j)).Pk(i)
                        Exit For
                    End If

                    If System.Math.Abs(GALDEREN.jbk(sw).GPos_V(ii(j)).ys(i) - Jnt(Mem(k).ep).X) < 0.0001 Then
                        Jnt(Mem(k).ep).Pkk += GALDEREN.jbk(sw).GPos_V(ii(j)).Pk(i)
                        Exit For
                    End If

                    ' A point load strictly inside a member adds a joint that carries the load,
                    ' and splits the member there with linear interpolation. Example: for a member
                    ' from 0 to 10 with Qi = 0 and Qj = 20, a point at 4 gives q = 4/10 × 20 = 8.
                    ' The left half runs 0 to 4 with ends (0, 8), and the right half runs 4 to 10
                    ' with ends (8, 20).
                    If Jnt(Mem(k).sp).X < GALDEREN.jbk(sw).GPos_V(ii(j)).ys(i) And _
                        GALDEREN.jbk(sw).GPos_V(ii(j)).ys(i) < Jnt(Mem(k).ep).X Then
                        '新しいノードの追加

                        JNum = Jnt.Length
                        ReDim Preserve Jnt(JNum)
                        Jnt(JNum).Init()

                        Jnt(JNum).X = GALDEREN.jbk(sw).GPos_V(ii(j)).ys(i)
                        Jnt(JNum).Y = 0
                        Jnt(JNum).Pkk += GALDEREN.jbk(sw).GPos_V(ii(j)).Pk(i)

                        '荷重の流用点計算
                        ys_qc(0) = (Jnt(JNum).X - Jnt(Mem(k).sp).X) / (Jnt(Mem(k).ep).X - Jnt(Mem(k).sp).X) * (Mem(k).Qj - Mem(k).Qi) + Mem(k).Qi
                        ys_qc(1) = Mem(k).Qj

                        '部材数の増加
                        Dim MemNum As Integer

                        MemNum = Mem.Length
                        ReDim Preserve Mem(MemNum)

                        For m = MemNum - 1 To k Step -1
                            Mem(m + 1).sp = Mem(m).sp
                            Mem(m + 1).ep = Mem(m).ep
                            Mem(m + 1).Qi = Mem(m).Qi
                            Mem(m + 1).Qj = Mem(m).Qj
                        Next

                        Mem(k).ep = JNum
                        Mem(k + 1).sp = JNum
                        Mem(k).Qj = ys_qc(0)
                        Mem(k + 1).Qi = ys_qc(0)
                        Mem(k + 1).Qj = ys_qc(1)
                        Exit For

                    End If

                Next

            Next

        Next

        '1番（断面－２,荷重は逆）
        For j = 4 To 7
            ' Cases 4 to 7 all get the same members, scaled by m_dk and by (−1)^(j−4). That makes
            ' cases 4 and 6 positive and cases 5 and 7 negated. GairyokuData holds 51 slots, so
            ' the members and loaded joints must number 51 or fewer.
            GJS(j).Init()
            GJS(j).npT = Mem.Length
            For i = 0 To Mem.Length - 1
                GJS(j).Xi(i) = Jnt(Mem(i).sp).X
                GJS(j).Xj(i) = Jnt(Mem(i).ep).X
                GJS(j).Qi(i) = Mem(i).Qi * GALDEREN.jbk(sw).m_dk * System.Math.Pow(-1, j - 4)
                GJS(j).Qj(i) = Mem(i).Qj * GALDEREN.jbk(sw).m_dk * System.Math.Pow(-1, j - 4)
            Next

            '集中荷重

            k = 0
            ' Point loads are written in joint index order, which is creation order rather than x
            ' order. A joint whose summed Pkk is exactly 0 is left out, and k ends as the count of
            ' loads written.
            For i = 0 To Jnt.Length - 1
                If Jnt(i).Pkk <> 0 Then
                    GJS(j).ys(k) = Jnt(i).X
                    GJS(j).Pk(k) = Jnt(i).Pkk * GALDEREN.jbk(sw).m_dk * System.Math.Pow(-1, j - 4)
                    k += 1
                End If
            Next

            GJS(j).npS = k


        Next

    End Sub

    ''' <summary>
    ''' Base input for the design. Init must run before Sw_KntP_Hk, Sw_KntP_D, KuiNum, HK or JKN are
    ''' indexed, because those arrays are only created there.
    ''' </summary>
    Public Structure KihonData
        Public Name As String

        '工法[矩形杭0OR砕石柱1,0:古い形式（ノーマル配置）or円形断面杭,1:新形式（H材杭など）]
        '工法[deep井戸型（RC,SRC）=0or軸部矩形以外の構造=1,0:独立フーチング（1:連続フーチング、2:地中梁）]
        Public Sw_KntP_Hk(,) As Integer
        Public Sw_Sekkei As Integer
        Public sw_KuiJKN As Integer
        Public Sw_KntP_D(,) As Integer
        '-----------------------------------------------------------------------

        '杭形式に合わせて変える杭形状の数値　パターン１（円形or角型）
        '杭形式に合わせて変える杭形状の数値　パターン２（Deep井戸基礎（RC,SRC））
        Public sww As Integer
        Public Jobu_Up_z As Double          'Jobu_Up_z
        Public Jobu_Up_h As Double          '縦杭のジョイント(上部梁上端）
        Public Jobu_Dw As Double            'Jobu_Dw
        Public B_Length As Double           'B_Length
        Public B_Widths As Double           'B_Width
        Public Jobu_sp1 As Double           'Jobu_sp
        Public Jobu_sp2 As Double           'Jobu_sp
        Public B_KuiJdn As Double
        '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－'
        Public K_TopPos As Double
        Public KuiNum() As Integer
        Public HK() As KuiPos_Data

        Public Fck As Double                'コンクリート設計基準強度
        Public Eck As Double                'コンクリートヤング率
        Public Ess As Double                '鉄　　　　ヤング率
        Public Fyk As Double                '主筋降伏強度（SD295）
        Public Fuk As Double                '主筋極限応力度（SD295）
        Public SGm As Double                '鋼板のポアソン比
        Public JKN() As KuiJkn_Data
        Public Structure KuiPos_Data
            Public KuiPos() As Double
            Public Sub Init()
                ReDim KuiPos(0)

            End Sub

        End Structure

        Public Sub Init()

            ReDim Sw_KntP_Hk(1, 1)
            Sw_KntP_Hk(0, 0) = 0
            Sw_KntP_Hk(0, 1) = 0
            Sw_KntP_Hk(1, 0) = 0
            Sw_KntP_Hk(1, 1) = 0

            ReDim Sw_KntP_D(1, 1)
            Sw_KntP_D(0, 0) = 0
            Sw_KntP_D(0, 1) = 0
            Sw_KntP_D(1, 0) = 0
            Sw_KntP_D(1, 1) = 0

            Sw_Sekkei = 0
            Jobu_Up_z = 0           'Jobu_Up_z
            Jobu_Up_h = 0
            Jobu_Dw = 0             'Jobu_Dw
            B_Length = 0            'B_Length
            B_Widths = 0            'B_dth
            B_KuiJdn = 0
            K_TopPos = 0

            ' Two pile counts, one for each jbk index. Cpy_Chkjbk_Data and Cpy_ChkGHR_Data read
            ' these to size the pile-head arrays.
            ReDim KuiNum(1)
            KuiNum(0) = 0
            KuiNum(1) = 0

            ReDim HK(1)
            HK(0).Init()
            HK(1).Init()

            Fck = 0             'コンクリート設計基準強度
            Eck = 0             'コンクリートヤング率
            Ess = 0             '鉄　　ヤング率
            Fyk = 0             '主筋降伏強度（SD295）
            Fuk = 0             '主筋極限応力度（SD295）
            SGm = 0             '鋼板のポアソン比
            ' JKN gets four entries whose sw_JKN and Kv_JKN arrays stay unallocated, since
            ' KuiJkn_Data has no Init.
            ReDim JKN(3)


        End Sub

    End Structure

    ''' <summary>
    ''' Two-slot arrays of moment, shear and axial force at a pile head. They are used as elements
    ''' of the three-dimensional KuT arrays.
    ''' </summary>
    Public Structure KuiTo_GairyokuData
        '杭頭荷重データ
        '杭頭荷重Ｍ
        Public Mv() As Double     'Y軸周り断面力　Myその１ その２
        Public Mh() As Double     'X軸周り断面力　Mxその１ その２
        '杭頭荷重Ｑ
        Public Hk() As Double     'X方向断面力
        Public Vk() As Double     '軸力　杭と同じ

        ''' <summary>
        ''' With sw = 0, all four arrays are recreated with zeros. Any other sw uses ReDim Preserve,
        ''' which keeps existing first-two values and creates the array if it is still unset.
        ''' </summary>
        Public Sub Init(sw As Integer)
            If sw = 0 Then
                ReDim Mh(1)
                ReDim Mv(1)
                ReDim Hk(1)
                ReDim Vk(1)
            Else
                ReDim Preserve Mh(1)
                ReDim Preserve Mv(1)
                ReDim Preserve Hk(1)
                ReDim Preserve Vk(1)
            End If
        End Sub


    End Structure

    ''' <summary>
    ''' Per-entry count, pitch and factor pairs, held in arrays of two slots indexed 0 and 1.
    ''' </summary>
    Public Structure JobukoShgn
        Public TKKN() As Integer
        Public TKFN() As Integer
        Public JBkb() As Double
        Public Pich() As Double
        Public TKHn() As Double
        Public TgKm() As Double

        ''' <summary>
        ''' The arrays are resized to two slots with Preserve, so existing values survive. TKKN or
        ''' TKFN values that are 0 are replaced by minTK, and TgKm is forced to 1 only when sw = 0.
        ''' For example, TKKN = {0, 4} with minTK = 3 becomes {3, 4}.
        ''' </summary>
        Public Sub Init(minTK As Integer, sw As Integer)
            Dim j As Integer

            ReDim Preserve TKKN(1)
            ReDim Preserve TKFN(1)
            ReDim Preserve JBkb(1)
            ReDim Preserve Pich(1)
            ReDim Preserve TKHn(1)
            ReDim Preserve TgKm(1)

            For j = 0 To 1
                If TKKN(j) = 0 Then TKKN(j) = minTK

                If TKFN(j) = 0 Then TKFN(j) = minTK

                If sw = 0 Then TgKm(j) = 1

            Next
        End Sub

    End Structure

    ''' <summary>
    ''' Per-direction data for the two jbk entries. Init allocates the fixed-size arrays, but leaves
    ''' jbp_H, jbp_V and KuT to Init_Jbp, Copy and Set_KuiTo_Array.
    ''' </summary>
    Public Structure JobukoData
        Public Sw_BzShgn As Integer '断面係数計算方法区分（１：担当梁と矩形と仮定  ２：断面周長とノーマル配置と仮定）
        Public JBkb_T() As Double
        Public JBkb_Y() As Double   'ジョイント深度
        Public Pich_T(,) As Double  '支点＝０梁成＝１
        Public Pich_Y(,) As Double  '支点＝０梁成＝１

        '杭形式に合わせて変える数値　パターン3
        Public HTK() As HokyoData
        Public Sw_TKF As Integer
        Public chkKuiNum As Integer
        Public m_dk As Double       '杭間隔
        Public sw_k As Double
        Public sw_HTK_h As Integer

        Public sw_TK_c As Integer
        Public sw_Haba As Integer
        Public Haba As Double

        Public sw_TK_hs As Integer
        '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－'
        '単位幅以外は集約

        Public jbp_V() As JobukoShgn
        Public jbp_H() As JobukoShgn

        ''' <summary>
        ''' Indexed as (case 0 to 3, side 0 to 1, pile 0 to n). It is sized by Set_KuiTo_Array.
        ''' </summary>
        Public KuT(,,) As KuiTo_GairyokuData

        '荷重深度毎荷重　単位区間
        Public GPos_H() As GairyokuData
        Public GPos_V() As GairyokuData

        Public Sub Init()

            ReDim JBkb_Y(1)
            ReDim JBkb_T(1)
            ReDim Pich_Y(1, 1)
            ReDim Pich_T(1, 1)
            ReDim HTK(1)

            For i As Integer = 0 To 1
                JBkb_Y(i) = 0
                JBkb_T(i) = 0

                For j As Integer = 0 To 1
                    Pich_Y(i, j) = 0
                    Pich_T(i, j) = 0
                Next

                HTK(i).Init()

            Next

            ' GPos_H gets 17 load entries and GPos_V gets 13, each with 51-slot arrays. The
            ' builders in this module read GPos_V entries 0 and 6.
            ReDim GPos_H(16)

            '荷重深度毎データセット
            For i As Integer = 0 To GPos_H.Length - 1
                GPos_H(i).Init()
            Next

            ReDim GPos_V(12)
            '荷重深度毎データセット
            For i As Integer = 0 To GPos_V.Length - 1
                GPos_V(i).Init()
            Next

        End Sub

        ''' <summary>
        ''' sw = 0 reallocates KuT and discards old data. Otherwise ReDim Preserve keeps old
        ''' entries; it may change only the last dimension, which is the one n sets. Each element's
        ''' arrays are then set up through KuiTo_GairyokuData.Init with the same sw.
        ''' </summary>
        Public Sub Set_KuiTo_Array(n As Integer, sw As Integer)
            Dim i As Integer
            Dim j As Integer
            Dim k As Integer

            If sw = 0 Then
                ReDim KuT(3, 1, n)
            Else
                ReDim Preserve KuT(3, 1, n)

            End If

            ' The third dimension has n+1 slots, but this loop covers indices 0 to n−1. When n is
            ' 0, it is raised to 1 so that the single slot, index 0, still gets its arrays.
            If n = 0 Then n = 1
            For i = 0 To 3
                For j = 0 To 1
                    For k = 0 To n - 1
                        KuT(i, j, k).Init(sw)
                    Next
                Next

            Next
        End Sub

        ''' <summary>
        ''' sw = 0 resizes jbp_H and any other value resizes jbp_V, each to n+1 entries with
        ''' Preserve. Every entry then goes through JobukoShgn.Init, so zero counts become minTK and
        ''' TgKm becomes 1 when tgsw = 0.
        ''' </summary>
        Public Sub Init_Jbp(ByVal sw As Integer, ByVal n As Integer, ByVal minTK As Integer, ByVal tgsw As Integer)

            Select Case sw
                Case 0
                    ReDim Preserve jbp_H(n)
                    For i As Integer = 0 To jbp_H.Length - 1
                        jbp_H(i).Init(minTK, tgsw)
                    Next

                Case Else
                    ReDim Preserve jbp_V(n)
                    For i As Integer = 0 To jbp_V.Length - 1
                        jbp_V(i).Init(minTK, tgsw)
                    Next

            End Select

        End Sub

        ''' <summary>
        ''' Copies mjbk into this structure, which must already have run Init. The copy is element
        ''' by element, so this structure keeps its own arrays. The pile-head arrays are rebuilt for
        ''' KuiNum, which can differ from the count mjbk was made with, so mjbk.KuT must have at
        ''' least KuiNum slots in its last dimension.
        ''' </summary>
        Public Sub Copy(ByVal sw As Integer, ByVal KuiNum As Integer, ByVal mjbk As JobukoData)

            '拡張元と作成時杭本数が異なる場合は、新しく杭頭荷重配列を作成し、
            'Set_KuiTo_Arrayで杭本数を更新する

            chkKuiNum = mjbk.chkKuiNum
            Sw_BzShgn = mjbk.Sw_BzShgn

            m_dk = mjbk.m_dk
            sw_k = mjbk.sw_k

            '杭形式に合わせて変える数値　パターン3
            For i As Integer = 0 To 1
                JBkb_T(i) = mjbk.JBkb_T(i)
                JBkb_Y(i) = mjbk.JBkb_Y(i)
                HTK(i).TKei = mjbk.HTK(i).TKei
                HTK(i).Pich = mjbk.HTK(i).Pich
                HTK(i).Angl = mjbk.HTK(i).Angl
                HTK(i).Cple = mjbk.HTK(i).Cple
                For j As Integer = 0 To 1
                    Pich_T(i, j) = mjbk.Pich_T(i, j)
                    Pich_Y(i, j) = mjbk.Pich_Y(i, j)
                Next

            Next
            Haba = mjbk.Haba

            sw_Haba = mjbk.sw_Haba
            sw_TK_c = mjbk.sw_TK_c
            sw_TK_hs = mjbk.sw_TK_hs
            '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－'
            Sw_TKF = mjbk.Sw_TKF
            sw_HTK_h = mjbk.sw_HTK_h

            'ピッチ数材料選択


            Dim DstNum As Integer

            ' With sw = 0, jbp_H is always copied, and jbp_V only when KuiNum > 0. With any other
            ' sw, both are copied only when KuiNum > 0. A list that is not copied keeps whatever
            ' this structure held before. Init(3, 1) allocates the two slots, and the values are
            ' then overwritten from the source.
            If sw = 0 Then
                ReDim jbp_H(mjbk.jbp_H.Length - 1)
                For i As Integer = 0 To jbp_H.Length - 1
                    jbp_H(i).Init(3, 1)
                    For j As Integer = 0 To 1
                        jbp_H(i).TKKN(j) = mjbk.jbp_H(i).TKKN(j)
                        jbp_H(i).TKFN(j) = mjbk.jbp_H(i).TKFN(j)
                        jbp_H(i).TKHn(j) = mjbk.jbp_H(i).TKHn(j)
                        jbp_H(i).Pich(j) = mjbk.jbp_H(i).Pich(j)
                        jbp_H(i).JBkb(j) = mjbk.jbp_H(i).JBkb(j)
                        jbp_H(i).TgKm(j) = mjbk.jbp_H(i).TgKm(j)

                    Next
                Next

                If KuiNum > 0 Then
                    ReDim jbp_V(mjbk.jbp_V.Length - 1)
                    For i As Integer = 0 To jbp_V.Length - 1
                        jbp_V(i).Init(3, 1)
                        For j As Integer = 0 To 1
                            jbp_V(i).TKKN(j) = mjbk.jbp_V(i).TKKN(j)
                            jbp_V(i).TKFN(j) = mjbk.jbp_V(i).TKFN(j)
                            jbp_V(i).TKHn(j) = mjbk.jbp_V(i).TKHn(j)
                            jbp_V(i).Pich(j) = mjbk.jbp_V(i).Pich(j)
                            jbp_V(i).JBkb(j) = mjbk.jbp_V(i).JBkb(j)
                            jbp_V(i).TgKm(j) = mjbk.jbp_V(i).TgKm(j)

                        Next
                    Next

                End If

            Else
                If KuiNum > 0 Then
                    ReDim jbp_H(mjbk.jbp_H.Length - 1)
                    For i As Integer = 0 To jbp_H.Length - 1
                        jbp_H(i).Init(3, 1)
                        For j As Integer = 0 To 1
                            jbp_H(i).TKKN(j) = mjbk.jbp_H(i).TKKN(j)
                            jbp_H(i).TKFN(j) = mjbk.jbp_H(i).TKFN(j)
                            jbp_H(i).TKHn(j) = mjbk.jbp_H(i).TKHn(j)
                            jbp_H(i).Pich(j) = mjbk.jbp_H(i).Pich(j)
                            jbp_H(i).JBkb(j) = mjbk.jbp_H(i).JBkb(j)
                            jbp_H(i).TgKm(j) = mjbk.jbp_H(i).TgKm(j)

                        Next
                    Next

                    ReDim jbp_V(mjbk.jbp_V.Length - 1)
                    For i As Integer = 0 To jbp_V.Length - 1
                        jbp_V(i).Init(3, 1)
                        For j As Integer = 0 To 1
                            jbp_V(i).TKKN(j) = mjbk.jbp_V(i).TKKN(j)
                            jbp_V(i).TKFN(j) = mjbk.jbp_V(i).TKFN(j)
                            jbp_V(i).TKHn(j) = mjbk.jbp_V(i).TKHn(j)
                            jbp_V(i).Pich(j) = mjbk.jbp_V(i).Pich(j)
                            jbp_V(i).JBkb(j) = mjbk.jbp_V(i).JBkb(j)
                            jbp_V(i).TgKm(j) = mjbk.jbp_V(i).TgKm(j)
                        Next
                    Next

                End If

            End If

            Sw_TKF = mjbk.Sw_TKF
            sw_HTK_h = mjbk.sw_HTK_h

            '荷重深度毎データセット
            For i As Integer = 0 To GPos_H.Length - 1
                GPos_H(i).npT = mjbk.GPos_H(i).npT

                For j As Integer = 0 To mjbk.GPos_H(i).npT - 1
                    GPos_H(i).Xi(j) = mjbk.GPos_H(i).Xi(j)
                    GPos_H(i).Qi(j) = mjbk.GPos_H(i).Qi(j)
                    GPos_H(i).Xj(j) = mjbk.GPos_H(i).Xj(j)
                    GPos_H(i).Qj(j) = mjbk.GPos_H(i).Qj(j)
                Next

                GPos_H(i).npS = mjbk.GPos_H(i).npS

                For j As Integer = 0 To mjbk.GPos_H(i).npS - 1
                    GPos_H(i).ys(j) = mjbk.GPos_H(i).ys(j)
                    GPos_H(i).Pk(j) = mjbk.GPos_H(i).Pk(j)
                    GPos_H(i).Mk(j) = mjbk.GPos_H(i).Mk(j)
                Next

            Next

            '荷重深度毎データセット
            For i As Integer = 0 To GPos_V.Length - 1
                GPos_V(i).npT = mjbk.GPos_V(i).npT

                For j As Integer = 0 To mjbk.GPos_V(i).npT - 1
                    GPos_V(i).Xi(j) = mjbk.GPos_V(i).Xi(j)
                    GPos_V(i).Qi(j) = mjbk.GPos_V(i).Qi(j)
                    GPos_V(i).Xj(j) = mjbk.GPos_V(i).Xj(j)
                    GPos_V(i).Qj(j) = mjbk.GPos_V(i).Qj(j)
                Next

                GPos_V(i).npS = mjbk.GPos_V(i).npS

                For j As Integer = 0 To mjbk.GPos_V(i).npS - 1
                    GPos_V(i).ys(j) = mjbk.GPos_V(i).ys(j)
                    GPos_V(i).Pk(j) = mjbk.GPos_V(i).Pk(j)
                    GPos_V(i).Mk(j) = mjbk.GPos_V(i).Mk(j)

                Next
            Next

            '杭頭データコピー
            Call Set_KuiTo_Array(KuiNum, 0)

            ' Set_KuiTo_Array(KuiNum, 0) has just recreated KuT with zeros. For each case, side 0
            ' then copies KuiNum piles and side 1 copies KuiNum − 1. With KuiNum = 3, piles 0 to 2
            ' are copied for side 0 and piles 0 to 1 for side 1.
            For i As Integer = 0 To 3
                For j As Integer = 0 To 1
                    If j = 0 Then
                        DstNum = KuiNum
                    Else
                        DstNum = KuiNum - 1
                    End If

                    For k As Integer = 0 To DstNum - 1
                        For l As Integer = 0 To 1
                            KuT(i, j, k).Mv(l) = mjbk.KuT(i, j, k).Mv(l)
                            KuT(i, j, k).Mh(l) = mjbk.KuT(i, j, k).Mh(l)
                            KuT(i, j, k).Hk(l) = mjbk.KuT(i, j, k).Hk(l)
                            KuT(i, j, k).Vk(l) = mjbk.KuT(i, j, k).Vk(l)

                        Next
                    Next
                Next
            Next

        End Sub

    End Structure

    ''' <summary>
    ''' Init zeroes every field except Kei, which keeps its current value.
    ''' </summary>
    Public Structure HokyoData
        Public Kei As Double    '直径
        Public TKei As Integer  '直径
        Public Pich As Double '鋼管杭ピッチ
        Public Angl As Double '角度
        Public Cple As Double '補剛材間隔
        Public Ashk As Double

        Public Sub Init()
            TKei = 0
            Pich = 0            '鋼管杭ピッチ
            Angl = 0
            Cple = 0            '補剛材間隔
            Ashk = 0

        End Sub

    End Structure

    ''' <summary>
    ''' One set of loads: npS point loads (ys, Pk, Mk) and npT trapezoids (Xi to Xj with end values
    ''' Qi and Qj). Init clears both counts and gives every array 51 slots, indices 0 to 50, so no
    ''' count may exceed 51.
    ''' </summary>
    Public Structure GairyokuData
        Public Name As String
        Public DefaultName As String


        Public npS As Integer                    '集中荷重ポジション数
        Public ys() As Double           '集中荷重の作用深さ
        Public Pk() As Double           '集中荷重
        Public Mk() As Double           '作用する集中荷重モーメント
        '－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－－'
        Public npT As Integer                    '端点数 端点数＝区間数+1
        Public Xi() As Double           '台形土圧の起点座標
        Public Xj() As Double           '台形土圧の終点座標
        Public Qi() As Double           '台形上段の土圧
        Public Qj() As Double           '台形下段の土圧

        Public Sub Init()
            Name = ""
            DefaultName = ""
            npT = 0
            npS = 0
            ReDim ys(50)
            ReDim Pk(50)
            ReDim Mk(50)
            ReDim Xi(50)
            ReDim Xj(50)
            ReDim Qi(50)
            ReDim Qj(50)

        End Sub

    End Structure

    ''' <summary>
    ''' Restraint flag tables: Kke is 7 × 18 and Kss is 4 × 18, and Init sets every entry to 0.
    ''' </summary>
    Public Structure KMAWS_Data
        Public Kke(,) As Integer
        Public Kss(,) As Integer

        Public Sub Init()
            ReDim Kke(6, 17)

            For i As Integer = 0 To 6
                For j As Integer = 0 To 17
                    Kke(i, j) = 0
                Next
            Next

            ReDim Kss(3, 17)

            For i As Integer = 0 To 3
                For j As Integer = 0 To 17
                    Kss(i, j) = 0
                Next
            Next

        End Sub

        ''' <summary>
        ''' swg = 0 writes flags into Kke, and any other value writes into Kss. sw = 0 selects the
        ''' pile-head patterns; any other value selects the second set. Flags are only ever set to
        ''' 1, never cleared, so repeated calls accumulate unless Init runs between them. An Index
        ''' with no matching Case changes nothing.
        ''' </summary>
        Public Sub Set_KMWS_Data(ByVal Index As Integer, ByVal sw As Integer, ByVal swg As Integer)
            '1：杭頭		2：杭方向打込み側	3：杭方向反対方向側

            If swg = 0 Then '変位法、Deep井戸
                '杭頭拘束
                If sw = 0 Then
                    Select Case Index
                        Case 0, 7
                            '0：自由
                            '7：ローラー

                        Case 1  '完全固定

                            '杭頭
                            Kke(0, 5) = 1

                            Kke(1, 4) = 1
                            Kke(1, 6) = 1

                            Kke(2, 7) = 1
                            Kke(2, 8) = 1

                            Kke(3, 5) = 1
                            Kke(3, 9) = 1

                        Case 2  '中間固定（杭と２次部材）

                            '杭頭
                            Kke(0, 2) = 1

                            Kke(1, 3) = 1

                        Case 3  '中間固定（杭と２次部材）

                            '杭頭
                            Kke(0, 2) = 1

                            Kke(1, 3) = 1

                        Case 4
                            '上部梁に剛接
                            '杭頭曲げ・軸力・せん断力拘束
                            Kke(0, 0) = 1
                            Kke(0, 5) = 1
                            Kke(0, 10) = 1

                            Kke(1, 0) = 1
                            Kke(1, 4) = 1
                            Kke(1, 5) = 1
                            Kke(1, 10) = 1

                        Case 5
                            '上部梁に鉛直方向ローラー、すべり止め（山留梁）
                            '杭頭軸力拘束

                            Kke(0, 0) = 1

                            Kke(1, 1) = 1
                            Kke(1, 4) = 1

                        Case 6
                            '上部梁に鉛直方向ローラー、すべり止め（山留梁）
                            '杭頭せん断力拘束
                            Kke(0, 0) = 1

                            Kke(1, 1) = 1
                            Kke(1, 4) = 1

                    End Select
                    '----------------------------------------------------------------------------------------
                Else
                    '打込み側杭端部、
                    Select Case Index
                        Case 0, 1, 2, 6, 7

                            '他の数字は杭頭変位パターンに投入しない

                        Case 3

                            Kke(0, 0) = 1
                            Kke(0, 4) = 1
                            Kke(0, 6) = 1

                            Kke(1, 0) = 1
                            Kke(1, 5) = 1
                            Kke(1, 7) = 1

                        Case 4 '上部梁に剛接

                            '完全支持

                            Kke(0, 0) = 1
                            Kke(0, 1) = 1
                            Kke(0, 4) = 1
                            Kke(0, 6) = 1

                            Kke(1, 0) = 1
                            Kke(1, 2) = 1
                            Kke(1, 5) = 1
                            Kke(1, 7) = 1

                        Case 5
                            '杭軸力
                            Kke(0, 0) = 1

                            Kke(1, 0) = 1
                            Kke(1, 1) = 1

                            Kke(2, 0) = 1
                            Kke(2, 1) = 1
                            Kke(2, 3) = 1

                    End Select
                End If

            Else        'RC,SRC杭（完全支持）
                '杭頭拘束
                If sw = 0 Then
                    Select Case Index
                        Case 0, 7
                            '0：自由
                            '7：ローラー

                        Case 1  '完全固定

                            '杭頭
                            Kss(0, 5) = 1

                            Kss(1, 4) = 1
                            Kss(1, 6) = 1

                            Kss(2, 7) = 1
                            Kss(2, 8) = 1

                            Kss(3, 5) = 1
                            Kss(3, 9) = 1

                        Case 2  '中間固定（杭と２次部材）

                            '杭頭
                            Kss(0, 2) = 1

                            Kss(1, 3) = 1

                        Case 3  '中間固定（杭と２次部材）

                            '杭頭
                            Kss(0, 2) = 1

                            Kss(1, 3) = 1

                        Case 4
                            '上部梁に剛接
                            '杭頭曲げ・軸力・せん断力拘束
                            Kss(0, 0) = 1
                            Kss(0, 5) = 1
                            Kss(0, 10) = 1

                            Kss(1, 0) = 1
                            Kss(1, 4) = 1
                            Kss(1, 5) = 1
                            Kss(1, 10) = 1

                        Case 5
                            '上部梁に鉛直方向ローラー、すべり止め（山留梁）
                            '杭頭軸力拘束

                            Kss(0, 0) = 1

                            Kss(1, 1) = 1
                            Kss(1, 4) = 1

                        Case 6
                            '上部梁に鉛直方向ローラー、すべり止め（山留梁）
                            '杭頭せん断力拘束
                            Kss(0, 0) = 1

                            Kss(1, 1) = 1
                            Kss(1, 4) = 1

                    End Select
                    '----------------------------------------------------------------------------------------
                Else
                    'RC,SRC杭の完全支持変位パターン設定
                    Select Case Index

                        Case 3

                            Kss(0, 0) = 1
                            Kss(0, 4) = 1
                            Kss(0, 6) = 1

                            Kss(1, 0) = 1
                            Kss(1, 5) = 1
                            Kss(1, 7) = 1

                        Case 4 '上部梁に剛接

                            '完全支持

                            Kss(0, 0) = 1
                            Kss(0, 1) = 1
                            Kss(0, 4) = 1
                            Kss(0, 6) = 1

                            Kss(1, 0) = 1
                            Kss(1, 2) = 1
                            Kss(1, 5) = 1
                            Kss(1, 7) = 1

                        Case 5
                            '杭軸力
                            Kss(0, 0) = 1

                            Kss(1, 0) = 1
                            Kss(1, 1) = 1

                            Kss(2, 0) = 1
                            Kss(2, 1) = 1
                            Kss(2, 3) = 1

                    End Select


                End If

            End If

        End Sub


    End Structure

    ''' <summary>
    ''' Init allocates sw_Genk (7), FKsu (2 × 2), n_dmg (4) and KT_Name (2 × 8) and zeroes five
    ''' switches. sw_DMN_Zu, sw_Keta_TKK, sw_Asn_kt, Sw_Cal_Sval and the sw_Ky fields keep their
    ''' current values.
    ''' </summary>
    Public Structure CalJokenData
        Public sw_Genk() As Integer
        Public Sw_minK As Integer
        Public Sw_BZ_Cal As Integer
        Public Sw_FlatSlav As Integer
        Public Sw_Set_PVal As Integer
        Public FKsu(,) As Double         '断面係数　最大ピッチにおいての　２：Y方向　１：T方向
        Public sw_DMN_Zu As Double
        Public Sw_Marume As Integer
        Public KT_Name(,) As String      'i,0=基礎梁　i,1=地中梁
        Public sw_Keta_TKK As Integer
        Public sw_Asn_kt As Integer
        Public Sw_Cal_Sval As Integer
        Public n_dmg() As Integer           'Mmax, Qmax, Pmax各荷重の最小断面算定用座標番号 
        Public sw_Ky_HkS As Integer         '仮想基礎梁の杭背面に対する高さを求める区分
        Public sw_KyAHkS As Integer
        Public sw_Ky_Sdn As Integer         '縦杭矩形断面幅探索の杭背面からの長さ区分（1:50cmにする）
        Public sw_Ky_AsS As Integer         '縦杭鉄筋数探索で、杭背面側鉄筋数を算定初期に減らす区分
        '（１：基礎スラブ挿入時数値）
        Public Sub Init()
            ReDim sw_Genk(6)
            ReDim FKsu(1, 1)
            ReDim n_dmg(3)

            Sw_minK = 0
            Sw_BZ_Cal = 0
            Sw_FlatSlav = 0
            Sw_Set_PVal = 0
            Sw_Marume = 0
            ReDim KT_Name(1, 7)
        End Sub
    End Structure

    ''' <summary>
    ''' Factor tables that Init fills with 1.0. The wlim values, EpFAs, Tk_Oryk_a and m_dk2 start at
    ''' 0.
    ''' </summary>
    Public Structure GenkaiJT_Data
        '優先度：１：梁成
        '2:ピッチ
        '3:杭径
        '4:板厚
        '5:鋼管本数
        Public GanmaF(,,) As Double     '成分別割増率　１：T方向　２：Y方向,３：安全率
        Public GanmaM(,) As Double      '限界区間  １：T方向　２：Y方向
        Public GanmaI() As Double       '優先度
        Public GanmaB(,) As Double      '上柱

        Public sw_wlim As Integer       '=0:指定無し（basで改変は可）、1：指定数値を用いる
        Public wlim(,) As Double        '指定数値を用いる場合に有効
        Public EpFAs As Double
        Public Tk_Oryk_a As Double      'T<=cm
        Public m_dk2 As Double          '負担幅

        Public sw_KBR_mx As Integer
        Public Sw_Set_PVal As Integer
        Public sw_Sekkei As Integer
        Public Sub Init()
            ReDim GanmaF(1, 15, 3)
            ReDim GanmaM(1, 2)
            ReDim GanmaI(5)
            ReDim GanmaB(2, 3)

            For i As Integer = 0 To 1
                ' The middle index runs 0 to 14 here, so GanmaF(i, 15, k) keeps the 0 that ReDim
                ' gives.
                For j As Integer = 0 To 14
                    For k As Integer = 0 To 3
                        GanmaF(i, j, k) = 1.0#
                    Next
                Next
            Next

            For i As Integer = 0 To 1
                For j As Integer = 0 To 2
                    GanmaM(i, j) = 1.0#
                Next
            Next

            For j As Integer = 0 To 5
                GanmaI(j) = 1.0#
            Next

            For i As Integer = 0 To 2
                For j As Integer = 0 To 3
                    GanmaB(i, j) = 1.0#
                Next
            Next

            sw_wlim = 0
            ReDim wlim(1, 1)
            wlim(0, 0) = 0
            wlim(0, 1) = 0
            wlim(1, 0) = 0
            wlim(1, 1) = 0
            EpFAs = 0

            Tk_Oryk_a = 0
            m_dk2 = 0

        End Sub

    End Structure

    ''' <summary>
    ''' Load data per segment: np segments with ni, hd, GPos_Y and GPos_T, plus two GPos_V entries
    ''' and two pile-head tables. Init fixes room at 20 segments, while KuT_Y and KuT_T allow first
    ''' indices 0 to 20.
    ''' </summary>
    Public Structure Hirou_Gairyoku_data
        Public Hkd As Double

        Public np As Integer                    '集中荷重ポジション数
        Public ni() As Double           '各要素の始点節点番号
        Public hd() As Double           '各要素の長さ

        '上記１番目で指定した変位パターンでの表示（分担幅別）
        Public GPos_Y() As GairyokuData  '上向きY
        Public GPos_T() As GairyokuData  '下向きT
        Public GPos_V() As GairyokuData

        Public KuT_Y(,,) As KuiTo_GairyokuData  '上向き

        Public KuT_T(,,) As KuiTo_GairyokuData  '下向き


        Public Sub Init()

            Hkd = 0
            np = 0

            ReDim GPos_V(1)

            GPos_V(0).Init()
            GPos_V(1).Init()

            Call Set_GPos_Data(20)

        End Sub

        ''' <summary>
        ''' ni and hd get n+1 slots, while GPos_Y and GPos_T get n entries. Each entry is
        ''' initialised, so every entry has its 51-slot load arrays.
        ''' </summary>
        Private Sub Set_GPos_Data(n As Integer)
            '下向きY
            ReDim ni(n)
            ReDim hd(n)

            ReDim GPos_Y(n - 1)
            ReDim GPos_T(n - 1)

            For i As Integer = 0 To n - 1
                GPos_Y(i).Init()
                GPos_T(i).Init()

            Next

        End Sub

        ''' <summary>
        ''' Same pattern as JobukoData.Set_KuiTo_Array, but with 21 segment slots and applied to
        ''' both KuT_Y and KuT_T. sw = 0 discards old data, and any other value keeps it through
        ''' ReDim Preserve.
        ''' </summary>
        Public Sub Set_KuiTo_Array(n As Integer, sw As Integer)
            Dim i As Integer
            Dim j As Integer
            Dim k As Integer

            If sw = 0 Then
                ReDim KuT_Y(20, 1, n)
                ReDim KuT_T(20, 1, n)
            Else
                ReDim Preserve KuT_Y(20, 1, n)
                ReDim Preserve KuT_T(20, 1, n)
            End If

            If n = 0 Then n = 1
            For i = 0 To 20
                For j = 0 To 1
                    For k = 0 To n - 1
                        KuT_Y(i, j, k).Init(sw)
                        KuT_T(i, j, k).Init(sw)
                    Next
                Next

            Next
        End Sub

    End Structure

    ''' <summary>
    ''' The whole design data set. Init must run first: it sizes jbk to two entries and KMWS to 8 ×
    ''' 4, and it calls Init on every nested part.
    ''' </summary>
    Public Structure GALDEREN_data
        Public sw_CAL As Integer

        Public khn As KihonData
        Public jbk() As JobukoData

        Public KMWS(,) As KMAWS_Data
        Public Clj As CalJokenData
        Public Gnk As GenkaiJT_Data
        Public Kyd As GenkaiJT_Data
        Public GHR As Hirou_Gairyoku_data

        Public Sub Init()

            khn.Init()

            ReDim jbk(1)
            jbk(0).Init()
            jbk(1).Init()

            ' Every one of the 32 restraint entries is initialised, so Set_KMWS_Data can write
            ' into Kke and Kss at once.
            ReDim KMWS(7, 3)

            For i As Integer = 0 To 7
                For j As Integer = 0 To 3
                    KMWS(i, j).Init()
                Next
            Next

            Clj.Init()
            Gnk.Init()
            GHR.Init()
            Kyd.Init()

        End Sub

    End Structure

    Public Structure Cmb_Hko_Data
        Public CmbNm10() As Integer
        Public CmbN10b() As Integer
        Public Cmb10_h() As Integer
        Public Cmb10_v() As Integer
        Public G_Mj10() As String


        ''' <summary>
        ''' Sizes CmbNm10, CmbN10b and G_Mj10 to two slots each. Cmb10_h and Cmb10_v stay
        ''' unallocated.
        ''' </summary>
        Public Sub Init()
            ReDim CmbNm10(1)
            ReDim CmbN10b(1)

            ReDim G_Mj10(1)

        End Sub

        Public Sub Init_p()


            For i As Integer = 0 To 1


            Next

        End Sub

    End Structure

    ''' <summary>
    ''' Has no Init, so sw_JKN and Kv_JKN must be allocated by the caller before they are indexed.
    ''' </summary>
    Public Structure KuiJkn_Data
        Public sw_KuiSet As Integer
        Public sw_KuiJKN As Integer
        Public Ip As Double

        Public Kv As Double
        Public sw_JKN() As Integer
        Public Kv_JKN() As Double
    End Structure

End Module

End Namespace
