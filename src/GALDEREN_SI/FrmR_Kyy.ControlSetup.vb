Namespace GALDEREN_SI
Partial Public Class FrmR_Kyy
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' コントロール配列とグリッドの初期設定。
    ''' FrmRslt_B.Set_Control calls this once per page after setting m_Index (0 法直-水平, 1 法直-鉛直,
    ''' 2 法平-水平, 3 法平-鉛直), before any result is shown. It fills the arrays the handlers index
    ''' by the digits of the control names (GridofKyoyTK1x: 14th character; Cmb_Edk0xy / Txt_Edk0x0:
    ''' 9th and 10th), lays out the bending and shear grids and the two bar lists, and fills and
    ''' hides the editors that a double-click lays over a list cell.
    ''' </summary>
    Public Sub Set_Control()
        Dim i As Integer

        '許容応力度法の照査グリッド（0:曲げ 1:せん断）
        ReDim GridofKyoy(1)
        GridofKyoy(0) = GridofKyoy1000
        GridofKyoy(1) = GridofKyoy1001

        '断面計算書＿鉄筋リスト（0:支点部 1:支間部）
        ReDim GridofKyyTK(1)
        GridofKyyTK(0) = GridofKyoyTK10
        GridofKyyTK(1) = GridofKyoyTK11

        '鉄筋編集用コンボ（(グリッド, 0):主鉄筋径 (グリッド, 1):副鉄筋・せん断補強筋径）
        ReDim Cmb_Edtk(1, 1)
        Cmb_Edtk(0, 0) = Cmb_Edk000
        Cmb_Edtk(0, 1) = Cmb_Edk001
        Cmb_Edtk(1, 0) = Cmb_Edk010
        Cmb_Edtk(1, 1) = Cmb_Edk011

        '配筋間隔編集用テキスト
        ReDim Txt_Edtk(1)
        Txt_Edtk(0) = Txt_Edk000
        Txt_Edtk(1) = Txt_Edk010

        '選択・編集中のセル（グリッド毎）
        ReDim TGyo(1)
        ReDim TRet(1)
        ReDim BUSj(1)
        ReDim SLGd(1)
        ReDim DGyo(1)
        ReDim DRet(1)
        ReDim DUSj(1)

        ' The side names follow Set_Grid_Kyoy: 海側/陸側 for the horizontal pages (0, 2) and
        ' 上側/下側 for the vertical ones (1, 3). The two labels name the row blocks 0-2 and 3-5 of
        ' the bar lists.
        If m_Index = 0 Or m_Index = 2 Then
            Lbl_gm00.Text = "海側"
            Lbl_gm01.Text = "陸側"
        Else
            Lbl_gm00.Text = "上側"
            Lbl_gm01.Text = "下側"
        End If

        For i = 0 To GridofKyoy.Length - 1
            Set_Grid_Kyoy(GridofKyoy(i), i, m_Index)
        Next i

        ' Set_Grid_TK makes the 60 columns and 7 rows that Set_Grid_TK_Dsp and Set_Grid_TK_Data
        ' later show and fill for the calculated sections.
        For i = 0 To GridofKyyTK.Length - 1
            Set_Grid_TK(GridofKyyTK(i), i, m_Index)
        Next i

        For i = 0 To 1
            Set_Edit_Ctl(Cmb_Edtk(i, 0), Cmb_Edtk(i, 1), Txt_Edtk(i))
        Next i

    End Sub

End Class
End Namespace
