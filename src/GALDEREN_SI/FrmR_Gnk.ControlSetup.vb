Namespace GALDEREN_SI
Partial Public Class FrmR_Gnk
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' コントロール配列とグリッドの初期設定。
    ''' FrmRslt_B.Set_Control calls this once per page after setting m_Index (0 法直-水平, 1 法直-鉛直,
    ''' 2 法平-水平, 3 法平-鉛直), before any result is shown. It fills the arrays the handlers index
    ''' by the digits of the control names (GridofGenkTK1x: 14th character; Cmb_Edg0xy / Txt_Edg0x0:
    ''' 9th and 10th), lays out the seven check grids and the two bar lists, and fills and hides
    ''' the editors that a double-click lays over a list cell.
    ''' </summary>
    Public Sub Set_Control()
        Dim i As Integer

        '照査グリッド（GridofGenk(I) は照査 I = 0 ～ 6）
        ReDim GridofGenk(6)
        GridofGenk(0) = GridofGenk1000
        GridofGenk(1) = GridofGenk1001
        GridofGenk(2) = GridofGenk1002
        GridofGenk(3) = GridofGenk1003
        GridofGenk(4) = GridofGenk1004
        GridofGenk(5) = GridofGenk1005
        GridofGenk(6) = GridofGenk1006

        '梁ケース表示グリッド（0:支点部 1:支間部）
        ReDim GridofGnkTK(1)
        GridofGnkTK(0) = GridofGenkTK10
        GridofGnkTK(1) = GridofGenkTK11

        '鉄筋編集用コンボ（(グリッド, 0):主鉄筋径 (グリッド, 1):副鉄筋・せん断補強筋径）
        ReDim Cmb_Edtg(1, 1)
        Cmb_Edtg(0, 0) = Cmb_Edg000
        Cmb_Edtg(0, 1) = Cmb_Edg001
        Cmb_Edtg(1, 0) = Cmb_Edg010
        Cmb_Edtg(1, 1) = Cmb_Edg011

        '配筋間隔編集用テキスト
        ReDim Txt_Edtg(1)
        Txt_Edtg(0) = Txt_Edg000
        Txt_Edtg(1) = Txt_Edg010

        '選択・編集中のセル（グリッド毎）
        ReDim TGyo(1)
        ReDim TRet(1)
        ReDim BUSj(1)
        ReDim SLGd(1)
        ReDim DGyo(1)
        ReDim DRet(1)
        ReDim DUSj(1)

        ' The side names follow Set_Grid_Genk: 海側/陸側 for the horizontal pages (0, 2) and
        ' 上側/下側 for the vertical ones (1, 3). The two labels name the row blocks 0-2 and 3-5 of
        ' the bar lists.
        If m_Index = 0 Or m_Index = 2 Then
            Lbl_gm00.Text = "海側"
            Lbl_gm01.Text = "陸側"
        Else
            Lbl_gm00.Text = "上側"
            Lbl_gm01.Text = "下側"
        End If

        For i = 0 To GridofGenk.Length - 1
            Set_Grid_Genk(GridofGenk(i), i, m_Index)
        Next i

        ' Set_Grid_TK makes the 60 columns and 7 rows that Set_Grid_TK_Dsp and Set_Grid_TK_Data
        ' later show and fill for the calculated sections.
        For i = 0 To GridofGnkTK.Length - 1
            Set_Grid_TK(GridofGnkTK(i), i, m_Index)
        Next i

        For i = 0 To 1
            Set_Edit_Ctl(Cmb_Edtg(i, 0), Cmb_Edtg(i, 1), Txt_Edtg(i))
        Next i

    End Sub

End Class
End Namespace
