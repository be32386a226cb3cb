Namespace GALDEREN_SI
Partial Public Class frmRslt
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' コントロール配列とグリッドの初期設定（frmRslt_Load から呼ばれる）。
    ''' This single form holds all eight result pages that FrmRslt_B now builds from four FrmR_Gnk
    ''' and four FrmR_Kyy, so it does what FrmRslt_B.Set_Control and their Set_Control do, for the
    ''' four sections k = 0 (法直-水平) to 3 (法平-鉛直): pages 0 to 3 (Tab_C000 to Tab_C003) are the
    ''' limit-state pages and 4 to 7 (Tab_C004 to Tab_C007) the allowable-stress pages, switched by
    ''' Tool_Bt1 to Tool_Bt8. Every per-section array is indexed (k, ...) as the handlers read it
    ''' from the control names: GridofGenkTK/GridofKyoyTK (k + 1)(grid), GridofGenk/GridofKyoy
    ''' (k + 1)00(n), Cmb_Edg/Cmb_Edk k(grid)(combo), Txt_Edg/Txt_Edk k(grid)0.
    ''' </summary>
    Private Sub Set_Control()
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim Lct As New Point(1, Me.ToolStrip1.Bottom)

        Szt = New Size(960, 720)
        Me.Size = Szt

        NG_Color = System.Drawing.Color.MistyRose
        OK_Color = System.Drawing.Color.LightCyan
        Rs_Color = System.Drawing.Color.White
        Mj_Color = System.Drawing.Color.Black

        'タブ・ツールボタン
        ReDim ToolBL(7)
        ReDim Tab_gm(7)
        Tab_gm(0) = Tab_C000
        Tab_gm(1) = Tab_C001
        Tab_gm(2) = Tab_C002
        Tab_gm(3) = Tab_C003
        Tab_gm(4) = Tab_C004
        Tab_gm(5) = Tab_C005
        Tab_gm(6) = Tab_C006
        Tab_gm(7) = Tab_C007

        ReDim ToolBt(7)
        ToolBt(0) = Tool_Bt1
        ToolBt(1) = Tool_Bt2
        ToolBt(2) = Tool_Bt3
        ToolBt(3) = Tool_Bt4
        ToolBt(4) = Tool_Bt5
        ToolBt(5) = Tool_Bt6
        ToolBt(6) = Tool_Bt7
        ToolBt(7) = Tool_Bt8

        '梁ケース表示グリッド（(k, 0):支点部 (k, 1):支間部）
        ReDim GridofGnkTK(3, 1)
        GridofGnkTK(0, 0) = GridofGenkTK10 : GridofGnkTK(0, 1) = GridofGenkTK11
        GridofGnkTK(1, 0) = GridofGenkTK20 : GridofGnkTK(1, 1) = GridofGenkTK21
        GridofGnkTK(2, 0) = GridofGenkTK30 : GridofGnkTK(2, 1) = GridofGenkTK31
        GridofGnkTK(3, 0) = GridofGenkTK40 : GridofGnkTK(3, 1) = GridofGenkTK41

        ReDim GridofKyyTK(3, 1)
        GridofKyyTK(0, 0) = GridofKyoyTK10 : GridofKyyTK(0, 1) = GridofKyoyTK11
        GridofKyyTK(1, 0) = GridofKyoyTK20 : GridofKyyTK(1, 1) = GridofKyoyTK21
        GridofKyyTK(2, 0) = GridofKyoyTK30 : GridofKyyTK(2, 1) = GridofKyoyTK31
        GridofKyyTK(3, 0) = GridofKyoyTK40 : GridofKyyTK(3, 1) = GridofKyoyTK41

        '限界状態設計法の照査グリッド（(k, 照査 0 ～ 6)）
        ReDim GridofGenk(3, 6)
        GridofGenk(0, 0) = GridofGenk1000 : GridofGenk(0, 1) = GridofGenk1001 : GridofGenk(0, 2) = GridofGenk1002
        GridofGenk(0, 3) = GridofGenk1003 : GridofGenk(0, 4) = GridofGenk1004 : GridofGenk(0, 5) = GridofGenk1005
        GridofGenk(0, 6) = GridofGenk1006
        GridofGenk(1, 0) = GridofGenk2000 : GridofGenk(1, 1) = GridofGenk2001 : GridofGenk(1, 2) = GridofGenk2002
        GridofGenk(1, 3) = GridofGenk2003 : GridofGenk(1, 4) = GridofGenk2004 : GridofGenk(1, 5) = GridofGenk2005
        GridofGenk(1, 6) = GridofGenk2006
        GridofGenk(2, 0) = GridofGenk3000 : GridofGenk(2, 1) = GridofGenk3001 : GridofGenk(2, 2) = GridofGenk3002
        GridofGenk(2, 3) = GridofGenk3003 : GridofGenk(2, 4) = GridofGenk3004 : GridofGenk(2, 5) = GridofGenk3005
        GridofGenk(2, 6) = GridofGenk3006
        GridofGenk(3, 0) = GridofGenk4000 : GridofGenk(3, 1) = GridofGenk4001 : GridofGenk(3, 2) = GridofGenk4002
        GridofGenk(3, 3) = GridofGenk4003 : GridofGenk(3, 4) = GridofGenk4004 : GridofGenk(3, 5) = GridofGenk4005
        GridofGenk(3, 6) = GridofGenk4006

        '許容応力度法の照査グリッド（(k, 0):曲げ (k, 1):せん断）
        ReDim GridofKyoy(3, 1)
        GridofKyoy(0, 0) = GridofKyoy1000 : GridofKyoy(0, 1) = GridofKyoy1001
        GridofKyoy(1, 0) = GridofKyoy2000 : GridofKyoy(1, 1) = GridofKyoy2001
        GridofKyoy(2, 0) = GridofKyoy3000 : GridofKyoy(2, 1) = GridofKyoy3001
        GridofKyoy(3, 0) = GridofKyoy4000 : GridofKyoy(3, 1) = GridofKyoy4001

        '鉄筋編集用コンボ（(k, グリッド, 0):主鉄筋径 (k, グリッド, 1):副鉄筋・せん断補強筋径）
        ReDim Cmb_Edtg(3, 1, 1)
        Cmb_Edtg(0, 0, 0) = Cmb_Edg000 : Cmb_Edtg(0, 0, 1) = Cmb_Edg001 : Cmb_Edtg(0, 1, 0) = Cmb_Edg010 : Cmb_Edtg(0, 1, 1) = Cmb_Edg011
        Cmb_Edtg(1, 0, 0) = Cmb_Edg100 : Cmb_Edtg(1, 0, 1) = Cmb_Edg101 : Cmb_Edtg(1, 1, 0) = Cmb_Edg110 : Cmb_Edtg(1, 1, 1) = Cmb_Edg111
        Cmb_Edtg(2, 0, 0) = Cmb_Edg200 : Cmb_Edtg(2, 0, 1) = Cmb_Edg201 : Cmb_Edtg(2, 1, 0) = Cmb_Edg210 : Cmb_Edtg(2, 1, 1) = Cmb_Edg211
        Cmb_Edtg(3, 0, 0) = Cmb_Edg300 : Cmb_Edtg(3, 0, 1) = Cmb_Edg301 : Cmb_Edtg(3, 1, 0) = Cmb_Edg310 : Cmb_Edtg(3, 1, 1) = Cmb_Edg311

        ReDim Cmb_Edtk(3, 1, 1)
        Cmb_Edtk(0, 0, 0) = Cmb_Edk000 : Cmb_Edtk(0, 0, 1) = Cmb_Edk001 : Cmb_Edtk(0, 1, 0) = Cmb_Edk010 : Cmb_Edtk(0, 1, 1) = Cmb_Edk011
        Cmb_Edtk(1, 0, 0) = Cmb_Edk100 : Cmb_Edtk(1, 0, 1) = Cmb_Edk101 : Cmb_Edtk(1, 1, 0) = Cmb_Edk110 : Cmb_Edtk(1, 1, 1) = Cmb_Edk111
        Cmb_Edtk(2, 0, 0) = Cmb_Edk200 : Cmb_Edtk(2, 0, 1) = Cmb_Edk201 : Cmb_Edtk(2, 1, 0) = Cmb_Edk210 : Cmb_Edtk(2, 1, 1) = Cmb_Edk211
        Cmb_Edtk(3, 0, 0) = Cmb_Edk300 : Cmb_Edtk(3, 0, 1) = Cmb_Edk301 : Cmb_Edtk(3, 1, 0) = Cmb_Edk310 : Cmb_Edtk(3, 1, 1) = Cmb_Edk311

        '配筋間隔編集用テキスト（(k, グリッド)）
        ReDim Txt_Edtg(3, 1)
        Txt_Edtg(0, 0) = Txt_Edg000 : Txt_Edtg(0, 1) = Txt_Edg010
        Txt_Edtg(1, 0) = Txt_Edg100 : Txt_Edtg(1, 1) = Txt_Edg110
        Txt_Edtg(2, 0) = Txt_Edg200 : Txt_Edtg(2, 1) = Txt_Edg210
        Txt_Edtg(3, 0) = Txt_Edg300 : Txt_Edtg(3, 1) = Txt_Edg310

        ReDim Txt_Edtk(3, 1)
        Txt_Edtk(0, 0) = Txt_Edk000 : Txt_Edtk(0, 1) = Txt_Edk010
        Txt_Edtk(1, 0) = Txt_Edk100 : Txt_Edtk(1, 1) = Txt_Edk110
        Txt_Edtk(2, 0) = Txt_Edk200 : Txt_Edtk(2, 1) = Txt_Edk210
        Txt_Edtk(3, 0) = Txt_Edk300 : Txt_Edtk(3, 1) = Txt_Edk310

        '選択・編集中のセル（(k, グリッド)、SELGrid・SGrdCR は k 毎）
        ReDim TGyo(3, 1)
        ReDim TRet(3, 1)
        ReDim BUSj(3, 1)
        ReDim SLGd(3, 1)
        ReDim DGyo(3, 1)
        ReDim DRet(3, 1)
        ReDim DUSj(3, 1)
        ReDim SELGrid(3)
        ReDim SGrdCR(3)

        For k = 0 To 3
            ' k is also the side switch of the grid headers: 0 and 2 海側/陸側, 1 and 3 上側/下側.
            For i = 0 To 6
                Set_Grid_Genk(GridofGenk(k, i), i, k)
            Next i
            For i = 0 To 1
                Set_Grid_Kyoy(GridofKyoy(k, i), i, k)
                ' 60 columns and 7 rows, shown for ktp_n(k) / skp_n(k) sections.
                Set_Grid_TK(GridofGnkTK(k, i), i, k)
                Set_Grid_TK(GridofKyyTK(k, i), i, k)

                Set_Edit_Ctl(Cmb_Edtg(k, i, 0), Cmb_Edtg(k, i, 1), Txt_Edtg(k, i))
                Set_Edit_Ctl(Cmb_Edtk(k, i, 0), Cmb_Edtk(k, i, 1), Txt_Edtk(k, i))
            Next i
        Next k

        For i = 0 To 7
            ' All pages sit at the same spot under the toolstrip; Set_Tool_Bt_Click shows one.
            Tab_gm(i).Location = Lct
            Tab_gm(i).Enabled = False
            Tab_gm(i).Visible = False

            ToolBt(i).CheckOnClick = True
            ToolBt(i).Checked = False
            ToolBL(i) = False
            For j = 0 To Tab_gm(i).TabCount - 1
                Tab_gm(i).TabPages(j).UseVisualStyleBackColor = False
                Tab_gm(i).TabPages(j).BackColor = Me.BackColor
            Next j
        Next i

        Me.SpC_gm0000.Left = 1
        ' Bottom depends on Location, so this follows the page placement above.
        Me.SpC_gm0000.Top = Tab_gm(0).Bottom

    End Sub

End Class
End Namespace
