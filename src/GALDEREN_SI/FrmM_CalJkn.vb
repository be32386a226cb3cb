' Binds the calculation-condition settings in GALDERENData.Clj to this form's controls, in both
' directions. Set_Control_Cal must run first, because it fills the control arrays GridofGPNm,
' Chk_gm40 and Txt_gm40 that the other methods index, fills the combo box and sets fonts.
' SetTabData_Cal relabels groups for the mode chosen on frmMain and then copies each stored switch
' into a radio button, check box, text box or grid cell. GetTabData_Cal writes the controls back
' into the same fields, and ChkTabData_Cal only compares them. Event handlers keep dependent group
' boxes and a tab page on FrmM_GnkJkn enabled in step with check boxes, and reformat the factor
' text boxes.
Namespace GALDEREN_SI
Partial Public Class FrmM_CalJkn

    '''<summary>AEC_GRIDクラスの配列宣言</summary>
    Dim GridofGPNm() As AEC_GRID

    ''' <summary>
    ''' Seven check boxes, where index i pairs with GALDERENData.Clj.sw_Genk(i): unchecked stores 0
    ''' and checked stores 1.
    ''' </summary>
    Dim Chk_gm40() As CheckBox
    ''' <summary>
    ''' Factor text boxes in a 2 by 2 layout whose indices (i, j) match GALDERENData.Clj.FKsu(i, j).
    ''' </summary>
    Dim Txt_gm40(,) As TextBox
    Public ToolStripStatusLabel1 As ToolStripStatusLabel

    Private Sub FrmM_CalJkn_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Must run before SetTabData_Cal, GetTabData_Cal and ChkTabData_Cal, which index GridofGPNm,
    ''' Chk_gm40 and Txt_gm40 and would otherwise reach unset elements.
    ''' </summary>
    Public Sub Set_Control_Cal()

        Dim i As Integer = 0

        ' ReDim without Preserve makes a fresh array each call, so calling this again simply
        ' rebinds it to the same two grids.
        ReDim GridofGPNm(1)
        GridofGPNm(0) = GridofGPNm00
        GridofGPNm(1) = GridofGPNm01

        For i = 0 To 1
            Call Set_Grid_GPNm(GridofGPNm(i))
        Next
        'Grid荷重分類 Initilaize
        '----------------------------------------------
        Cmb_gm0400.DropDownStyle = ComboBoxStyle.DropDownList
        '----------------------------------------------

        Call Set_Control_Sub.Set_Cmb_TKK_List(Cmb_gm0400, 0)

        ReDim Chk_gm40(6)
        Chk_gm40(0) = Chk_gm0400
        Chk_gm40(1) = Chk_gm0401
        Chk_gm40(2) = Chk_gm0402
        Chk_gm40(3) = Chk_gm0403
        Chk_gm40(4) = Chk_gm0404
        Chk_gm40(5) = Chk_gm0405
        Chk_gm40(6) = Chk_gm0406

        '断面力の低減 checked changed
        Call Chk_gm0411_Checked_GpbEnabled()

        '割増し係数テキスト生成
        ReDim Txt_gm40(1, 1)
        ' Txt_gm0400 to Txt_gm0403 fill the array row by row, so Txt_gm0402 holds FKsu(1, 0) and
        ' Txt_gm0403 holds FKsu(1, 1).
        Txt_gm40(0, 0) = Txt_gm0400
        Txt_gm40(0, 1) = Txt_gm0401
        Txt_gm40(1, 0) = Txt_gm0402
        Txt_gm40(1, 1) = Txt_gm0403

        For i = 0 To 1
            Dim j As Integer = 0
            For j = 0 To 1
                '割増！１
                Txt_gm40(i, j).Font = moFnt
            Next
        Next

        '荷重ごとの地震時割増と設計用値選択時は、Gpbは非表示
        Gpb_gm0950.Visible = False
    End Sub

    ''' <summary>
    ''' The Opt_gm0000 branch sets only three captions, so Gpb_gm0403, Gpb_gm0404, Gpb_gm0405 and
    ''' Gpb_gm0950 keep whatever text they last had; if no option is checked, no caption changes.
    ''' </summary>
    Private Sub Set_Dsp(ByVal MFrm As frmMain)
        'frmMainのラジオボタン状態から
        If MFrm.Opt_gm0000.Checked = True Then
            Gpb_gm0401.Text = "断面力の設定方法"
            Opt_gm0403.Text = "各caseの断面力を比較"
            Opt_gm0404.Text = "地震時の断面力は1.5で割った値で比較"
        ElseIf MFrm.Opt_gm0001.Checked = True Then
            Gpb_gm0401.Text = "設計用値の設定方法"
            Opt_gm0403.Text = "各caseの設計用値を比較"
            Opt_gm0404.Text = "各caseの設計用値×部材係数×構造物係数を比較"
            Gpb_gm0403.Text = "終局限界状態"
            Gpb_gm0404.Text = "使用限界状態"
            Gpb_gm0405.Text = "疲労限界状態"
            Gpb_gm0950.Text = "使用限界の検討"
        ElseIf MFrm.Opt_gm0002.Checked = True Then
            Gpb_gm0401.Text = "設計用値の設定方法"
            Opt_gm0403.Text = "各caseの設計用値を比較"
            Opt_gm0404.Text = "各caseの設計用値×部材係数×構造物係数を比較"
            Gpb_gm0403.Text = "安全性(断面破壊)"
            Gpb_gm0404.Text = "使用性"
            Gpb_gm0405.Text = "安全性(疲労破壊)"
            Gpb_gm0950.Text = "使用性の検討"
        End If

        ' Gpb_gm0400 is enabled only in the Opt_gm0001 and Opt_gm0002 modes, and disabled when
        ' neither is checked.
        Gpb_gm0400.Enabled = (MFrm.Opt_gm0001.Checked Or MFrm.Opt_gm0002.Checked)
    End Sub
    ''' <summary>
    ''' Setting Checked here raises the CheckedChanged handlers, so the enabling of Gpb_gm0410,
    ''' Gpb_gm0411 and the FrmM_GnkJkn tab page follows the loaded values.
    ''' </summary>
    Public Sub SetTabData_Cal(ByVal MFrm As frmMain)


        Call Set_Dsp(MFrm)
        Dim i As Integer = 0

        '型状態に依存する箇所
        For i = 0 To 6
            If GALDERENData.Clj.sw_Genk(i) = 0 Then
                Chk_gm40(i).Checked = False
            Else
                Chk_gm40(i).Checked = True
            End If
        Next
        ' Any value other than 0 or 1, for example 5, selects Opt_gm0402, and GetTabData_Cal will
        ' then store 2.
        If GALDERENData.Clj.Sw_BZ_Cal = 0 Then
            Opt_gm0400.Checked = True
        ElseIf GALDERENData.Clj.Sw_BZ_Cal = 1 Then
            Opt_gm0401.Checked = True
        Else
            Opt_gm0402.Checked = True

        End If

        ' Any nonzero value selects the second option, which GetTabData_Cal saves back as 1.
        If GALDERENData.Clj.Sw_Set_PVal = 0 Then
            Opt_gm0403.Checked = True
        Else
            Opt_gm0404.Checked = True

        End If

        If GALDERENData.Clj.Sw_Cal_Sval = 0 Then
            Opt_gm0405.Checked = True
        Else
            Opt_gm0406.Checked = True

        End If
        ' Indexes the list filled by Set_Cmb_TKK_List; -1 clears the selection, and a value below
        ' -1 or past the last item makes the ComboBox throw ArgumentOutOfRangeException.
        Cmb_gm0400.SelectedIndex = GALDERENData.Clj.Sw_minK

        If GALDERENData.Clj.Sw_FlatSlav = 0 Then
            Chk_gm0411.Checked = False
        Else
            Chk_gm0411.Checked = True

        End If

        ' Shown with three decimals, so 1.5 appears as "1.500" and 2 as "2.000".
        Txt_gm40(0, 0).Text = Format(GALDERENData.Clj.FKsu(0, 0), "0.000")
        Txt_gm40(0, 1).Text = Format(GALDERENData.Clj.FKsu(0, 1), "0.000")
        Txt_gm40(1, 0).Text = Format(GALDERENData.Clj.FKsu(1, 0), "0.000")
        Txt_gm40(1, 1).Text = Format(GALDERENData.Clj.FKsu(1, 1), "0.000")

        ' Stored 0 selects Opt_gm0411, the higher-numbered option; every other value selects
        ' Opt_gm0410.
        If GALDERENData.Clj.Sw_Marume = 0 Then
            Opt_gm0411.Checked = True
        Else
            Opt_gm0410.Checked = True
        End If

        '断面力図出力指示
        If GALDERENData.Clj.sw_DMN_Zu = 0.0 Then
            Opt_gm0420.Checked = True
        Else
            Opt_gm0421.Checked = True
        End If

        For i = 0 To 1
            Dim j As Integer = 0
            For j = 0 To 7
                ' Fills column 0 of rows 0 to 7 in both grids, so each grid must already have at
                ' least eight rows.
                GridofGPNm(i).Rows(j).Cells(0).Value = GALDERENData.Clj.KT_Name(i, j)
            Next
        Next

        ' Numbering runs the other way here: 0 selects Opt_gm0408, and Opt_gm0407 stands for
        ' nonzero, saved as 1.
        If GALDERENData.Clj.sw_Keta_TKK = 0 Then
            Opt_gm0408.Checked = True
        Else
            Opt_gm0407.Checked = True
        End If

        ' Inverted check box: stored 0 means checked and any other value means unchecked.
        If GALDERENData.Clj.sw_Asn_kt = 0 Then
            Chk_gm0407.Checked = True
        Else
            Chk_gm0407.Checked = False
        End If

        If GALDERENData.Clj.sw_Ky_HkS = 0 Then
            Opt_gm0450.Checked = True
        Else
            Opt_gm0451.Checked = True
        End If

        If GALDERENData.Clj.sw_KyAHkS = 0 Then
            Opt_gm0452.Checked = True
        Else
            Opt_gm0453.Checked = True
        End If

        If GALDERENData.Clj.sw_Ky_Sdn = 0 Then
            Opt_gm0454.Checked = True
        Else
            Opt_gm0455.Checked = True
        End If

        If GALDERENData.Clj.sw_Ky_AsS = 0 Then
            Opt_gm0456.Checked = True
        Else
            Opt_gm0457.Checked = True
        End If


    End Sub

    ''' <summary>
    ''' Where a group uses ElseIf for every option, the field keeps its old value when no option is
    ''' checked; two-way groups use Else and write 1 in that case.
    ''' </summary>
    Public Sub GetTabData_Cal()

        Dim i As Integer = 0
        For i = 0 To 6
            If Chk_gm40(i).Checked = False Then
                GALDERENData.Clj.sw_Genk(i) = 0
            Else
                GALDERENData.Clj.sw_Genk(i) = 1
            End If
        Next

        ' If none of the three options is checked, Sw_BZ_Cal is left unchanged.
        If Opt_gm0400.Checked = True Then
            GALDERENData.Clj.Sw_BZ_Cal = 0
        ElseIf Opt_gm0401.Checked = True Then
            GALDERENData.Clj.Sw_BZ_Cal = 1
        ElseIf Opt_gm0402.Checked = True Then
            GALDERENData.Clj.Sw_BZ_Cal = 2
        End If

        If Opt_gm0403.Checked = True Then
            GALDERENData.Clj.Sw_Set_PVal = 0
        ElseIf Opt_gm0404.Checked = True Then
            GALDERENData.Clj.Sw_Set_PVal = 1
        End If
        If Opt_gm0405.Checked = True Then
            GALDERENData.Clj.Sw_Cal_Sval = 0
        ElseIf Opt_gm0406.Checked = True Then
            GALDERENData.Clj.Sw_Cal_Sval = 1
        End If
        GALDERENData.Clj.Sw_minK = Cmb_gm0400.SelectedIndex

        If Chk_gm0411.Checked = False Then
            GALDERENData.Clj.Sw_FlatSlav = 0
        Else
            GALDERENData.Clj.Sw_FlatSlav = 1
        End If


        '割増し係数
        GALDERENData.Clj.FKsu(0, 0) = Val(Txt_gm40(0, 0).Text)
        ' Val reads only the leading number, so "1.25abc" stores 1.25, and empty or non-numeric
        ' text stores 0.
        GALDERENData.Clj.FKsu(0, 1) = Val(Txt_gm40(0, 1).Text)
        GALDERENData.Clj.FKsu(1, 0) = Val(Txt_gm40(1, 0).Text)
        GALDERENData.Clj.FKsu(1, 1) = Val(Txt_gm40(1, 1).Text)

        '丸め方法
        If Opt_gm0411.Checked Then
            GALDERENData.Clj.Sw_Marume = 0
        Else
            GALDERENData.Clj.Sw_Marume = 1

        End If

        '断面力図出力指示
        If Opt_gm0420.Checked = True Then
            GALDERENData.Clj.sw_DMN_Zu = 0
        Else
            GALDERENData.Clj.sw_DMN_Zu = 1
        End If
        'データテーブル! 荷重分類名称
        For i = 0 To 1
            Dim j As Integer = 0
            For j = 0 To 7
                ' Copies column 0 of rows 0 to 7 of each grid as stored values, the reverse of the
                ' loop in SetTabData_Cal.
                GALDERENData.Clj.KT_Name(i, j) = GridofGPNm(i).Rows(j).Cells(0).Value
            Next
        Next

        ' Opt_gm0407 stores 1, matching the reversed mapping in SetTabData_Cal.
        If Opt_gm0407.Checked = True Then
            GALDERENData.Clj.sw_Keta_TKK = 1
        Else
            GALDERENData.Clj.sw_Keta_TKK = 0
        End If

        If Chk_gm0407.Checked = True Then
            GALDERENData.Clj.sw_Asn_kt = 0
        Else
            GALDERENData.Clj.sw_Asn_kt = 1
        End If

        If Opt_gm0450.Checked = True Then
            GALDERENData.Clj.sw_Ky_HkS = 0
        Else
            GALDERENData.Clj.sw_Ky_HkS = 1
        End If

        If Opt_gm0452.Checked = True Then
            GALDERENData.Clj.sw_KyAHkS = 0
        Else
            GALDERENData.Clj.sw_KyAHkS = 1
        End If

        If Opt_gm0454.Checked = True Then
            GALDERENData.Clj.sw_Ky_Sdn = 0
        Else
            GALDERENData.Clj.sw_Ky_Sdn = 1
        End If

        If Opt_gm0456.Checked = True Then
            GALDERENData.Clj.sw_Ky_AsS = 0
        Else
            GALDERENData.Clj.sw_Ky_AsS = 1
        End If


    End Sub

    ''' <summary>
    ''' Compares the form with GALDERENData.Clj without writing to it. It uses the same value mapping as
    ''' SetTabData_Cal and GetTabData_Cal, so keep all three in step when a setting is added.
    ''' </summary>
    Public Function ChkTabData_Cal() As Integer
        '平面復元用に Set関連も記述
        Dim i As Integer = 0
        ' gflg is only ever set to -1, never reset, so one mismatch fixes the result while the
        ' remaining checks still run.
        Dim gflg As Integer = 0

        ' Runs exactly once. The last For loop leaves i at 2, so the While test fails after the
        ' first pass. Returns 0 when every control matches GALDERENData.Clj and -1 when any differs.
        While (gflg = 0) And (i = 0)
            For i = 0 To 6
                If Chk_gm40(i).Checked = False Then
                    If GALDERENData.Clj.sw_Genk(i) <> 0 Then
                        gflg = -1
                    End If
                Else
                    If GALDERENData.Clj.sw_Genk(i) <> 1 Then
                        gflg = -1
                    End If
                End If
            Next

            ' When none of the three options is checked, no comparison is made and Sw_BZ_Cal
            ' counts as matching.
            If Opt_gm0400.Checked = True Then
                If GALDERENData.Clj.Sw_BZ_Cal <> 0 Then
                    gflg = -1
                End If
            ElseIf Opt_gm0401.Checked = True Then
                If GALDERENData.Clj.Sw_BZ_Cal <> 1 Then
                    gflg = -1
                End If
            ElseIf Opt_gm0402.Checked = True Then
                If GALDERENData.Clj.Sw_BZ_Cal <> 2 Then
                    gflg = -1
                End If
            End If

            If Cmb_gm0400.SelectedIndex <> GALDERENData.Clj.Sw_minK Then
                gflg = -1
            End If

            If Opt_gm0403.Checked = True Then
                If GALDERENData.Clj.Sw_Set_PVal <> 0 Then
                    gflg = -1
                End If
            ElseIf Opt_gm0404.Checked = True Then
                If GALDERENData.Clj.Sw_Set_PVal <> 1 Then
                    gflg = -1
                End If
            End If
            If Opt_gm0405.Checked = True Then
                If GALDERENData.Clj.Sw_Cal_Sval <> 0 Then
                    gflg = -1
                End If
            ElseIf Opt_gm0406.Checked = True Then
                If GALDERENData.Clj.Sw_Cal_Sval <> 1 Then
                    gflg = -1
                End If
            End If
            If Chk_gm0411.Checked = False Then
                If GALDERENData.Clj.Sw_FlatSlav <> 0 Then
                    gflg = -1
                End If
            Else
                If GALDERENData.Clj.Sw_FlatSlav <> 1 Then
                    gflg = -1
                End If
            End If

            If Opt_gm0411.Checked = True Then
                If GALDERENData.Clj.Sw_Marume <> 0 Then
                    gflg = -1
                End If
            Else
                If GALDERENData.Clj.Sw_Marume <> 1 Then
                    gflg = -1
                End If
            End If


            '断面力図出力指示
            If Opt_gm0420.Checked = True Then
                ' A stored value other than 0 or 1, for example 2, reports a difference whichever
                ' option is checked.
                If GALDERENData.Clj.sw_DMN_Zu <> 0.0 Then
                    gflg = -1
                End If
            Else
                If GALDERENData.Clj.sw_DMN_Zu <> 1 Then
                    gflg = -1
                End If
            End If

            For i = 0 To 1
                Dim j As Integer = 0
                For j = 0 To 1
                    ' The comparison is exact, so a stored factor with more than three decimals,
                    ' such as 1.2345, shows as a three-decimal text after SetTabData_Cal and reads
                    ' back as a different number, giving -1.
                    If Val(Txt_gm40(i, j).Text) <> GALDERENData.Clj.FKsu(i, j) Then
                        gflg = -1
                    End If
                Next
            Next
            'データテーブル! 荷重分類名称
            For i = 0 To 1
                Dim j As Integer = 0
                For j = 0 To 7
                    ' The cell's Object value is compared directly with the stored name for rows 0
                    ' to 7 of each grid.
                    If GridofGPNm(i).Rows(j).Cells(0).Value <> GALDERENData.Clj.KT_Name(i, j) Then
                        gflg = -1
                    End If
                Next
            Next

            If Opt_gm0407.Checked = True Then
                If GALDERENData.Clj.sw_Keta_TKK <> 1 Then
                    gflg = -1
                End If
            Else
                If GALDERENData.Clj.sw_Keta_TKK <> 0 Then
                    gflg = -1
                End If
            End If


            If Chk_gm0407.Checked = True Then
                If GALDERENData.Clj.sw_Asn_kt <> 0 Then
                    gflg = -1
                End If
            Else
                If GALDERENData.Clj.sw_Asn_kt <> 1 Then
                    gflg = -1
                End If
            End If

            If Opt_gm0450.Checked = True Then
                If GALDERENData.Clj.sw_Ky_HkS <> 0 Then
                    gflg = -1
                End If
            Else
                If GALDERENData.Clj.sw_Ky_HkS <> 1 Then
                    gflg = -1
                End If
            End If

            If Opt_gm0452.Checked = True Then
                If GALDERENData.Clj.sw_KyAHkS <> 0 Then
                    gflg = -1
                End If
            Else
                If GALDERENData.Clj.sw_KyAHkS <> 1 Then
                    gflg = -1
                End If
            End If

            If Opt_gm0454.Checked = True Then
                If GALDERENData.Clj.sw_Ky_Sdn <> 0 Then
                    gflg = -1
                End If
            Else
                If GALDERENData.Clj.sw_Ky_Sdn <> 1 Then
                    gflg = -1
                End If
            End If

            If Opt_gm0456.Checked = True Then
                If GALDERENData.Clj.sw_Ky_AsS <> 0 Then
                    gflg = -1
                End If
            Else
                If GALDERENData.Clj.sw_Ky_AsS <> 1 Then
                    gflg = -1
                End If
            End If
        End While

        ' Assigning to the function name sets the return value.
        ChkTabData_Cal = gflg

    End Function
    Private Sub Chk_gm0411_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_gm0411.CheckedChanged

        Call Chk_gm0411_Checked_GpbEnabled()
    End Sub

    ''' <summary>
    ''' Both group boxes follow Chk_gm0411, and this runs from Set_Control_Cal and from the
    ''' CheckedChanged handler so the first state and later changes agree.
    ''' </summary>
    Private Sub Chk_gm0411_Checked_GpbEnabled()

        Gpb_gm0410.Enabled = Chk_gm0411.Checked
        Gpb_gm0411.Enabled = Chk_gm0411.Checked

    End Sub

    ''' <summary>
    ''' On double-click, clears the selection that the MouseDown handler's SelectAll made.
    ''' </summary>
    Private Sub Txt_gm0400_DoubleClick(sender As Object, e As EventArgs) Handles Txt_gm0403.DoubleClick, Txt_gm0401.DoubleClick, Txt_gm0400.DoubleClick, Txt_gm0402.DoubleClick
        Dim tmptxt As TextBox
        tmptxt = CType(sender, TextBox)
        tmptxt.SelectionLength = 0
    End Sub
    ''' <summary>
    ''' Despite the name, this handles MouseDown; it selects all the text on each click so typing
    ''' replaces the value.
    ''' </summary>
    Private Sub Txt_gm0400_MouseMove(sender As Object, e As MouseEventArgs) Handles Txt_gm0403.MouseDown, Txt_gm0402.MouseDown, Txt_gm0401.MouseDown, Txt_gm0400.MouseDown
        Dim tmptxt As TextBox
        tmptxt = CType(sender, TextBox)
        tmptxt.SelectAll()
    End Sub
    Private Sub Txt_gm0400_Enter(sender As Object, e As EventArgs) Handles Txt_gm0403.Enter, Txt_gm0402.Enter, Txt_gm0401.Enter, Txt_gm0400.Enter

    End Sub
    ''' <summary>
    ''' Reformats on leaving, so "2" becomes "2.000" and "abc" becomes "0.000", and GetTabData_Cal
    ''' and ChkTabData_Cal read the formatted text.
    ''' </summary>
    Private Sub Txt_gm0400_Leave(sender As Object, e As EventArgs) Handles Txt_gm0403.Leave, Txt_gm0402.Leave, Txt_gm0401.Leave, Txt_gm0400.Leave
        Dim Mytextbox As TextBox
        Mytextbox = CType(sender, TextBox)
        Mytextbox.Text = Format(Val(Mytextbox.Text), "0.000")
        Dim k As Integer = CInt(Val(Mid(Mytextbox.Name, 7)) - 400)

    End Sub

    ''' <summary>
    ''' Tab page index 2 of FrmM_GnkJkn.Tab_C005 is enabled only while both boxes are checked;
    ''' because SetTabData_Cal sets them from sw_Genk(5) and sw_Genk(6), loading data updates that
    ''' page too.
    ''' </summary>
    Private Sub Chk_gm0400_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_gm0406.CheckedChanged, Chk_gm0405.CheckedChanged
        FrmM_GnkJkn.Tab_C005.TabPages(2).Enabled = Chk_gm0405.Checked And Chk_gm0406.Checked
    End Sub

    Private Sub Chk_gm0407_CheckedChanged(sender As Object, e As EventArgs) Handles Chk_gm0407.CheckedChanged

    End Sub
End Class
End Namespace
