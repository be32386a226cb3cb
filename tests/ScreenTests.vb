Imports System.Reflection

''' <summary>
''' The input screens as the user reaches them: each starts from File > New (the template), opens
''' a screen from its tool button or menu item, changes a value, switches to another screen and
''' back, and checks the value in GALDERENData and on the screen.
''' </summary>
Public Class ScreenTests
    Implements IDisposable

    ''' <summary>Each test leaves the template data behind it, as File > New gives it.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        NewFile()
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
                 ' Template: section forces reduced by 1.000, smallest bar D 6, allowable stress
                 ' design (the limit-state group is off).
                 Assert.True(Ctl(Of CheckBox)(t, "Chk_gm0411").Checked)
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
                 Assert.Equal("0.00", Ctl(Of TextBox)(t, "Txt_gm0500").Text)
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
End Class
