''' <summary>
''' A small structure for the calculation: the template loaded (File > New), then a superstructure
''' 6 m wide and 20 m long, 2 m deep, on two steel pipes across the width and four along the length
''' (pinned), carrying its own weight 60 kN/m and a horizontal load 20 kN/m, with one load
''' combination per direction, for the allowable-stress method (sekkei 0) or the limit-state method
''' (sekkei 1). The screens are then set from it as after File > Open.
''' </summary>
Public Module CalcData
    Public Sub Fill(f As frmMain, sekkei As Integer, Optional across() As Double = Nothing)
        f.MenuItem_New.PerformClick()
        With GALDERENData.khn
            .Name = "calc test"
            .sww = 0
            .Sw_Sekkei = sekkei
            For i As Integer = 0 To 3
                .Sw_KntP_Hk(i \ 2, i Mod 2) = 1
            Next
            .B_Length = 20 : .B_Widths = 6
            .Jobu_Up_z = 3 : .Jobu_Up_h = 3 : .Jobu_Dw = 1 : .K_TopPos = 1.2
            .Fck = 24 : .Eck = 25 : .Ess = 200 : .Fyk = 345 : .Fuk = 490
            .KuiNum(0) = 2 : .KuiNum(1) = 4
            .HK(0).KuiPos = If(across, {0.5, 5.5}).Concat({0.0}).ToArray()
            .HK(1).KuiPos = {2.5, 7.5, 12.5, 17.5, 0}
            For i As Integer = 1 To 3
                .JKN(i).sw_KuiSet = 0 : .JKN(i).sw_KuiJKN = 0
                .JKN(i).sw_JKN = New Integer(.KuiNum(i \ 2)) {}
                .JKN(i).Kv_JKN = New Double(.KuiNum(i \ 2)) {}
            Next
        End With
        ' Sized as the basic-conditions and direction screens size them for these pile counts.
        GALDERENData.GHR.Set_KuiTo_Array(GALDERENData.khn.KuiNum(0), 1)
        For x As Integer = 0 To 1
            With GALDERENData.jbk(x)
                .Set_KuiTo_Array(GALDERENData.khn.KuiNum(x), 1)
                .chkKuiNum = GALDERENData.khn.KuiNum(x)
                If x <> 0 Then .Init_Jbp(0, 2 * .chkKuiNum - 2, 3, 1)
                .Init_Jbp(1, 2 * .chkKuiNum - 2, 3, 1)
                .JBkb_T = {100, 100} : .JBkb_Y = {100, 100}
                .Pich_T = New Double(,) {{125, 125}, {125, 125}}
                .Pich_Y = New Double(,) {{125, 125}, {125, 125}}
                ' Own weight (vertical case 0) and wave crest (horizontal case 0), combination 0.
                .GPos_V(0).npT = 1 : .GPos_V(0).Xj(0) = If(x = 0, 6, 20) : .GPos_V(0).Qi(0) = 60 : .GPos_V(0).Qj(0) = 60
                .GPos_H(0).npT = 1 : .GPos_H(0).Xj(0) = If(x = 0, 1.8, 20) : .GPos_H(0).Qi(0) = 20 : .GPos_H(0).Qj(0) = 20
            End With
            For k As Integer = 0 To 1
                GALDERENData.KMWS(0, x * 2 + k).Kke(0, 0) = 1
                GALDERENData.KMWS(0, x * 2 + k).Kss(0, 0) = sekkei
            Next
        Next
        ' The template's load factors 1.00 and allowable rebar stress 180 N/mm2 are kept. Limit
        ' states: member and structure factors 1.0, material factors 1.3 (concrete) and 1.0
        ' (steel), crack width 0.0035 c, stirrup stress limit 120 N/mm2; checks 0-4 on.
        With GALDERENData.Gnk
            .GanmaM = New Double(,) {{1.3, 1.3, 1.3}, {1, 1, 1}}
            .GanmaB = New Double(,) {{1, 1, 1, 1}, {1, 1, 1, 1}, {1, 1, 1, 1}}
            .GanmaI = {1, 1, 1, 1, 1, 1}
            .wlim = New Double(,) {{0.0035, 0.0035}, {0.0035, 0.0035}}
            .Tk_Oryk_a = 120 : .EpFAs = 0.00015 : .m_dk2 = 0.5
        End With
        GALDERENData.Clj.sw_Genk = {1, 1, 1, 1, 1, 0, 0}
        f.Set_FileOpen_Form()
    End Sub

    ''' <summary>
    ''' What MenuItem_RunCal_Click does, beginning behind its licence check: the tab data taken,
    ''' the data check, the program folder made current, then the part after Chk_Protect_Attest
    ''' (RunCal_Main), which ends by showing FrmRslt_B. Returns the data check's result.
    ''' </summary>
    Public Function Calculate(f As frmMain) As Integer
        f.ChkGALDERENData()
        Calculate = Data_Check(GALDERENData)
        If Calculate = 1 Then Exit Function
        ChDir(GALDEREN_PATH)
        Answer = MsgBoxResult.No
        f.RunCal_Main()
        Answer = MsgBoxResult.Ok
    End Function
End Module

Public Class CalcTests
    Implements IDisposable

    ''' <summary>Each test ends with File > New, so the next one starts from the template.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        OnModal = Nothing
        Dim f As frmMain = MainForm()
        OnUI(Sub() f.MenuItem_New.PerformClick())
    End Sub

    Private Shared Function AllControls(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) {x}.Concat(AllControls(x)))
    End Function

    Private Shared Function Find(Of T As Control)(c As Control, name As String) As T
        Return AllControls(c).OfType(Of T)().First(Function(x) x.Name = name AndAlso x.Visible)
    End Function

    ''' <summary>The page's grid as "row;row", each row its first cells joined by ",".</summary>
    Private Shared Function Cells(g As DataGridView, n As Integer) As String
        Return String.Join(";", g.Rows.Cast(Of DataGridViewRow).Select(Function(r) String.Join(",", r.Cells.Cast(Of DataGridViewCell).Take(n).Select(Function(c) CStr(c.Value)))))
    End Function

    ''' <summary>Clicks the result window's page button and returns the named grid on that page.</summary>
    Private Shared Function Page(m As Form, button As String, grid As String) As DataGridView
        Find(Of ToolStrip)(m, "ToolStrip1").Items(button).PerformClick()
        Return Find(Of DataGridView)(m, grid)
    End Function

    ''' <summary>Rows (x, shear, moment) of one section-force block in Dmg_Data.txt.</summary>
    Private Shared Function Forces(block As String) As List(Of Double())
        Dim lines() As String = File.ReadAllLines(GALDEREN_CPATH & "Dmg_Data.txt")
        Dim i As Integer = Array.IndexOf(lines, "Dmn_data," & block & ".csv") + 3
        Dim rows As New List(Of Double())
        Do While lines(i) <> "END"
            rows.Add(lines(i).Split(","c).Take(3).Select(Function(s) Val(s)).ToArray())
            i += 1
        Loop
        Return rows
    End Function

    <Fact>
    Public Sub AllowableStress_CalculatesAndShowsResults()
        Dim f As frmMain = MainForm()
        Dim pages As New List(Of String), bending As String = ""
        OnModal = Function(m)
                      If m.Name <> "FrmRslt_B" Then Return False
                      For Each b As ToolStripItem In Find(Of ToolStrip)(m, "ToolStrip1").Items
                          If b.Visible And b.Enabled Then pages.Add(b.Name)
                      Next
                      bending = Cells(Page(m, "Tool_Bt8", "GridofKyoy1000"), 1)
                      Return False
                  End Function
        Assert.Equal(0, OnUI(Function()
                                 ' Evaluation mode: the Calculate menu is disabled.
                                 Assert.False(f.F_ToolStripMenuItem02.Enabled)
                                 CalcData.Fill(f, 0)
                                 Return CalcData.Calculate(f)
                             End Function))
        Assert.Contains("計算終了", Messages)
        ' The data the calculation read back, in the program's 11-column fields.
        Assert.Contains("     20.000     $延長", File.ReadAllLines(GALDEREN_CPATH & "Cal_Data.txt", Text.Encoding.GetEncoding("Shift_JIS")))
        Assert.True(File.Exists(GALDEREN_PATH & "/GALDEREN_WIN.CAL"))
        ' Across the width: span 5 m between pins 0.5 m from each end, 60 kN/m:
        ' M(3.0) = 60·5²/8 - 60·0.5²/2 = 180.
        Assert.Contains(Forces("1000"), Function(r) r(0) = 3 And r(2) = 180)
        ' Allowable-stress pages only; along the length the support moment is the overhang's
        ' 60·2.5²/2 = 187.5, taken by D13 at 125 (As 1013.4), σs 100.398 ≤ 180 (ratio 0.558).
        Assert.Equal({"Tool_Bt5", "Tool_Bt6", "Tool_Bt7", "Tool_Bt8"}, pages)
        Assert.Equal("187.500;1013.4;626.6;1.214;9.000;0.135;100.398;180.000;0.558", bending)
        Assert.Contains("    187.500,", File.ReadAllText(GALDEREN_CPATH & "Skd_Data.txt"))
        Assert.Contains("   1013.400,", File.ReadAllText(GALDEREN_CPATH & "Rky_Data.txt"))
    End Sub

    <Fact>
    Public Sub Calculate_StopsAtTheKeyCheckInEvaluationMode()
        Dim f As frmMain = MainForm()
        Dim n As Integer = Messages.Count
        OnUI(Sub()
                 CalcData.Fill(f, 0)
                 File.Delete(GALDEREN_CPATH & "Cal_Data.txt")
                 f.MenuItem_RunCal.PerformClick()
             End Sub)
        Assert.Contains(Messages.Skip(n), Function(m) m.Contains("評価版モード"))
        Assert.DoesNotContain("計算終了", Messages.Skip(n))
        Assert.DoesNotContain("FrmRslt_B", Messages.Skip(n))
        Assert.False(File.Exists(GALDEREN_CPATH & "Cal_Data.txt"))
        ' Results before any calculation: none to show.
        OnUI(Sub() f.MenuItem_RunDsp.PerformClick())
        Assert.Equal("計算が行われていません", Messages.Last())
    End Sub

    <Fact>
    Public Sub LimitState_CalculatesAndShowsResults()
        Dim f As frmMain = MainForm()
        Dim pages As New List(Of String), bending As String = ""
        OnModal = Function(m)
                      If m.Name <> "FrmRslt_B" Then Return False
                      For Each b As ToolStripItem In Find(Of ToolStrip)(m, "ToolStrip1").Items
                          If b.Visible And b.Enabled Then pages.Add(b.Name)
                      Next
                      bending = Cells(Page(m, "Tool_Bt2", "GridofGenk1000"), 2)
                      Return False
                  End Function
        Assert.Equal(0, OnUI(Function()
                                 CalcData.Fill(f, 1)
                                 Return CalcData.Calculate(f)
                             End Function))
        Assert.Equal({"Tool_Bt1", "Tool_Bt2", "Tool_Bt3", "Tool_Bt4"}, pages)
        ' Across the width, first support: Md = 60·0.5²/2 = 7.5. Lower face D16 at 125 (As
        ' 1588.5): fcd = 24/1.3 = 18.5, fyd = 345, d = 2000 - 100,
        ' Mu = As·fyd·(d - As·fyd/(2·0.85·fcd·b)) = 1031.713 kN·m.
        Dim mu As Double = 1588.5 * 345 * (1900 - 1588.5 * 345 / (2 * 0.85 * 18.5 * 1000)) / 1000000.0
        Assert.InRange(mu, 1031.711, 1031.715)
        Assert.Equal("7.500,0.000;570.6,1588.5;11.4,0.0;372.797,1031.713;0.020,0.000", bending)
        Assert.Contains("   1031.713,", File.ReadAllText(GALDEREN_CPATH & "Rgk_Data.txt"))
    End Sub

    <Fact>
    Public Sub DataCheck_ListsAnInputErrorOrPasses()
        Dim f As frmMain = MainForm()
        Dim shown As New List(Of String)
        OnModal = Function(m)
                      If m.Name = "frmError" Then shown.Add(m.Text & ":" & Find(Of Label)(m, "Lbl_gm").Text)
                      Return False
                  End Function
        OnUI(Sub()
                 CalcData.Fill(f, 0)
                 GALDERENData.khn.B_Widths = 0
                 Assert.Equal(1, Data_Check(GALDERENData))
                 GALDERENData.khn.B_Widths = 6
                 Assert.Equal(0, Data_Check(GALDERENData))
             End Sub)
        Assert.Equal({"【基本条件】－条件その１:上部工形状－幅が入力されていません"}, shown)
    End Sub

    <Fact>
    Public Sub LimitState_ShelfFilledThroughTheEnabledBoxesOnly_PassesTheDataCheck()
        Dim f As frmMain = MainForm()
        OnUI(Sub()
                 CalcData.Fill(f, 1)
                 ' 棚式, then the load factors typed where the screen lets the user type.
                 f.Opt_gm0014.Checked = True
                 f.Tool_Bt6.PerformClick()
                 Dim boxes() As TextBox = Enumerable.Range(500, 120).Select(Function(n) CType(f.Tab_gm(5).Controls.Find("Txt_gm0" & n, True)(0), TextBox)).ToArray()
                 Assert.Contains(boxes, Function(b) Not b.Enabled)
                 For Each b As TextBox In boxes.Where(Function(x) x.Enabled)
                     b.Text = "1.10"
                 Next
                 ' The rebar's allowable stress box is for the allowable-stress method only.
                 Assert.False(f.Txt_gm0012.Enabled)
                 f.Tool_Bt1.PerformClick()
                 Assert.Equal(4, GALDERENData.khn.sww)
                 Assert.Equal(0, Data_Check(GALDERENData))
             End Sub)
    End Sub

    <Fact>
    Public Sub FrameSolver_SimpleBeamCantileverAndSprings()
        Dim f As frmMain = MainForm()
        OnUI(Sub()
                 ' Pins at both ends of the 6 m width.
                 CalcData.Fill(f, 0, {0, 6})
                 CalcData.Calculate(f)
             End Sub)
        ' Simply supported, w = 60, L = 6: end shear wL/2 = 180, midspan moment wL²/8 = 270.
        Dim beam As List(Of Double()) = Forces("1000")
        Assert.Equal(New Double() {0, 180, 0}, beam.First())
        Assert.Equal(270, beam.Max(Function(r) r(2)))
        Assert.Contains(beam, Function(r) r(0) = 3 And r(2) = 270)
        ' The front face above the pile top, a cantilever of L = 3 - 1.2 = 1.8 fixed at the pile
        ' top, w = 20: shear wL = 36 and moment -wL²/2 = -32.4 at the fixed end.
        Assert.Equal(New Double() {0, 36, -32.4}, Forces("0000").First())
        ' On springs (Kv = 10⁵ kN/m) instead of pins, at 0.5 and 5.5 across and 2.5 to 17.5 along:
        ' the springs carry the whole load (reactions 360 and 1200 kN), and across, with two
        ' springs, the moments are the pinned ones, 60·5²/8 - 60·0.5²/2 = 180 at midspan.
        OnUI(Sub()
                 CalcData.Fill(f, 0)
                 For i As Integer = 1 To 3
                     GALDERENData.khn.JKN(i).sw_KuiJKN = 2 : GALDERENData.khn.JKN(i).Ip = 2 : GALDERENData.khn.JKN(i).Kv = 100000
                 Next
                 f.Set_FileOpen_Form()
                 CalcData.Calculate(f)
             End Sub)
        Dim loads() As String = File.ReadAllLines(GALDEREN_CPATH & "CSV_Data.txt")
        Assert.Contains("自重,360.000,360.000", loads)
        Assert.Contains("自重,1200.000,1200.000", loads)
        Assert.Contains(Forces("1000"), Function(r) r(0) = 3 And r(2) = 180)
        Assert.Contains(Forces("1000"), Function(r) r(0) = 0.5 And r(2) = -7.5)
    End Sub

    <Fact>
    Public Sub Fatigue_WhereTwoMemberEndsMeet_TheLargerNegativeMomentIsKept()
        Dim f As frmMain = MainForm()
        ' Limit states with the fatigue check: one wave, 1000 times, crest 10 kN/m. Along the
        ' length the piles are fixed, so at the first pile (2.5 m) the overhang gives
        ' -10·2.5²/2 = -31.25 and the fixed-ended span beyond it -10·5²/12 = -20.833.
        Assert.Equal(0, OnUI(Function()
                                 CalcData.Fill(f, 1)
                                 GALDERENData.khn.JKN(2).sw_KuiJKN = 1
                                 GALDERENData.Clj.sw_Genk(5) = 1
                                 With GALDERENData.GHR
                                     .np = 1 : .hd(0) = 1 : .ni(0) = 1000
                                     .GPos_Y(0).npT = 1 : .GPos_Y(0).Xj(0) = 1.8 : .GPos_Y(0).Qi(0) = 10 : .GPos_Y(0).Qj(0) = 10
                                 End With
                                 f.Set_FileOpen_Form()
                                 Return CalcData.Calculate(f)
                             End Function))
        Dim lines() As String = File.ReadAllLines(GALDEREN_CPATH & "Hsd_Data.txt")
        Dim i As Integer = Array.FindIndex(lines, Function(s) s.EndsWith(",法線平行方向－疲労")) + 3
        ' The negative moment and shear rows of the first and the last pile (2.5 and 17.5 m).
        Assert.Equal("    -31.250,    -25.000", lines(i))
        Assert.Equal("    -31.250,    -25.000", lines(i + 6))
    End Sub

    <Fact>
    Public Sub LoadPattern_PointLoadsCutTheMembersWhichKeepTheirLoad()
        Dim f As frmMain = MainForm()
        OnUI(Sub()
                 CalcData.Fill(f, 0)
                 ' Along the length: the own weight over the 20 m, point loads at 15 m, then 5 m.
                 With GALDERENData.jbk(1).GPos_V(0)
                     .npS = 2 : .ys(0) = 15 : .Pk(0) = 10 : .ys(1) = 5 : .Pk(1) = 10
                 End With
                 GALDERENData.jbk(1).m_dk = 1
                 Include.Set_GJS_Data(1, GALDERENData)
             End Sub)
        Dim members = Enumerable.Range(0, GJS(4).npT).Select(Function(i) String.Join(",", GJS(4).Xi(i), GJS(4).Xj(i), GJS(4).Qi(i), GJS(4).Qj(i)))
        Assert.Equal({"0,5,60,60", "5,15,60,60", "15,20,60,60"}, members)
    End Sub

    <Fact>
    Public Sub AllowableStressCheck_MatchesHandCalculation()
        Dim khn As KihonData, gnk As GenkaiJT_Data, data As GALDEREN_data
        khn.Init() : gnk.Init() : data.Init()
        khn.Fck = 24 : khn.Eck = 25 : khn.Ess = 200 : khn.SGm = 180
        Cal_Hari.TKK.Init(khn, gnk, 0)
        Dim jbp As New Cal_Hari.JBP_Data
        jbp.Init()
        jbp.m_db = 1000 : jbp.m_ddy(1) = 1900 : jbp.m_dAs(1) = 1013.4
        jbp.m_dMdeg(1) = 180 : jbp.m_dSdeg(1) = 150
        ' n = Es/Ec = 8, p = As/(b·d), k = √(2np + (np)²) - np, j = 1 - k/3,
        ' σc = 2M/(k·j·b·d²), σs = M/(p·j·b·d²), τ = Q/(b·j·d), Asn = M/(σsa·7/8·d).
        Dim p As Double = Math.Round(1013.4 / 1000 / 1900, 6), np As Double = 8 * p
        Dim k As Double = Math.Sqrt(2 * np + np * np) - np, j As Double = 1 - k / 3
        Assert.Equal(0, Cal_Hari.Cal_Kyok_Jbp_ky(jbp, data, 1, 0))
        Assert.InRange(jbp.m_dSgc(1), 2 * 180000000.0 / (k * j * 1000 * 1900 ^ 2) - 0.002, 2 * 180000000.0 / (k * j * 1000 * 1900 ^ 2) + 0.002)
        Assert.InRange(jbp.m_dSgs(1), 180000000.0 / (p * j * 1000 * 1900 ^ 2) - 0.002, 180000000.0 / (p * j * 1000 * 1900 ^ 2) + 0.002)
        Assert.InRange(jbp.m_dTul(1), 150000 / (1000 * j * 1900) - 0.001, 150000 / (1000 * j * 1900) + 0.001)
        Assert.Equal(180000000.0 / (180 * 7 / 8 * 1900), jbp.m_dAsn(1), 3)
        Assert.Equal(9, jbp.m_dSgca(1))
        ' Three and a half times the moment: σs ≈ 337 > σsa 180 and Asn > As, so the check fails.
        jbp.m_dMdeg(1) = 630
        Assert.Equal(1, Cal_Hari.Cal_Kyok_Jbp_ky(jbp, data, 1, 0))
        Assert.InRange(jbp.m_dSgs(1), 337.0, 337.6)
        ' Concrete of 40 N/mm2, the tables' last strength, takes their end values.
        khn.Fck = 40
        Cal_Hari.TKK.Init(khn, gnk, 0)
        Assert.Equal({14, 0.55, 2.4}, {Cal_Hari.TKK.m_dSgca, Cal_Hari.TKK.m_dTuca(0), Cal_Hari.TKK.m_dTuca(1)})
    End Sub

    <Fact>
    Public Sub RebarEdit_ChangesTheCheckAndOkWritesItBack()
        Dim f As frmMain = MainForm()
        Dim before As String = "", after As String = "", again As String = ""
        Dim okShown As Boolean
        OnModal = Function(m)
                      If m.Name <> "FrmRslt_B" Then Return False
                      Dim check As DataGridView = Page(m, "Tool_Bt8", "GridofKyoy1000")
                      Dim tk As DataGridView = Find(Of DataGridView)(m, "GridofKyoyTK10")
                      Dim shear As DataGridView = Find(Of DataGridView)(m, "GridofKyoy1001")
                      If before <> "" Then
                          again = Cells(tk, 2) & "|" & Cells(check, 1) & "|" & Cells(shear, 1)
                          Return False
                      End If
                      before = Cells(tk, 2) & "|" & Cells(check, 1) & "|" & Cells(shear, 1)
                      ' Each support and span section on its own, then the first support's upper
                      ' main bar changed from D13 to D16 in place (double-click, choose, leave).
                      Find(Of ComboBox)(m, "Cmb_TKEdt").SelectedIndex = 2
                      tk.CurrentCell = tk(0, 0)
                      GetType(DataGridView).GetMethod("OnCellDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(tk, {New DataGridViewCellEventArgs(0, 0)})
                      Dim cmb As ComboBox = Find(Of ComboBox)(tk.Parent, "Cmb_Edk000")
                      cmb.SelectedIndex = cmb.FindString("  16")
                      GetType(Control).GetMethod("OnLeave", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(cmb, {EventArgs.Empty})
                      after = Cells(tk, 2) & "|" & Cells(check, 1) & "|" & Cells(shear, 1)
                      ' OK lies within the window, below the pages, where the user can press it.
                      Dim ok As Button = Find(Of Button)(m, "Btn_OK")
                      okShown = m.ClientRectangle.Contains(m.RectangleToClient(ok.RectangleToScreen(ok.ClientRectangle)))
                      ok.PerformClick()
                      Return True
                  End Function
        OnUI(Sub()
                 CalcData.Fill(f, 0)
                 ' Along the length, stirrups D10 at 250 (Aw = 2·4·71.33 = 570.6).
                 For y As Integer = 0 To 1
                     GALDERENData.jbk(1).HTK(y).TKei = 2 : GALDERENData.jbk(1).HTK(y).Pich = 250
                     GALDERENData.jbk(1).HTK(y).Angl = 90 : GALDERENData.jbk(1).HTK(y).Cple = 4
                 Next
                 CalcData.Calculate(f)
                 ' Results again (Calculate > Results, behind the disabled menu).
                 f.MenuItem_RunDsp.PerformClick()
             End Sub)
        Assert.StartsWith("13,13;－,－;125,125;6,6;－,－;125,125;10,10|187.500;1013.4;", before)
        ' D16 at 125: As 1588.5, σs = 187.5·10⁶/(0.000836·0.963613·1000·1900²) = 64.474; the
        ' second support keeps D13, and the stirrups keep their area.
        Assert.Equal("16,13;－,－;125,125;6,6;－,－;125,125;10,10|187.500;1588.5;626.6;0.988;9.000;0.110;64.474;180.000;0.358|", after.Substring(0, after.LastIndexOf("|") + 1))
        Assert.Contains(";570.600;", after)
        Assert.Equal(after, again)
        Assert.True(okShown)
        Assert.Contains("   1588.500,", File.ReadAllText(GALDEREN_CPATH & "Rky_Data.txt"))
    End Sub
End Class
