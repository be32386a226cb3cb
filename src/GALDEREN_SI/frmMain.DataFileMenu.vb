' Moves data between the first tab's controls and the shared GALDERENData model, and handles the
' File menu and toolbar commands. GetTabData_Khn reads the controls into GALDERENData.khn, sizes
' the pile-position arrays and passes the pile counts on to jbk and GHR. SetTabData_Khn writes the
' model back into the same controls, and SetTabData routes other tab indices to other forms. The
' New, Open, Recent and Import handlers call ChkGALDERENData before their file routine runs. They
' then reset SelPtnB, the HCm objects, the chKMWS flags and ToolBL, and finish on toolbar button
' 0.
Option Strict Off
Option Explicit On

Imports System.IO.Compression
Imports System.Drawing.Imaging

Namespace GALDEREN_SI
Partial Public Class frmMain

    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Val returns 0 for text that does not start with a number, so a blank box stores 0 instead of
    ''' raising. Box indices do not follow field order: Jobu_Up_h comes from box 14 and Jobu_Dw from
    ''' box 4.
    ''' </summary>
    Private Sub GetTabData_Khn()

        Dim i As Integer
        Dim iKnd As Integer
        Dim knum As Integer

        With GALDERENData.khn

            .Name = Txt_gm00(0).Text
            .B_Length = Val(Txt_gm00(1).Text)
            .B_Widths = Val(Txt_gm00(2).Text)
            .Jobu_Up_z = Val(Txt_gm00(3).Text)
            .Jobu_Up_h = Val(Txt_gm00(14).Text)
            .Jobu_sp1 = Val(Txt_gm00(15).Text)
            .Jobu_sp2 = Val(Txt_gm00(16).Text)
            .Jobu_Dw = Val(Txt_gm00(4).Text)
            .K_TopPos = Val(Txt_gm00(6).Text)
            .Fck = Val(Txt_gm00(7).Text)
            .Eck = Val(Txt_gm00(8).Text)
            .Ess = Val(Txt_gm00(9).Text)
            .Fyk = Val(Txt_gm00(10).Text)
            .Fuk = Val(Txt_gm00(11).Text)
            .SGm = Val(Txt_gm00(12).Text)

            ' The first checked option among 0..7 sets sww. If none is checked, sww keeps its
            ' previous value, and Set_Gr_Moji still receives it.
            For i = 0 To 7
                If Opt_gm00(i).Checked Then
                    .sww = i
                    Exit For
                End If
            Next i
            Set_Gr_Moji(.sww)

            '----------------- 杭有無 ----------------------------
            For iKnd = 0 To 1
                ' Each check box becomes a 0/1 flag indexed by (kind, position).
                For i = 0 To 1
                    If Chk_gm00(iKnd, i).Checked = False Then
                        .Sw_KntP_Hk(iKnd, i) = 0
                    Else
                        .Sw_KntP_Hk(iKnd, i) = 1
                    End If
                Next i
            Next iKnd

            '----------------- 計算方法 -----------------
            If Opt_gm0000.Checked Then
                ' Any state other than the first two options checked is stored as 2.
                .Sw_Sekkei = 0
            ElseIf Opt_gm0001.Checked Then
                .Sw_Sekkei = 1
            Else
                .Sw_Sekkei = 2
            End If

            '----------------- N 杭本数 -----------------
            .KuiNum(0) = CInt(Val(Txt_gm0013.Text))
            .KuiNum(1) = CInt(Val(Txt_gm0017.Text))
            ' ReDim with upper bound KuiNum gives KuiNum + 1 slots; 4 piles gives indices 0..4,
            ' and the loop fills 0..3. GridofPile must have at least KuiNum rows, or Rows(i)
            ' throws.
            For iKnd = 0 To 1
                ReDim .HK(iKnd).KuiPos(.KuiNum(iKnd))

                For i = 0 To .KuiNum(iKnd) - 1
                    .HK(iKnd).KuiPos(i) = Val(GridofPile(iKnd).Rows(i).Cells(0).Value)
                Next i

            Next iKnd

            '----------------- JKN 深さ Ip Kv -----------------
            For i = 0 To 2
                ' JKN is indexed 1..3, while the control rows are 0..2, hence i + 1.
                If Opt_gm20(i, 0).Checked Then
                    .JKN(i + 1).sw_KuiSet = 0
                Else
                    .JKN(i + 1).sw_KuiSet = 1
                End If
                If Opt_gm30(i, 0).Checked Then
                    .JKN(i + 1).sw_KuiJKN = 0
                ElseIf Opt_gm30(i, 1).Checked Then
                    .JKN(i + 1).sw_KuiJKN = 1
                Else
                    .JKN(i + 1).sw_KuiJKN = 2
                End If
                .JKN(i + 1).Ip = Val(Txt_gm20(i, 0).Text)
                .JKN(i + 1).Kv = Val(Txt_gm20(i, 1).Text)

                ' Row 0 uses the pile count of kind 0, and rows 1 and 2 both use kind 1.
                If i = 0 Then
                    knum = .KuiNum(0)
                Else
                    knum = .KuiNum(1)
                End If
                Call Get_Grid_Stn_Data(Gridof_Stn(i), i + 1, knum)

            Next i

        End With

        ' Each jbk gets its own kind's pile count and records it in chkKuiNum. GHR is always sized
        ' from kind 0's count, once per pass of this loop.
        For iKnd = 0 To 1
            Call GALDERENData.jbk(iKnd).Set_KuiTo_Array(GALDERENData.khn.KuiNum(iKnd), 1)
            Call GALDERENData.GHR.Set_KuiTo_Array(GALDERENData.khn.KuiNum(0), 1)
            GALDERENData.jbk(iKnd).chkKuiNum = GALDERENData.khn.KuiNum(iKnd)
        Next iKnd

        ' Each (kind, position) pair flagged in chKMWS gets its combo list rebuilt with the
        ' current sww and Sw_Sekkei. The flag is then cleared so the pair is not rebuilt again,
        ' and sw_Chk records that at least one rebuild happened.
        Dim sw_Chk As Integer = 0
        For i = 0 To 1
            For j As Integer = 0 To 1
                If chKMWS(i, j) = True Then
                    Call FrmM_Hko(i).Set_Cmb_KWS_Lst(Me, i, j, GALDERENData.khn.sww, GALDERENData.khn.Sw_Sekkei)
                    chKMWS(i, j) = False
                    sw_Chk = 1
                End If
            Next j

        Next i

        ' After a rebuild, the selected page of Tab_gm(1) and Tab_gm(2) is saved in sw_Tab_HV(0)
        ' and sw_Tab_HV(1), and both controls go back to page 0.
        If sw_Chk Then
            For i = 1 To 2
                sw_Tab_HV(i - 1) = Tab_gm(i).SelectedIndex
                Tab_gm(i).SelectedIndex = 0
            Next i
        End If

    End Sub

    Private Sub GetTabData_HHk()

        Call Cpy_Chkjbk_Data(1, GALDERENData)

    End Sub

    Private Sub GetTabData_HTk()

        Call Cpy_Chkjbk_Data(0, GALDERENData)

    End Sub

    ''' <summary>
    ''' Index 0 is handled here. Indices 1 and 2 go to FrmM_Hko(0) and FrmM_Hko(1) with index 0 or
    ''' 1, and 3 to 5 go to other forms; any other value does nothing.
    ''' </summary>
    Private Sub SetTabData(ByVal Index As Integer)

        Select Case Index
            Case 0
                Call SetTabData_Khn()
            Case 1, 2
                Call FrmM_Hko(Index - 1).SetTabData_Hkp(Index - 1, Me)
            Case 3
                Call frmM_KMSkju.SetTabData_KWS(Me)
            Case 4
                Call FrmM_CalJkn.SetTabData_Cal(Me)
            Case 5
                Call FrmM_GnkJkn.SetTabData_Gnk(Me)
        End Select

    End Sub

    ''' <summary>
    ''' Number formats fix the decimals shown: "##0.000" turns 12.5 into "12.500", and the "##0.0"
    ''' fields show one decimal.
    ''' </summary>
    Private Sub SetTabData_Khn()

        Dim i As Integer
        Dim iKnd As Integer
        Dim jHous As Integer

        For i = 0 To 1
            Call Set_Chk_gm00_HT_HH(i)
        Next i

        With GALDERENData.khn

            Txt_gm00(0).Text = .Name
            Txt_gm00(1).Text = Format(.B_Length, "##0.000")
            Txt_gm00(2).Text = Format(.B_Widths, "##0.000")
            Txt_gm00(3).Text = Format(.Jobu_Up_z, "##0.000")
            Txt_gm00(14).Text = Format(.Jobu_Up_h, "##0.000")
            Txt_gm00(4).Text = Format(.Jobu_Dw, "##0.000")
            Txt_gm00(15).Text = Format(.Jobu_sp1, "##0.000")
            Txt_gm00(16).Text = Format(.Jobu_sp2, "##0.000")
            Txt_gm00(6).Text = Format(.K_TopPos, "##0.000")
            Txt_gm00(7).Text = Format(.Fck, "##0.0")
            Txt_gm00(8).Text = Format(.Eck, "##0.000")
            Txt_gm00(9).Text = Format(.Ess, "##0.000")
            Txt_gm00(10).Text = Format(.Fyk, "##0.0")
            Txt_gm00(11).Text = Format(.Fuk, "##0.0")
            Txt_gm00(12).Text = Format(.SGm, "##0.0")

            ' An sww outside 0..7 leaves every option button as it was, but Draw_Keijo still
            ' receives that value.
            If .sww = 0 Then
                Opt_gm00(0).Checked = True
            ElseIf .sww = 1 Then
                Opt_gm00(1).Checked = True
            ElseIf .sww = 2 Then
                Opt_gm00(2).Checked = True
            ElseIf .sww = 3 Then
                Opt_gm00(3).Checked = True
            ElseIf .sww = 4 Then
                Opt_gm00(4).Checked = True
            ElseIf .sww = 5 Then
                Opt_gm00(5).Checked = True
            ElseIf .sww = 6 Then
                Opt_gm00(6).Checked = True
            ElseIf .sww = 7 Then
                Opt_gm00(7).Checked = True
            End If

            Call Draw_Keijo(Pic_bm00(0), Pic_gm00(0), .sww)

            ' Sw_KntP_D is recomputed from Set_Tab_Enabled_Combi for each pair, and the combo
            ' lists are rebuilt. This runs before the check boxes are loaded from Sw_KntP_Hk
            ' below, so the call sees the boxes' earlier state.
            For iKnd = 0 To 1
                For jHous = 0 To 1
                    GALDERENData.khn.Sw_KntP_D(iKnd, jHous) = CInt(frmM_KMSkju.Set_Tab_Enabled_Combi(iKnd, jHous, GridofCmbLst(iKnd, jHous), Chk_gm00(iKnd, jHous)))
                    Call FrmM_Hko(iKnd).Set_Cmb_KWS_Lst(Me, iKnd, jHous, GALDERENData.khn.sww, GALDERENData.khn.Sw_Sekkei)
                Next jHous
            Next iKnd

            ' Stores the tab selection and resets it to page 0, the same way as after a rebuild in
            ' GetTabData_Khn.
            For i = 1 To 2
                sw_Tab_HV(i - 1) = Tab_gm(i).SelectedIndex
                Tab_gm(i).SelectedIndex = 0
            Next i

            '----------------- 杭有無 ----------------------------
            For iKnd = 0 To 1
                For jHous = 0 To 1
                    If .Sw_KntP_Hk(iKnd, jHous) = 0 Then
                        Chk_gm00(iKnd, jHous).Checked = False
                    Else
                        Chk_gm00(iKnd, jHous).Checked = True
                    End If
                Next jHous
            Next iKnd

            '----------------- 計算方法 -----------------
            If .Sw_Sekkei = 0 Then
                Opt_gm0000.Checked = True
            ElseIf .Sw_Sekkei = 1 Then
                Opt_gm0001.Checked = True
            Else
                Opt_gm0002.Checked = True
            End If

            '----------------- N 杭本数 -----------------
            Txt_gm0013.Text = Format(.KuiNum(0), "#0")
            Txt_gm0017.Text = Format(.KuiNum(1), "#0")
            For iKnd = 0 To 1
                ' The pile grid is sized to KuiNum rows first, so that Rows(i) exists for each
                ' position written below.
                Call Set_Grid_Pile_Size(GridofPile(iKnd), .KuiNum(iKnd))

                For i = 0 To .KuiNum(iKnd) - 1
                    GridofPile(iKnd).Rows(i).Cells(0).Value = Format(.HK(iKnd).KuiPos(i), "#0.000")
                Next i
            Next iKnd

            '----------------- JKN 深さ Ip Kv -----------------
            Dim knum As Integer
            For i = 0 To 2
                If .JKN(i + 1).sw_KuiSet = 0 Then
                    Opt_gm20(i, 0).Checked = True
                Else
                    Opt_gm20(i, 1).Checked = True
                End If
                If .JKN(i + 1).sw_KuiJKN = 0 Then
                    Opt_gm30(i, 0).Checked = True
                ElseIf .JKN(i + 1).sw_KuiJKN = 1 Then
                    Opt_gm30(i, 1).Checked = True
                Else
                    Opt_gm30(i, 2).Checked = True
                End If

                ' Called after the option buttons for row i are set, so it sees their new state.
                Call Set_Gpb_gm30_Enabled(i)

                If i = 0 Then
                    knum = .KuiNum(0)
                Else
                    knum = .KuiNum(1)
                End If

                ' Shown in scientific notation, so 12345 appears as "1.235e+04".
                Txt_gm20(i, 0).Text = Format(.JKN(i + 1).Ip, "0.000e+00")

                Txt_gm20(i, 1).Text = Format(.JKN(i + 1).Kv, "0.000e+00")

                ' The station grid is resized before it is filled. The pile count is chosen by the
                ' same row rule as in GetTabData_Khn.
                Call Set_Grid_Stn_Size(Gridof_Stn(i), knum)
                Call Set_Grid_Stn_Data(Gridof_Stn(i), i + 1, knum)

            Next i

        End With

    End Sub

    ''' <summary>
    ''' ChkGALDERENData runs before File_Open_New. A return of 2 leaves the handler before any state
    ''' is reset. Otherwise the dirty and calculation flags are cleared, ToolBL 0..5 is cleared and
    ''' sw_CAL is set to 1.
    ''' </summary>
    Private Sub MenuItem_New_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MenuItem_New.Click, ToolStripButton1.Click

        Dim iRtn As Integer

        Call ChkGALDERENData()

        iRtn = CInt(File_Open_New())
        If iRtn = 2 Then
            Exit Sub
        End If

        FState.Dirty = 0
        FState.CAL = 0

        Dim i As Integer
        For i = 0 To 5
            ToolBL(i) = False
        Next i

        GALDEREN_Chk.sw_CAL = 1

        SelPtnB = -1
        Dim iKnd As Integer
        Dim jHous As Integer
        For iKnd = 0 To 1
            Call HCm(iKnd).Init()
        Next iKnd

        For iKnd = 0 To 1
            For jHous = 0 To 1
                chKMWS(iKnd, jHous) = False
            Next jHous
        Next iKnd

        ' Hides every row of GridofPile00 instead of removing it, so the row count stays as it
        ' was.
        For i = 0 To GridofPile00.RowCount - 1
            GridofPile00.Rows(i).Visible = False
        Next i

        Me.Text = galderen_newName
        ' Assigning True to an already checked button changes nothing, so that case calls
        ' Set_Tool_Bt_Click(0) directly.
        If ToolBt(0).Checked Then
            Call Set_Tool_Bt_Click(0)
        Else
            ToolBt(0).Checked = True
        End If

    End Sub

    ''' <summary>
    ''' Set_FileOpen_Form runs after File_Open whatever File_Open returns.
    ''' </summary>
    Private Sub MenuItem_Open_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MenuItem_Open.Click, ToolStripButton2.Click

        Dim iRtn As Integer

        Dim i As Integer
        For i = 0 To 5
            ToolBL(i) = False
        Next i

        Call ChkGALDERENData()

        ' Makes GALDEREN_PATH the current drive and folder before the file is chosen.
        ChDrive(GALDEREN_PATH)
        ChDir(GALDEREN_PATH)

        iRtn = CInt(File_Open(0, ""))

        Call Set_FileOpen_Form()

    End Sub

    ''' <summary>
    ''' Puts the form into its just-loaded state. SelPtnB becomes -1, the chKMWS flags are cleared
    ''' and both HCm objects are reinitialised. ToolBL is cleared over its full length, while the
    ''' handlers clear only 0..5. The last step is the same button-0 step as in New.
    ''' </summary>
    Public Sub Set_FileOpen_Form()

        SelPtnB = -1
        Dim iKnd As Integer
        Dim jHous As Integer
        For iKnd = 0 To 1
            For jHous = 0 To 1
                chKMWS(iKnd, jHous) = False
            Next jHous
        Next iKnd

        For iKnd = 0 To 1
            Call HCm(iKnd).Init()
        Next iKnd

        Dim i As Integer
        For i = 0 To ToolBL.Length - 1
            ToolBL(i) = False
        Next i

        If ToolBt(0).Checked Then
            Call Set_Tool_Bt_Click(0)
        Else
            ToolBt(0).Checked = True
        End If

    End Sub

    Private Sub MenuItem_Save_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MenuItem_Save.Click, ToolStripButton3.Click

        Call ChkGALDERENData()

        Call File_Save()

    End Sub

    Private Sub MenuItem_SaveAs_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MenuItem_SaveAs.Click

        Call ChkGALDERENData()

        Call File_SaveAs()

    End Sub

    Private Sub MenuItem_RecentFile01_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MenuItem_RecentFile01.Click, MenuItem_RecentFile02.Click, MenuItem_RecentFile03.Click, MenuItem_RecentFile04.Click, MenuItem_RecentFile05.Click

        Dim i As Integer
        Dim iRct As Integer

        ' The index comes from the sender's Name: text from character 20 on is parsed, minus 1.
        ' MenuItem_RecentFile03 gives "03", then 3, then RecentFile(2).
        iRct = CInt(Val(Mid(eventSender.name, 20)) - 1)
        For i = 0 To 5
            ToolBL(i) = False
        Next i

        Call ChkGALDERENData()

        Call File_Open(1, RecentFile(iRct).Text)

        Call Set_FileOpen_Form()

    End Sub

    Private Sub MenuItem_Import_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MenuItem_Import.Click

        ' Closes the File dropdown before the import starts.
        F_ToolStripMenuItem00.DropDown.Visible = False

        Dim i As Integer
        For i = 0 To 5
            ToolBL(i) = False
        Next i

        Call ChkGALDERENData()

        ChDrive(GALDEREN_PATH)
        ChDir(GALDEREN_PATH)

        ' Follows the Open steps but loads through File_Open_Import, and Set_FileOpen_Form still
        ' resets the view afterward.
        Call File_Open_Import(0, "")

        Call Set_FileOpen_Form()

    End Sub

    Private Sub MenuItem_End_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MenuItem_End.Click

        ' Exit goes through Close, so the form's normal closing sequence runs.
        Call Me.Close()

    End Sub
End Class
End Namespace
