Imports System.Reflection

''' <summary>
''' The input screens as the user reaches them: each starts from File > New (the template), opens
''' a screen from its tool button or menu item, changes a value, switches to another screen and
''' back, and checks the value in GALDERENData and on the screen.
''' </summary>
Public Class ScreenTests
    Implements IDisposable

    ''' <summary>
    ''' Each test leaves the template data behind it, as File > New gives it, with the window
    ''' repainted (a paint still queued when the run ends can stop the runner's unload).
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        NewFile()
        OnUI(Sub() Application.DoEvents())
    End Sub

    ''' <summary>A control of the main window found by name (the sub-forms' tabs hang on it).</summary>
    Private Shared Function Ctl(Of T As Control)(root As Control, name As String) As T
        Return CType(root.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>A click on a grid cell, as the mouse gives it (the grid's own click handling).</summary>
    Private Shared Sub ClickCell(grid As AEC_GRID, r As Integer, c As Integer)
        GetType(AEC_GRID).GetMethod("OnCellClick", BindingFlags.NonPublic Or BindingFlags.Instance) _
            .Invoke(grid, {New DataGridViewCellEventArgs(c, r)})
    End Sub

    ''' <summary>Types s into cell (r, c) and leaves it, as the keyboard does.</summary>
    Private Shared Sub TypeCell(grid As AEC_GRID, r As Integer, c As Integer, s As String)
        grid.CurrentCell = grid.Rows(r).Cells(c)
        grid.BeginEdit(True)
        grid.EditingControl.Text = s
        grid.EndEdit()
    End Sub

    ''' <summary>File > New, which puts the template back on the basic-conditions screen.</summary>
    Private Shared Function NewFile() As frmMain
        Dim f As frmMain = MainForm()
        OnUI(Sub() f.MenuItem_New.PerformClick())
        Return f
    End Function

    <Fact>
    Public Sub BasicConditions_FilledFromTemplate_EntriesReachDataAndComeBack()
        Dim f As frmMain = NewFile()
        OnUI(Sub()
                 f.MenuItem_Input001.PerformClick()
                 Assert.True(f.Tab_C000.Visible)
                 ' The template: allowable stress design, arbitrary structure, one pile across.
                 Assert.True(f.Opt_gm0000.Checked)
                 Assert.True(f.Opt_gm0010.Checked)
                 Assert.Equal("1", f.Txt_gm0013.Text)
                 Assert.Equal(1, f.GridofPile00.RowCount)
                 Assert.True(f.GridofPile00.Rows(0).Visible)
                 Assert.Equal("0.000", f.Txt_gm0002.Text)
                 Assert.False(f.Tool_Bt2.Enabled)

                 f.Txt_gm0000.Text = "試験業務"
                 f.Txt_gm0002.Text = "12.5"
                 f.Chk_gm0000.Checked = True
                 f.Tool_Bt5.PerformClick()
                 Assert.True(f.Tab_gm(4).Visible)
                 Assert.Equal("試験業務", GALDERENData.khn.Name)
                 Assert.Equal(12.5, GALDERENData.khn.B_Widths)
                 Assert.Equal(1, GALDERENData.khn.Sw_KntP_Hk(0, 0))
                 Assert.Equal(-1, FState.Dirty)

                 f.Tool_Bt1.PerformClick()
                 Assert.Equal("試験業務", f.Txt_gm0000.Text)
                 Assert.Equal("12.500", f.Txt_gm0002.Text)
                 Assert.True(f.Chk_gm0000.Checked)
                 Assert.True(f.Tool_Bt2.Enabled)
             End Sub)
    End Sub

    <Fact>
    Public Sub PerpendicularDirection_MemberCopyAndSectionsRoundTrip()
        Dim f As frmMain = NewFile()
        Answer = MsgBoxResult.Yes
        Try
            OnUI(Sub()
                     ' Basic conditions: a curtain wall on steel pipe piles, checked horizontally across
                     ' the face line, with three piles.
                     f.Opt_gm0015.Checked = True
                     f.Chk_gm0000.Checked = True
                     Assert.True(f.Txt_gm0013.Enabled)
                     f.Txt_gm0013.Text = "3"
                     f.ValidateChildren()
                     f.Tool_Bt2.PerformClick()
                     Dim t As TabControl = f.Tab_gm(1)
                     Assert.True(t.Visible)
                     ' Filled by the form: 3 supports and 2 spans listed, template values shown.
                     Dim sec As ComboBox = Ctl(Of ComboBox)(t, "Cmb_gm0200")
                     Assert.Equal(5, sec.Items.Count)
                     Assert.Equal(0, sec.SelectedIndex)
                     Assert.Equal("0", Ctl(Of TextBox)(t, "Txt_gm0100").Text)

                     Ctl(Of TextBox)(t, "Txt_gm0100").Text = "70"
                     Ctl(Of CheckBox)(t, "Chk_gm0220").Checked = True
                     Dim g As AEC_GRID = Ctl(Of AEC_GRID)(t, "GridofBz_Edt01")
                     TypeCell(g, 2, 0, "85")
                     Assert.Equal("85", g.Rows(2).Cells(0).Value)
                     ' Copy the shown section to all sections, then step through them.
                     Ctl(Of Button)(t, "Btn_gm0210").PerformClick()
                     Assert.Contains(Messages, Function(m) m.Contains("全ての諸元データにコピー"))
                     Ctl(Of Button)(t, "Btn_gm0202").PerformClick()
                     Assert.Equal(1, sec.SelectedIndex)
                     Assert.Equal("85", g.Rows(2).Cells(0).Value)
                     Ctl(Of Button)(t, "Btn_gm0203").PerformClick()
                     Assert.Equal(4, sec.SelectedIndex)
                     Assert.Equal("85", g.Rows(2).Cells(0).Value)

                     ' Loads across the depth: step to the second load, enter a concentrated load,
                     ' step away and back.
                     t.SelectedIndex = 1
                     Dim ld As ComboBox = Ctl(Of ComboBox)(t, "Cmb_gm0110")
                     Dim pk As AEC_GRID = Ctl(Of AEC_GRID)(t, "GridofGPow001")
                     Assert.True(ld.Items.Count >= 2)
                     Ctl(Of Button)(t, "Btn_gm0102").PerformClick()
                     Assert.Equal(1, ld.SelectedIndex)
                     Dim second As String = ld.Text
                     TypeCell(pk, 0, 0, "1.5")
                     TypeCell(pk, 0, 1, "20")
                     Assert.Equal("1.500", pk.Rows(0).Cells(0).Value)
                     Ctl(Of Button)(t, "Btn_gm0100").PerformClick()
                     Assert.Equal(0, ld.SelectedIndex)
                     Assert.Equal("", pk.Rows(0).Cells(0).Value)
                     Ctl(Of Button)(t, "Btn_gm0103").PerformClick()
                     Ctl(Of Button)(t, "Btn_gm0101").PerformClick()
                     Assert.Equal(ld.Items.Count - 2, ld.SelectedIndex)

                     f.Tool_Bt1.PerformClick()
                     Dim n1 As Integer = HCm(0).Cmb10_h(1)
                     Assert.Equal(1, GALDERENData.jbk(0).GPos_H(n1).npS)
                     Assert.Equal(1.5, GALDERENData.jbk(0).GPos_H(n1).ys(0))
                     Assert.Equal(20, GALDERENData.jbk(0).GPos_H(n1).Pk(0))
                     Assert.Equal(70, GALDERENData.jbk(0).JBkb_T(0))
                     Assert.Equal(1, GALDERENData.jbk(0).Sw_BzShgn)
                     For n As Integer = 0 To 4
                         Assert.Equal(85, GALDERENData.jbk(0).jbp_V(n).JBkb(0))
                     Next
                     ' The menu item names the screen it opens.
                     f.MenuItem_Input002.PerformClick()
                     Assert.True(t.Visible)
                     Assert.Contains(Left(f.MenuItem_Input002.Text, 6), f.ToolStripStatusLabel1.Text)
                     Assert.Equal("70", Ctl(Of TextBox)(t, "Txt_gm0100").Text)
                     Assert.True(Ctl(Of CheckBox)(t, "Chk_gm0220").Checked)
                     Assert.Equal("85", g.Rows(2).Cells(0).Value)
                     t.SelectedIndex = 1
                     Ctl(Of Button)(t, "Btn_gm0100").PerformClick()
                     Ctl(Of Button)(t, "Btn_gm0102").PerformClick()
                     Assert.Equal(second, ld.Text)
                     Assert.Equal("1.500", pk.Rows(0).Cells(0).Value)
                     Assert.Equal("20.000", pk.Rows(0).Cells(1).Value)
                     ' With bar counts (配筋本数), a digit typed on the count row opens no bar list.
                     t.SelectedIndex = 0
                     Ctl(Of RadioButton)(t, "Opt_gm0203").Checked = True
                     g.CurrentCell = g.Rows(4).Cells(0)
                     GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(g, {New KeyPressEventArgs("5"c)})
                     Assert.False(Ctl(Of ComboBox)(t, "Cmb_TK0202").Visible)
                 End Sub)
        Finally
            Answer = MsgBoxResult.Ok
        End Try
    End Sub

    <Fact>
    Public Sub LoadCombinations_TicksFromTemplate_ReachDataAndListActionForceCases()
        Dim f As frmMain = NewFile()
        OnUI(Sub()
                 ' A curtain wall on steel pipe piles, checked horizontally across the face line.
                 f.Opt_gm0015.Checked = True
                 f.Chk_gm0000.Checked = True
                 f.Tool_Bt4.PerformClick()
                 Dim t As TabControl = f.Tab_gm(3)
                 Assert.True(t.Visible)
                 Assert.Equal("法線直角方向－水平", t.TabPages(0).Text)
                 Dim g As AEC_GRID = Ctl(Of AEC_GRID)(t.TabPages(0), "GridofCombi000")
                 Assert.Equal(7, g.RowCount)
                 ' The stored combinations of this structure show as check marks.
                 Assert.True(g.ImgValue(0, 0))
                 Assert.Same(g.Img_Val_True(0), g.Rows(0).Cells(0).Value)
                 Assert.False(g.ImgValue(2, 0))
                 Assert.Same(g.Img_Val_False(0), g.Rows(2).Cells(0).Value)

                 ' Case-5 and Case-6 take the action forces No.01 and No.02.
                 ClickCell(g, 4, 14)
                 ClickCell(g, 5, 15)
                 Assert.Same(g.Img_Val_True(14), g.Rows(4).Cells(14).Value)
                 f.Tool_Bt2.PerformClick()
                 Assert.Equal(1, GALDERENData.KMWS(5, 0).Kke(4, 14))
                 Assert.Equal(1, GALDERENData.KMWS(5, 0).Kke(5, 15))
                 Assert.Equal(0, GALDERENData.KMWS(5, 0).Kke(4, 15))

                 ' The direction screen lists both patterns; a value entered for No.01 stays with
                 ' it while stepping to No.02 and back.
                 Dim h As TabControl = f.Tab_gm(1)
                 Dim cases As ComboBox = Ctl(Of ComboBox)(h, "Cmb_gm0120")
                 Assert.Equal({"No.01", "No.02"}, cases.Items.Cast(Of String)())
                 h.SelectedIndex = 3
                 Dim k0 As AEC_GRID = Ctl(Of AEC_GRID)(h, "GridofKuiTo000")
                 TypeCell(k0, 0, 0, "12.5")
                 Ctl(Of Button)(h, "Btn_gm0110").PerformClick()
                 Assert.Equal("No.02", cases.Text)
                 Assert.Equal("0.000", k0.Rows(0).Cells(0).Value)
                 Ctl(Of Button)(h, "Btn_gm0108").PerformClick()
                 Assert.Equal("No.01", cases.Text)
                 Assert.Equal("12.500", k0.Rows(0).Cells(0).Value)

                 f.MenuItem_Input004.PerformClick()
                 Assert.True(g.ImgValue(4, 14))
                 Assert.Same(g.Img_Val_True(15), g.Rows(5).Cells(15).Value)
             End Sub)
    End Sub

    <Fact>
    Public Sub CalculationConditions_FilledFromTemplate_EntriesRoundTrip()
        Dim f As frmMain = NewFile()
        OnUI(Sub()
                 f.Tool_Bt5.PerformClick()
                 Dim t As TabControl = f.Tab_gm(4)
                 Assert.True(t.Visible)
                 ' Template: no reduction of the section forces (factor 1.000), smallest bar D 6,
                 ' allowable stress design (the limit-state group is off).
                 Assert.False(Ctl(Of CheckBox)(t, "Chk_gm0411").Checked)
                 Assert.Equal("1.000", Ctl(Of TextBox)(t, "Txt_gm0400").Text)
                 Assert.Equal("D 6", Ctl(Of ComboBox)(t, "Cmb_gm0400").Text)
                 Assert.False(Ctl(Of GroupBox)(t, "Gpb_gm0400").Enabled)

                 Ctl(Of TextBox)(t, "Txt_gm0400").Text = "0.85"
                 Ctl(Of ComboBox)(t, "Cmb_gm0400").SelectedIndex = 3
                 Ctl(Of RadioButton)(t, "Opt_gm0421").Checked = True
                 Dim nm As AEC_GRID = Ctl(Of AEC_GRID)(t, "GridofGPNm00")
                 Assert.Equal("その他外力No.01", nm.Rows(0).HeaderCell.Value)
                 TypeCell(nm, 0, 0, "防舷材反力")
                 f.MenuItem_Input001.PerformClick()
                 Assert.Equal(0.85, GALDERENData.Clj.FKsu(0, 0))
                 Assert.Equal(3, GALDERENData.Clj.Sw_minK)
                 Assert.Equal(1, GALDERENData.Clj.sw_DMN_Zu)
                 Assert.Equal("防舷材反力", GALDERENData.Clj.KT_Name(0, 0))

                 f.Opt_gm0001.Checked = True
                 f.MenuItem_Input005.PerformClick()
                 Assert.Equal("0.850", Ctl(Of TextBox)(t, "Txt_gm0400").Text)
                 Assert.Equal("D16", Ctl(Of ComboBox)(t, "Cmb_gm0400").Text)
                 Assert.True(Ctl(Of RadioButton)(t, "Opt_gm0421").Checked)
                 Assert.Equal("防舷材反力", nm.Rows(0).Cells(0).Value)
                 Assert.True(Ctl(Of GroupBox)(t, "Gpb_gm0400").Enabled)
             End Sub)
    End Sub

    <Fact>
    Public Sub LimitStates_OpenOnMainWindow_EntriesRoundTrip()
        Dim f As frmMain = NewFile()
        OnUI(Sub()
                 Assert.False(f.Tool_Bt6.Enabled)
                 f.Opt_gm0001.Checked = True
                 Assert.True(f.Tool_Bt6.Enabled)
                 f.Tool_Bt6.PerformClick()
                 Dim t As TabControl = f.Tab_gm(5)
                 Assert.True(t.Visible)
                 Assert.Same(f, t.FindForm())
                 Assert.Equal("部分係数・使用限界", t.TabPages(1).Text)
                 Assert.Equal("1.00", Ctl(Of TextBox)(t, "Txt_gm0500").Text)
                 ' The context-help buttons are hidden, as on the other input screens.
                 For n As Integer = 500 To 504
                     Assert.False(Ctl(Of Button)(t, "Btn_Hlp" & n).Visible)
                 Next
                 Assert.True(Ctl(Of RadioButton)(t, "Opt_gm0500").Checked)

                 Ctl(Of TextBox)(t, "Txt_gm0500").Text = "1.1"
                 Ctl(Of TextBox)(t, "Txt_gm0700").Text = "1.15"
                 Ctl(Of RadioButton)(t, "Opt_gm0501").Checked = True
                 f.Tool_Bt1.PerformClick()
                 Assert.Equal(1.1, GALDERENData.Gnk.GanmaF(0, 0, 0))
                 Assert.Equal(1.15, GALDERENData.Gnk.GanmaB(0, 0))
                 Assert.Equal(1, GALDERENData.Gnk.sw_wlim)

                 ' The port standard of H30 renames the pages.
                 f.Opt_gm0002.Checked = True
                 f.MenuItem_Input006.PerformClick()
                 Assert.Equal("部分係数・使用性", t.TabPages(1).Text)
                 Assert.Equal("1.10", Ctl(Of TextBox)(t, "Txt_gm0500").Text)
                 Assert.Equal("1.15", Ctl(Of TextBox)(t, "Txt_gm0700").Text)
                 Assert.True(Ctl(Of RadioButton)(t, "Opt_gm0501").Checked)
             End Sub)
    End Sub

    <Fact>
    Public Sub MainWindowGrids_HaveTheRowsColumnsAndCellKindsTheirSetUpAsksFor()
        Dim f As frmMain = NewFile()
        OnUI(Sub()
                 ' Pile positions: one text column, one row per pile of the template.
                 Dim pile As AEC_GRID = f.GridofPile00
                 Assert.Equal(1, pile.ColumnCount)
                 Assert.IsType(Of DataGridViewTextBoxColumn)(pile.Columns(0))
                 Assert.Equal("列位置(m)", pile.Columns(0).HeaderCell.Value)
                 Assert.Equal("鋼材列", pile.TopLeftHeaderCell.Value)
                 Assert.Equal(1, pile.RowCount)
                 Assert.Equal("1列目", pile.Rows(0).HeaderCell.Value)
                 Assert.Equal("0.000", pile.Rows(0).Cells(0).Value)
                 ' Support conditions: a drop-down and a spring value, 30 rows of which the pile
                 ' count shows.
                 Dim stn As AEC_GRID = f.GridofStn00
                 Assert.Equal(2, stn.ColumnCount)
                 Dim kind As DataGridViewComboBoxColumn = Assert.IsType(Of DataGridViewComboBoxColumn)(stn.Columns(0))
                 Assert.Equal({"ピン", "固定", "ばね"}, kind.Items.Cast(Of String)())
                 Assert.IsType(Of DataGridViewTextBoxColumn)(stn.Columns(1))
                 Assert.Equal("ばね値(kN/m)", stn.Columns(1).HeaderCell.Value)
                 Assert.Equal(30, stn.RowCount)
                 Assert.True(stn.Rows(0).Visible)
                 Assert.False(stn.Rows(1).Visible)
                 Assert.Equal("ピン", stn.Rows(0).Cells(0).Value)
                 ' Load lists: check boxes, ten horizontal loads and seven vertical ones.
                 Assert.IsType(Of DataGridViewCheckBoxColumn)(f.GridofCmbiList000.Columns(0))
                 Assert.Equal(10, f.GridofCmbiList000.RowCount)
                 Assert.Equal("波力", f.GridofCmbiList000.Rows(0).HeaderCell.Value)
                 Assert.Equal(7, f.GridofCmbiList001.RowCount)
                 Assert.Equal("自重", f.GridofCmbiList001.Rows(0).HeaderCell.Value)
             End Sub)
    End Sub

    <Fact>
    Public Sub CombinationGrid_PairedLoadsLockEachOtherAndARowTakesSixTicks()
        Dim f As frmMain = NewFile()
        OnUI(Sub()
                 f.Opt_gm0015.Checked = True
                 f.Chk_gm0000.Checked = True
                 f.Tool_Bt4.PerformClick()
                 Dim g As AEC_GRID = Ctl(Of AEC_GRID)(f.Tab_gm(3).TabPages(0), "GridofCombi000")
                 ' Berthing force (column 8) and pulling force (column 9) exclude each other in a case.
                 ClickCell(g, 3, 8)
                 Assert.True(g.ImgValue(3, 8))
                 Assert.True(g.Rows(3).Cells(9).ReadOnly)
                 Assert.Same(g.Img_Enb_False(9), g.Rows(3).Cells(9).Value)
                 ClickCell(g, 3, 9)
                 Assert.False(g.ImgValue(3, 9))
                 ' Unticking frees it again.
                 ClickCell(g, 3, 8)
                 Assert.False(g.Rows(3).Cells(9).ReadOnly)
                 ClickCell(g, 3, 9)
                 Assert.True(g.ImgValue(3, 9))
                 Assert.True(g.Rows(3).Cells(8).ReadOnly)

                 ' A case takes at most six loads.
                 For Each c As Integer In {0, 1, 4, 10, 11}
                     ClickCell(g, 3, c)
                 Next
                 Dim said As Integer = Messages.Count
                 ClickCell(g, 3, 12)
                 Assert.False(g.ImgValue(3, 12))
                 Assert.Contains(Messages.Skip(said), Function(m) m.Contains("6個まで"))
             End Sub)
    End Sub

    <Fact>
    Public Sub PilePositionGrid_WritesThreeDecimalsAndRefusesText()
        Dim f As frmMain = NewFile()
        OnUI(Sub()
                 f.Tab_C000.SelectedIndex = 1
                 Dim pile As AEC_GRID = f.GridofPile00
                 TypeCell(pile, 0, 0, "1.25")
                 Assert.Equal("1.250", pile.Rows(0).Cells(0).Value)
                 TypeCell(pile, 0, 0, "abc")
                 Assert.Equal("1.250", pile.Rows(0).Cells(0).Value)
                 TypeCell(pile, 0, 0, "")
                 Assert.Equal("", pile.Rows(0).Cells(0).Value)
             End Sub)
    End Sub

    <Fact>
    Public Sub DirectionScreens_TheSectionShownStaysWithItsScreenAndItsFile()
        Dim f As frmMain = NewFile()
        Dim Setup As Action = Sub()
                                  f.Opt_gm0015.Checked = True
                                  f.Chk_gm0000.Checked = True
                                  f.Chk_gm0002.Checked = True
                                  f.Txt_gm0013.Text = "3"
                                  f.Txt_gm0017.Text = "2"
                                  f.ValidateChildren()
                              End Sub
        OnUI(Sub()
                 Setup()
                 ' Perpendicular: detailed members, shear reinforcement on, the last of 5 sections.
                 f.Tool_Bt2.PerformClick()
                 Dim t As TabControl = f.Tab_gm(1)
                 Ctl(Of CheckBox)(t, "Chk_gm0220").Checked = True
                 Ctl(Of CheckBox)(t, "Chk_gm0200").Checked = True
                 Dim g As AEC_GRID = Ctl(Of AEC_GRID)(t, "GridofBz_Edt01")
                 Ctl(Of Button)(t, "Btn_gm0203").PerformClick()
                 TypeCell(g, 2, 0, "90")
                 ' Parallel, 3 sections: it opens on its own first section.
                 f.Tool_Bt3.PerformClick()
                 Dim u As TabControl = f.Tab_gm(2)
                 Assert.True(u.Visible)
                 Assert.Equal(0, Ctl(Of ComboBox)(u, "Cmb_gm0200").SelectedIndex)
                 f.Tool_Bt2.PerformClick()
                 Assert.Equal(90, GALDERENData.jbk(0).jbp_V(4).JBkb(0))
                 Assert.Equal(0, GALDERENData.jbk(1).jbp_V(2).JBkb(0))
                 Ctl(Of Button)(t, "Btn_gm0203").PerformClick()
                 Assert.Equal("90", g.Rows(2).Cells(0).Value)

                 ' A new file opens the screen on the new data.
                 f.MenuItem_New.PerformClick()
                 Setup()
                 f.Tool_Bt2.PerformClick()
                 Assert.True(t.Visible)
                 Assert.False(Ctl(Of CheckBox)(t, "Chk_gm0200").Checked)
                 Assert.Equal(0, Ctl(Of ComboBox)(t, "Cmb_gm0200").SelectedIndex)
                 Assert.Equal("0", g.Rows(2).Cells(0).Value)
             End Sub)
    End Sub

    <Fact>
    Public Sub PileCountTypedThenToolButton_TheCountIsTakenAsWhenTheBoxIsLeft()
        Dim f As frmMain = NewFile()
        OnUI(Sub()
                 f.Opt_gm0015.Checked = True
                 f.Chk_gm0000.Checked = True
                 f.Tab_C000.SelectedIndex = 1
                 ' The cursor stays in the box: a tool button takes no focus.
                 f.ActiveControl = f.Txt_gm0013
                 f.Txt_gm0013.Text = "3"
                 f.Tool_Bt2.PerformClick()
                 Assert.True(f.Tab_gm(1).Visible)
                 Assert.Equal(3, GALDERENData.khn.KuiNum(0))
                 Assert.Equal(3, f.GridofPile00.RowCount)
                 Assert.Equal(5, Ctl(Of ComboBox)(f.Tab_gm(1), "Cmb_gm0200").Items.Count)
             End Sub)
    End Sub
End Class
