' Event handlers and helpers for an editing form. Text boxes select their whole text on click and
' reformat their number when left. Two sets of first/previous/next/last buttons step through combo
' boxes. Two cell grids are loaded from and saved back to GALDERENData.jbk records. Cmb_gm0200
' chooses the record, and cmb_HR_n remembers which record is on screen so it can be saved before
' the next one loads. The checkboxes and option buttons change which grid rows hold data, saving
' with the old settings and then redrawing with the new ones. A choice cell is edited through a
' combo laid over it, and the shared TGyo and TRet fields carry the cell position to the combo's
' Leave handler.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic


Namespace GALDEREN_SI
Partial Public Class FrmM_HkoSgn
    Inherits System.Windows.Forms.Form


    Private Sub Txt_gm0100_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_gm0103.DoubleClick, Txt_gm0102.DoubleClick, _
        Txt_gm0101.DoubleClick, Txt_gm0100.DoubleClick, Txt_gm0107.DoubleClick, Txt_gm0106.DoubleClick, Txt_gm0105.DoubleClick, _
        Txt_gm0104.DoubleClick, Txt_gm0111.DoubleClick, Txt_gm0115.DoubleClick, Txt_gm0110.DoubleClick, Txt_gm0114.DoubleClick, _
        Txt_gm0109.DoubleClick, Txt_gm0113.DoubleClick, Txt_gm0108.DoubleClick, Txt_gm0112.DoubleClick, Txt_gm0120.DoubleClick, _
        Txt_gm0200.DoubleClick                             '2次元 119
        With DirectCast(sender, System.Windows.Forms.TextBox)
            ' After a double-click, the selection is cleared so the caret stays where the user
            ' clicked instead of keeping the word or whole-text selection.
            .SelectionLength = 0
        End With
    End Sub
 
    Private Sub Txt_gm0100_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Txt_gm0103.MouseDown, Txt_gm0102.MouseDown, _
        Txt_gm0101.MouseDown, Txt_gm0100.MouseDown, Txt_gm0107.MouseDown, Txt_gm0106.MouseDown, Txt_gm0105.MouseDown, _
        Txt_gm0104.MouseDown, Txt_gm0111.MouseDown, Txt_gm0115.MouseDown, Txt_gm0110.MouseDown, Txt_gm0114.MouseDown, _
        Txt_gm0109.MouseDown, Txt_gm0113.MouseDown, Txt_gm0108.MouseDown, Txt_gm0112.MouseDown, Txt_gm0120.MouseDown, _
        Txt_gm0200.MouseDown            '2次元 119
        ' Every mouse press selects the whole text, so typing replaces the old value; the
        ' DoubleClick handler above then clears this selection again.
        DirectCast(sender, System.Windows.Forms.TextBox).SelectAll()

    End Sub

    Private Sub Txt_gm0100_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_gm0103.Enter, Txt_gm0102.Enter, _
        Txt_gm0101.Enter, Txt_gm0100.Enter, Txt_gm0107.Enter, Txt_gm0106.Enter, Txt_gm0105.Enter, _
        Txt_gm0104.Enter, Txt_gm0111.Enter, Txt_gm0115.Enter, Txt_gm0110.Enter, Txt_gm0114.Enter, _
        Txt_gm0109.Enter, Txt_gm0113.Enter, Txt_gm0108.Enter, Txt_gm0112.Enter, Txt_gm0120.Enter, _
        Txt_gm0200.Enter                                   '2次元 119
        Dim strTag As String
        Dim n As Integer

        strTag = DirectCast(sender, System.Windows.Forms.TextBox).Name
        n = CInt((Val(Mid(strTag, 7)) - 100))

    End Sub

    Private Sub Txt_gm0100_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txt_gm0103.Leave, Txt_gm0102.Leave, _
        Txt_gm0101.Leave, Txt_gm0100.Leave, Txt_gm0107.Leave, Txt_gm0106.Leave, Txt_gm0105.Leave, _
        Txt_gm0104.Leave, Txt_gm0111.Leave, Txt_gm0115.Leave, Txt_gm0110.Leave, Txt_gm0114.Leave, _
        Txt_gm0109.Leave, Txt_gm0113.Leave, Txt_gm0108.Leave, Txt_gm0112.Leave, Txt_gm0120.Leave, _
        Txt_gm0200.Leave                                   '2次元 119

        Dim strTag As String
        Dim n As Integer
        Dim Txt0 As System.Windows.Forms.TextBox

        Txt0 = DirectCast(sender, System.Windows.Forms.TextBox)
        strTag = Txt0.Name
        ' The digits after the sixth character of the name, minus 100, give the field number:
        ' Txt_gm0104 gives 104 - 100 = 4, and Txt_gm0200 gives 200 - 100 = 100.
        n = CInt((Val(Mid(strTag, 7)) - 100))

        ' Val reads the leading number of the text, so a blank or non-numeric entry becomes 0 and
        ' is shown as "0", "0.0" or "0.00". For example, "12.46" typed into Txt_gm0104 (n = 4)
        ' becomes "12.5".
        Select Case n
            Case 0 To 3, 5, 7 To 15
                Txt0.Text = Format(Val(Txt0.Text), "##0")
            Case 4, 6
                Txt0.Text = Format(Val(Txt0.Text), "##0.0")       '関係式集約NO.38,57
            Case 20
                ' Txt_gm0120 gives n = 20 and is shown with two fixed decimals.
                Txt0.Text = Format(Val(Txt0.Text), "0.00")
                '--2007/02/16
            Case 100
                ' Txt_gm0200 gives n = 100 and uses the same two-decimal format as field 20.
                Txt0.Text = Format(Val(Txt0.Text), "0.00")
        End Select

    End Sub

    Private Sub Opt_gm0100_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Opt_gm0100.Enter, Opt_gm0101.Enter          '3次元
        Dim strTag As String
        Dim n As Integer
        strTag = DirectCast(sender, System.Windows.Forms.RadioButton).Name
        n = CInt((Val(Mid(strTag, 7)) - 100))
    End Sub

    Private Sub GridofKuiTo000_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridofKuiTo000.Enter, GridofKuiTo001.Enter
        Dim Index As Integer
        Index = CInt(Val(Mid(sender.Name, 12)) + 10)
    End Sub

    Private Sub Btn_gm0108_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Btn_gm0108.Click, Btn_gm0109.Click, Btn_gm0110.Click, Btn_gm0111.Click, Btn_gm0112.Click, Btn_gm0113.Click, Btn_gm0114.Click, Btn_gm0115.Click
        Dim Index As Integer
        Dim ii As Integer
        Dim jj As Integer
        ' The number in the button name picks the action. Btn_gm0108 to Btn_gm0111 give 0 to 3 for
        ' the first combo, and Btn_gm0112 to Btn_gm0115 give 4 to 7 for the second combo, which
        ' are brought back to 0 to 3 below.
        Index = CInt(Val(Mid(sender.name, 7)))
        Index = Index - 108
        ' nIndex is shared form state that picks the row of Include.CmbNmKT for the current
        ' selection.
        ii = nIndex
        If (Index <= 3) Then        '支点部境界
            jj = 0
        Else
            jj = 1
            Index = Index - 4
        End If

        Dim I As Integer
        ' The step starts from the position stored in Include.CmbNmKT, not from the combo's own
        ' SelectedIndex.
        I = Include.CmbNmKT(ii, jj)
        ' 0 = first, 1 = previous, 2 = next, 3 = last. Previous stops at 0 and next stops at the
        ' last item. For example, Btn_gm0114 gives 6, so jj = 1 and Index = 2, which moves the
        ' second combo one step forward.
        Select Case Index
            Case 0
                I = 0
            Case 1
                I = I - 1
                If I <= 0 Then
                    I = 0
                End If
            Case 2
                I = I + 1
                ' If the combo has no items the limit is -1, so next and last set SelectedIndex to
                ' -1, which clears the selection.
                If I >= Cmb_gmKuT(jj).Items.Count - 1 Then
                    I = Cmb_gmKuT(jj).Items.Count - 1
                End If
            Case 3
                I = Cmb_gmKuT(jj).Items.Count - 1
        End Select
        Cmb_gmKuT(jj).SelectedIndex = I
    End Sub


    Private Sub Tab_C001_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tab_C001.SelectedIndexChanged
        Call Set_HT_Panel_Enabled()
    End Sub

    ''' <summary>
    ''' Fills a combo with KuiNum(Index) 支点部 entries followed by the same number of 支間部 entries, so
    ''' KuiNum = 3 gives 6 items.
    ''' </summary>
    Private Sub Set_Cmb_Bz(ByVal Cmb As ComboBox, ByVal Pnl As Panel, ByVal Index As Integer)
        Cmb.Items.Clear()
        For J = 0 To GALDERENData.khn.KuiNum(Index) - 1
            Cmb.Items.Add("支点部" + CStr(J + 1))
        Next
        For J = 0 To GALDERENData.khn.KuiNum(Index) - 1
            Cmb.Items.Add("支間部" + CStr(J + 1))
        Next
        ' With no entries there is nothing to edit, so the panel is disabled instead of showing an
        ' empty choice.
        If Cmb.Items.Count > 0 Then
            Cmb.Text = Cmb.Items.Item(0)
            Pnl.Enabled = True
        Else
            Pnl.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Loads one record into one grid and sets which cells can be edited. sw picks horizontal (0,
    ''' jbp_H) or vertical (other, jbp_V) data, and n is the record number. B0, B1 and B2 must be
    ''' the same flags later passed to Get_Grid_Bz_Edt_Data, because blanked cells are not read
    ''' back.
    ''' </summary>
    Private Sub Set_Grid_Bz_Edt_Data(ByVal Grid As AEC_GRID, ByVal Index As Integer, ByVal sw As Integer, _
         ByVal n As Integer, ByVal B0 As Boolean, ByVal B1 As Boolean, ByVal B2 As Boolean)
        'B0 ThetaFc , B1 ThetaFt , B2 ThetaFb
        Dim NN As Integer
        ' For Index 0, grid 0 always shows record 0 whatever is selected. This is why the callers
        ' start their loops at grid 1 when nIndex is 0.
        Select Case Index
            Case 0
                Select Case sw
                    Case 0
                        NN = 0
                    Case Else
                        NN = n
                End Select
            Case Else
                NN = n
        End Select
        ' A combo with no selection passes n = -1; nothing is loaded then and the grid keeps its
        ' old contents.
        If NN >= 0 Then
            With Grid
                For i = 0 To .Columns.Count - 1
                    Select Case sw
                        Case 0
                            ' TKKN is stored 1-based, so value 1 shows combo item 0. TKFN in the
                            ' next row is stored 0-based. Get_Cmb_Index turns the text back into
                            ' numbers with the same offsets.
                            .Rows(0).Cells(i).Value = Cmb_TK20(sw, 0).Items(GALDERENData.jbk(Index).jbp_H(NN).TKKN(i) - 1)
                            .Rows(1).Cells(i).Value = Cmb_TK20(sw, 1).Items(GALDERENData.jbk(Index).jbp_H(NN).TKFN(i)) 'm_8072 20150512
                            .Rows(2).Cells(i).Value = Format(GALDERENData.jbk(Index).jbp_H(NN).JBkb(i), "##0")
                            .Rows(3).Cells(i).Value = Format(GALDERENData.jbk(Index).jbp_H(NN).Pich(i), "##0")
                            .Rows(4).Cells(i).Value = Format(GALDERENData.jbk(Index).jbp_H(NN).TKHn(i), "##0")
                        Case Else
                            .Rows(0).Cells(i).Value = Cmb_TK20(sw, 0).Items(GALDERENData.jbk(Index).jbp_V(NN).TKKN(i) - 1)
                            .Rows(1).Cells(i).Value = Cmb_TK20(sw, 1).Items(GALDERENData.jbk(Index).jbp_V(NN).TKFN(i)) 'm_8072 20150512
                            .Rows(2).Cells(i).Value = Format(GALDERENData.jbk(Index).jbp_V(NN).JBkb(i), "##0")
                            .Rows(3).Cells(i).Value = Format(GALDERENData.jbk(Index).jbp_V(NN).Pich(i), "##0")
                            .Rows(4).Cells(i).Value = Format(GALDERENData.jbk(Index).jbp_V(NN).TKHn(i), "##0")
                    End Select
                    ' Row 0 is always read-only because it is changed only through the combo laid
                    ' over the cell. When B0 is off it shows "──", which the double-click and key
                    ' handlers refuse to open.
                    If B0 = True Then
                        .Rows(0).Cells(i).ReadOnly = True
                    Else
                        .Rows(0).Cells(i).Value = "──"
                        .Rows(0).Cells(i).ReadOnly = True
                    End If
                    ' Row 1 is used only when both B0 and B1 are set. A "──" left over from an
                    ' earlier display is replaced by "なし" so the cell still shows a real choice.
                    If B0 = True And B1 = True Then
                        If .Rows(1).Cells(i).Value = "──" Then
                            .Rows(1).Cells(i).Value = "なし"
                        End If
                        .Rows(1).Cells(i).ReadOnly = True
                    Else
                        .Rows(1).Cells(i).Value = "──"
                        .Rows(1).Cells(i).ReadOnly = True
                    End If
                    ' B2 chooses between Pich (row 3) and TKHn (row 4). The unused row shows "──"
                    ' and is locked. Row 2 (JBkb) is never locked here.
                    If B2 = True Then
                        .Rows(3).Cells(i).ReadOnly = False
                        .Rows(4).Cells(i).Value = "──"
                        .Rows(4).Cells(i).ReadOnly = True
                    Else
                        .Rows(3).Cells(i).Value = "──"
                        .Rows(3).Cells(i).ReadOnly = True
                        .Rows(4).Cells(i).ReadOnly = False
                    End If
                Next
            End With
        End If
    End Sub
    ''' <summary>
    ''' Saves one grid back into record n (record 0 for grid 0 when Index is 0), following the same
    ''' row rules as Set_Grid_Bz_Edt_Data. Unlike the loader, it does not check for a negative n, so
    ''' callers must pass a valid record.
    ''' </summary>
    Private Sub Get_Grid_Bz_Edt_Data(ByVal Grid As AEC_GRID, ByVal Index As Integer, ByVal sw As Integer, _
    ByVal n As Integer, ByVal B0 As Boolean, ByVal B1 As Boolean, ByVal B2 As Boolean)
        'B0 ThetaFc , B1 ThetaFt , B2 ThetaFb
        Dim NN As Integer
        With Grid
            ' Commits any cell still being edited, so the value being typed is included in the
            ' save.
            .EndEdit()
            Select Case Index
                Case 0
                    Select Case sw
                        Case 0
                            NN = 0
                        Case Else
                            NN = n
                    End Select
                Case Else
                    NN = n
            End Select
            For i = 0 To .Columns.Count - 1
                Select Case sw
                    Case 0
                        ' Fields are written only for rows that held data under these flags.
                        ' Reading a "──" cell would give Val 0 or an unmatched combo text, and
                        ' saving that would overwrite the stored value.
                        If B0 = True Then
                            GALDERENData.jbk(Index).jbp_H(NN).TKKN(i) = Get_Cmb_Index(.Rows(0).Cells(i).Value, Cmb_TK20(sw, 0), 0)
                            If B1 = True Then
                                GALDERENData.jbk(Index).jbp_H(NN).TKFN(i) = Get_Cmb_Index(.Rows(1).Cells(i).Value, Cmb_TK20(sw, 1), 1) 'm_8072 20150512
                            End If
                        End If
                        ' JBkb is always saved. Val turns an empty or non-numeric cell into 0.
                        GALDERENData.jbk(Index).jbp_H(NN).JBkb(i) = Val(.Rows(2).Cells(i).Value)
                        If B2 = True Then
                            GALDERENData.jbk(Index).jbp_H(NN).Pich(i) = Val(.Rows(3).Cells(i).Value)
                        Else
                            GALDERENData.jbk(Index).jbp_H(NN).TKHn(i) = Val(.Rows(4).Cells(i).Value)
                        End If
                    Case Else
                        If B0 = True Then
                            GALDERENData.jbk(Index).jbp_V(NN).TKKN(i) = Get_Cmb_Index(.Rows(0).Cells(i).Value, Cmb_TK20(sw, 0), 0)
                            If B1 = True Then
                                GALDERENData.jbk(Index).jbp_V(NN).TKFN(i) = Get_Cmb_Index(.Rows(1).Cells(i).Value, Cmb_TK20(sw, 1), 1)
                            End If
                        End If
                        GALDERENData.jbk(Index).jbp_V(NN).JBkb(i) = Val(.Rows(2).Cells(i).Value)
                        If B2 = True Then
                            GALDERENData.jbk(Index).jbp_V(NN).Pich(i) = Val(.Rows(3).Cells(i).Value)
                        Else
                            GALDERENData.jbk(Index).jbp_V(NN).TKHn(i) = Val(.Rows(4).Cells(i).Value)
                        End If
                End Select
            Next
        End With
    End Sub

    Private Sub Opt_gm0200_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Opt_gm0200.CheckedChanged, Opt_gm0201.CheckedChanged

        Txt_gm0200.Enabled = Opt_gm0201.Checked

    End Sub
    ''' <summary>
    ''' Toggling changes which rows hold data, so each grid is first saved with the flags as they
    ''' were before the click (Not Chk_gm0200.Checked) and then redrawn with the new flags.
    ''' Reversing this order would save from rows that no longer match.
    ''' </summary>
    Private Sub Chk_gm0200_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_gm0200.CheckedChanged
        For i = 0 To GridofBzTK.Length - 1
            ' When sw_Dsp is 0 nothing is saved, so only the redraw takes place.
            If sw_Dsp <> 0 Then
                Call Get_Grid_Bz_Edt_Data(GridofBzTK(i), nIndex, i, Cmb_gm0200.SelectedIndex, Not Chk_gm0200.Checked, Chk_gm0201.Checked, Opt_gm0202.Checked)
            End If
            Call Set_Grid_Bz_Edt_Data(GridofBzTK(i), nIndex, i, Cmb_gm0200.SelectedIndex, Chk_gm0200.Checked, Chk_gm0201.Checked, Opt_gm0202.Checked)
        Next
    End Sub

    ''' <summary>
    ''' Same save-then-redraw order as above, with the old value of Chk_gm0201 used for the save.
    ''' </summary>
    Private Sub Chk_gm0201_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_gm0201.CheckedChanged
        For i = 0 To GridofBzTK.Length - 1
            If sw_Dsp <> 0 Then
                Call Get_Grid_Bz_Edt_Data(GridofBzTK(i), nIndex, i, Cmb_gm0200.SelectedIndex, Chk_gm0200.Checked, Not Chk_gm0201.Checked, Opt_gm0202.Checked)
            End If
            Call Set_Grid_Bz_Edt_Data(GridofBzTK(i), nIndex, i, Cmb_gm0200.SelectedIndex, Chk_gm0200.Checked, Chk_gm0201.Checked, Opt_gm0202.Checked)
        Next

    End Sub

    ''' <summary>
    ''' Same pattern for the Pich/TKHn choice: saving with the old setting reads the row that was
    ''' editable before the switch.
    ''' </summary>
    Private Sub Opt_gm0202_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Opt_gm0202.CheckedChanged

        For i = 0 To GridofBzTK.Length - 1
            If sw_Dsp <> 0 Then
                Call Get_Grid_Bz_Edt_Data(GridofBzTK(i), nIndex, i, Cmb_gm0200.SelectedIndex, Chk_gm0200.Checked, Chk_gm0201.Checked, Not Opt_gm0202.Checked)
            End If
            Call Set_Grid_Bz_Edt_Data(GridofBzTK(i), nIndex, i, Cmb_gm0200.SelectedIndex, Chk_gm0200.Checked, Chk_gm0201.Checked, Opt_gm0202.Checked)
        Next

    End Sub

    ''' <summary>
    ''' Switching records: the grids still hold the record in cmb_HR_n, so that record is saved
    ''' before the new one is loaded. For example, moving from 2 to 3 saves record 2 and then shows
    ''' record 3.
    ''' </summary>
    Private Sub Cmb_gm0200_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cmb_gm0200.SelectedIndexChanged
        Dim i As Integer, j As Integer
        Dim K As Integer
        Dim Cmb As ComboBox

        Cmb = DirectCast(sender, System.Windows.Forms.ComboBox)
        K = Cmb.SelectedIndex

        ' When nIndex is 0, grid 0 is tied to record 0 (see Set_Grid_Bz_Edt_Data), so it is left
        ' out of both saving and loading here.
        Select Case nIndex
            Case 0
                j = 1
            Case Else
                j = 0
        End Select

        ' When cmb_HR_n is negative no record has been shown yet, and when K equals it the record
        ' has not changed; in both cases nothing is saved.
        If K <> cmb_HR_n And cmb_HR_n >= 0 Then
            For i = j To GridofBzTK.Length - 1
                Call Get_Grid_Bz_Edt_Data(GridofBzTK(i), nIndex, i, cmb_HR_n, Chk_gm0200.Checked, Chk_gm0201.Checked, Opt_gm0202.Checked)
            Next
        End If
        ' cmb_HR_n must be updated before loading, because it is the record number later saves
        ' depend on.
        cmb_HR_n = K
        For i = j To GridofBzTK.Length - 1
            Call Set_Grid_Bz_Edt_Data(GridofBzTK(i), nIndex, i, cmb_HR_n, Chk_gm0200.Checked, Chk_gm0201.Checked, Opt_gm0202.Checked)
        Next
    End Sub

    ''' <summary>
    ''' Turns a cell's text back into a stored number by an exact match against the combo items. For
    ''' sw 0 it returns index + 1, matching the 1-based TKKN; otherwise it returns the 0-based index
    ''' used by TKFN.
    ''' </summary>
    Private Function Get_Cmb_Index(ByVal Mj As String, ByVal Cmb As ComboBox, ByVal sw As Integer) As Object
        Dim J, N As Integer
        N = 0
        ' When nothing matches, N stays 0, so unknown text is saved as the first item (1 for sw 0,
        ' 0 otherwise).
        For J = 0 To Cmb.Items.Count - 1
            If Mj = Cmb.Items(J) Then
                N = J
                Exit For
            End If
        Next
        Select Case sw
            Case 0
                Get_Cmb_Index = N + 1
            Case Else
                Get_Cmb_Index = N
        End Select

    End Function

    ''' <summary>
    ''' Unlike Set_Cmb_Bz, this adds one fewer 支間部 entry than 支点部 entries. KuiNum = 3 gives 3 + 2 =
    ''' 5 items, and the first 支間部 entry is at index KuiNum.
    ''' </summary>
    Private Sub Set_Cmb_gm_Hr(ByVal Cmb As ComboBox, ByVal KuiNum As Integer)
        Cmb.Items.Clear()
        For i = 0 To KuiNum - 1
            ' Numbers are formatted through StrTool.ValToStr with "#0" and 3.
            Cmb.Items.Add("支点部" & StrTool.ValToStr(i + 1, "#0", 3))
        Next
        For i = 0 To KuiNum - 2
            Cmb.Items.Add("支間部" & StrTool.ValToStr(i + 1, "#0", 3))
        Next
        ' Items(0) needs at least one entry, so KuiNum must be 1 or more.
        Cmb.Text = Cmb.Items(0)
    End Sub


    Private Sub Btn_gm0200_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_gm0200.Click
        Dim N As Integer = 0

        ' Changing SelectedIndex raises Cmb_gm0200_SelectedIndexChanged, which saves the displayed
        ' record and loads the new one. The next three buttons rely on this too.
        Cmb_gm0200.SelectedIndex = N
    End Sub


    Private Sub Btn_gm0201_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_gm0201.Click
        Dim N As Integer

        N = Cmb_gm0200.SelectedIndex
        ' Stops at the first record instead of going below 0.
        N = N - 1
        If N < 0 Then
            N = 0
        End If
        Cmb_gm0200.SelectedIndex = N
    End Sub

    Private Sub Btn_gm0202_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_gm0202.Click
        Dim N As Integer

        N = Cmb_gm0200.SelectedIndex
        N = N + 1
        ' Stops at the last record instead of going past the end.
        If N >= Cmb_gm0200.Items.Count Then
            N = Cmb_gm0200.Items.Count - 1
        End If
        Cmb_gm0200.SelectedIndex = N
    End Sub

    Private Sub Btn_gm0203_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_gm0203.Click
        Dim N As Integer

        ' With an empty list this gives -1, which clears the selection.
        N = Cmb_gm0200.Items.Count - 1
        Cmb_gm0200.SelectedIndex = N
    End Sub

    ''' <summary>
    ''' Copies what the grids show now into a range of records, chosen by the button, after a Yes/No
    ''' question.
    ''' </summary>
    Private Sub Btn_gm0210_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_gm0210.Click, Btn_gm0211.Click, Btn_gm0212.Click
        Dim N As Integer, ib As Integer, st As Integer, ss As String
        Dim hani(1) As Integer
        ' The tenth character of the button name gives the range: Btn_gm0210 gives 0 (all
        ' records), Btn_gm0211 gives 1 (支点部 records 0 to KuiNum-1), and Btn_gm0212 gives 2
        ' (records from KuiNum to the end).
        N = CInt(Val(Mid(DirectCast(sender, System.Windows.Forms.Button).Name, 10, 1)))
        Select Case nIndex
            Case 0
                ib = 1
            Case Else
                ib = 0
        End Select

        ' hani holds the start and the end (exclusive) of the range. With KuiNum = 3 and 5 list
        ' items, button 2 copies into records 3 and 4.
        Select Case N
            Case 0
                ss = "現在表示している諸元データを全ての諸元データにコピーします。" + vbCr + _
                     "よろしいですか？"
                hani(0) = 0
                hani(1) = Cmb_gm0200.Items.Count
            Case 1
                ss = "現在表示している諸元データを支点部の諸元データにコピーします。" + vbCr + _
                     "よろしいですか？"
                hani(0) = 0
                hani(1) = GALDERENData.khn.KuiNum(nIndex)
            Case Else
                ss = "現在表示している諸元データを支間部の諸元データにコピーします。" + vbCr + _
                     "よろしいですか？"
                hani(0) = GALDERENData.khn.KuiNum(nIndex)
                hani(1) = Cmb_gm0200.Items.Count
        End Select
        ' The copy goes ahead only when the answer is Yes.
        st = AS_MSG_BOX.AS_MSG(ss, MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "データのコピー", Nothing)
        If st = MsgBoxResult.Yes Then
            '橋脚データのコピー
            If GALDERENData.khn.KuiNum(nIndex) > 0 Then
                ' Nothing is copied when KuiNum is 0.
                For I = hani(0) To hani(1) - 1
                    ' The record on screen is skipped. It is saved from the same grids when the
                    ' selection next changes.
                    If I <> Cmb_gm0200.SelectedIndex Then
                        ' Each grid is saved into record I, which copies its current cells. Grid 0
                        ' is left out when nIndex is 0 because it always refers to record 0.
                        For J = ib To GridofBzTK.Length - 1
                            Call Get_Grid_Bz_Edt_Data(GridofBzTK(J), nIndex, J, I, Chk_gm0200.Checked, Chk_gm0201.Checked, Opt_gm0202.Checked)
                        Next
                    End If
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Double-clicking a choice cell lays the matching combo over it so the user can pick a value.
    ''' The chosen text goes back into the cell in Cmb_TK0200_Leave.
    ''' </summary>
    Private Sub GridofBz_Edt00_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridofBz_Edt00.CellDoubleClick, GridofBz_Edt01.CellDoubleClick
        Dim Grid As AEC_GRID
        Dim N As Integer
        Dim I As Integer
        Dim K As Integer
        Dim L As Single, T As Single
        Dim Cs As String

        Grid = DirectCast(sender, AEC_GRID)
        ' Characters 13 and 14 of the name give the grid number: GridofBz_Edt00 gives 0 and
        ' GridofBz_Edt01 gives 1.
        N = CInt(Val(Mid(Grid.Name, 13, 2)))
        ' Only rows 0 and 1 are choice rows, and cells showing "──" are locked and cannot be
        ' opened.
        If e.RowIndex = 0 Or e.RowIndex = 1 Then
            If Grid.CurrentCell.Value <> "──" Then
                Cs = Grid.CurrentCell.Value
                I = e.RowIndex
                For K = 0 To Cmb_TK20(N, I).Items.Count - 1
                    If Cs = Cmb_TK20(N, I).Items(K) Then
                        Exit For
                    End If
                Next
                ' When no item matches, the For loop ends with K equal to Count, so the first item
                ' is used instead.
                If K >= Cmb_TK20(N, I).Items.Count Then
                    K = 0
                End If
                Cmb_TK20(N, I).Text = Cmb_TK20(N, I).Items(K)

                ' TGyo and TRet are shared with the combo's Leave handler, which writes the choice
                ' back to this row and column.
                TGyo = Grid.CurrentCell.RowIndex
                TRet = Grid.CurrentCell.ColumnIndex

                ' The cell's position is the grid's Left and Top plus the widths of the columns
                ' before it and the heights of the rows before it. For example, column 2 with
                ' earlier widths 60 and 70 gives Left + 130.
                L = Grid.Left
                T = Grid.Top

                For K = 0 To TRet - 1
                    L = L + Grid.Columns(K).Width
                Next K
                For K = 0 To TGyo - 1
                    T = T + Grid.Rows(K).Height
                Next K

                Cmb_TK20(N, I).Left = CInt(L)
                Cmb_TK20(N, I).Top = CInt(T)
                Cmb_TK20(N, I).Width = Grid.Columns(TRet).Width
                Cmb_TK20(N, I).Visible = True
                Cmb_TK20(N, I).Enabled = True
                Cmb_TK20(N, I).Focus()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Typing a digit or a space on a choice row opens the same overlay combo as a double-click, so
    ''' the value can be changed from the keyboard.
    ''' </summary>
    Private Sub GridofBz_Edt00_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles GridofBz_Edt00.KeyPress, GridofBz_Edt01.KeyPress
        Dim Grid As AEC_GRID
        Dim N As Integer
        Dim I As Integer
        Dim K As Integer
        Dim L As Single, T As Single
        Dim Cs As String

        Grid = DirectCast(sender, AEC_GRID)
        N = CInt(Val(Mid(Grid.Name, 13, 2)))
        ' Row 5 is also accepted here. Row 0 uses combo list 0, and every other accepted row uses
        ' list 1.
        If ((e.KeyChar >= "0"c And e.KeyChar <= "9"c) Or e.KeyChar = " "c) AndAlso _
           ((Grid.CurrentCell.RowIndex = 0) Or (Grid.CurrentCell.RowIndex = 1) Or (Grid.CurrentCell.RowIndex = 5)) Then
            If Grid.CurrentCell.Value <> "──" Then
                Cs = Grid.CurrentCell.Value
                If Grid.CurrentCell.RowIndex = 0 Or Grid.CurrentCell.RowIndex = 4 Then
                    I = 0
                Else
                    I = 1
                End If
                For K = 0 To Cmb_TK20(N, I).Items.Count - 1
                    If Cs = Cmb_TK20(N, I).Items(K) Then
                        Exit For
                    End If
                Next
                ' No match leaves K equal to Count, so it falls back to the first item.
                If K = Cmb_TK20(N, I).Items.Count Then
                    K = 0
                End If

                Cmb_TK20(N, I).Text = Cmb_TK20(N, I).Items(K)
                TGyo = Grid.CurrentCell.RowIndex
                TRet = Grid.CurrentCell.ColumnIndex

                L = Grid.Left
                T = Grid.Top

                For K = 0 To TRet - 1
                    L = L + Grid.Columns(K).Width
                Next K
                For K = 0 To TGyo - 1
                    T = T + Grid.Rows(K).Height
                Next K

                Cmb_TK20(N, I).Left = CInt(L)
                Cmb_TK20(N, I).Top = CInt(T)
                Cmb_TK20(N, I).Width = Grid.Columns(TRet).Width
                Cmb_TK20(N, I).Visible = True
                Cmb_TK20(N, I).Enabled = True
                Cmb_TK20(N, I).Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' When the overlay combo loses focus it is hidden and its text is written into the cell
    ''' recorded in TGyo and TRet.
    ''' </summary>
    Private Sub Cmb_TK0200_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cmb_TK0200.Leave, Cmb_TK0201.Leave, Cmb_TK0202.Leave, Cmb_TK0203.Leave
        Dim Cmb As AEC_ComboBox
        Dim N, N1, N2 As Integer
        Cmb = DirectCast(sender, AEC_ComboBox)
        ' The tenth character of the name gives N. N divided by 2 (N1) is the grid, and N Mod 2 is
        ' the row list: Cmb_TK0203 gives N = 3, so grid 1 and list 1.
        N = CInt(Val(Mid(Cmb.Name, 10, 1)))
        N1 = Int(N / 2)
        N2 = (N Mod 2)
        Cmb.Visible = False
        Cmb.Enabled = False
        GridofBzTK(N1).Rows(TGyo).Cells(TRet).Value = Cmb.Text
    End Sub

    ''' <summary>
    ''' Enter hides the combo and moves focus back to its grid. The focus change lets the Leave
    ''' handler write the chosen text into the cell.
    ''' </summary>
    Private Sub Cmb_TK0203_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Cmb_TK0200.KeyPress, Cmb_TK0201.KeyPress, Cmb_TK0202.KeyPress, Cmb_TK0203.KeyPress
        Dim Cmb As AEC_ComboBox
        Dim N, N1, N2 As Integer
        Cmb = DirectCast(sender, AEC_ComboBox)
        N = CInt(Val(Mid(Cmb.Name, 10, 1)))
        N1 = Int(N / 2)
        N2 = (N Mod 2)

        If e.KeyChar = Chr(13) Then
            Cmb.Visible = False
            Cmb.Enabled = False
            GridofBzTK(N1).Focus()
        End If
    End Sub

    Private Sub Chk_gm0220_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_gm0220.CheckedChanged
        Call Set_Chk_Dsp(Chk_gm0220)
    End Sub
    ''' <summary>
    ''' Checked shows Pnl_gm0111 and hides Pnl_gm0110, and unchecked does the reverse, so exactly
    ''' one of the two panels is visible. The caption is the same in both states.
    ''' </summary>
    Private Sub Set_Chk_Dsp(ByVal Chk As CheckBox)
        If Chk.Checked = False Then
            Chk.Text = "詳細設定"
            Pnl_gm0110.Visible = True
            Pnl_gm0111.Visible = False
        Else
            Chk.Text = "詳細設定"
            Pnl_gm0110.Visible = False
            Pnl_gm0111.Visible = True
        End If

    End Sub



End Class
End Namespace
