Namespace GALDEREN_SI
    ''' <summary>
    ''' The program's input/result grid. Set_GridofRowCount_TxtAll / _ImgAll / _ChkAll make the
    ''' columns (the argument is the column count; the callers set RowCount afterwards). Column 0 is
    ''' a data column; row numbers go in the row headers. Every designer property exists under the
    ''' prefixes AEC_ and GARDENIA_, one value behind both names.
    ''' </summary>
    Public Class AEC_GRID
        Inherits DataGridView

        ''' <summary>
        ''' Set_CellTVal rule: a cell of column Col is locked while the cell of column SrcCol in the
        ''' same row holds Val ("True"/"False" for image columns).
        ''' </summary>
        Private Structure TValRule
            Dim Col As Integer
            Dim SrcCol As Integer
            Dim Val As String
        End Structure
        Private TRules As New List(Of TValRule)
        Private TLock As New HashSet(Of Point)                      '(X:列, Y:行) ロック中のセル
        Private KetaFmt As New Dictionary(Of Integer, String)       '列ごとの表示書式
        Private KetaNum As New Dictionary(Of Integer, Boolean)      '列ごとの数値のみ入力
        Private ComboDef As New Dictionary(Of Integer, String)      'コンボ列の初期値
        Private ImgTrue As New Dictionary(Of Integer, Bitmap)
        Private ImgFalse As New Dictionary(Of Integer, Bitmap)
        Private ImgEnbFalse As New Dictionary(Of Integer, Bitmap)
        Private ImgDefault As Bitmap
        Private EditOldVal As Object

#Region "プロパティ"
        Public Property AEC_Cell_Col_Flg As Boolean = True           'ロックセルを色表示
        Public Property AEC_Cell_EditFlg As Boolean = True           'ロックセルを編集不可
        Public Property AEC_CellPst_ReadOnlyFlg As Boolean
        Public Property AEC_EnterFlg As Boolean
        Public Property AEC_Gyo_CFlg As Boolean                      '1行のチェック数を制限
        Public Property AEC_HelpMsgFlag As Boolean
        Public Property AEC_Img_Click_Flg As Boolean = True          'クリックでイメージ反転
        Public Property AEC_KeyCmdDelFlg As Boolean
        Public Property AEC_LineMenuFlag As Boolean
        Public Property AEC_LineNoFlag As Boolean
        Public Property AEC_SelectCellColor_Flg As Boolean           'チェックONのセルを色表示
        Public Property AEC_Cell_MAX_Value As Double                 'MIN < MAX の時だけ範囲を守る
        Public Property AEC_Cell_MIN_Value As Double
        Public Property AEC_Gyo_Nmax As Integer                      '1行のチェック数の上限
        Public Property AEC_RowCount As Integer                      '使用中の行数
        Public Property AEC_Img_Enb_Change As Integer
        Public Property AEC_LeaveEv_Flg As Integer
        Public Property AEC_Txt_Enb_Change As Integer
        Public Property AEC_CellBackColorNotEdit As Color = Color.LightGray
        Public Property AEC_CellForeColorNotEdit As Color = Color.Black
        Public Property AEC_CellColorCheckOn As Color = Color.LightGreen
        Public Property AEC_GridName As String = ""
        Public Property AEC_HelpMsgCtl As Object

        ''' <summary>True makes the whole grid read-only.</summary>
        Public Property AEC_ReadOnly_Flg As Boolean
            Get
                Return MyBase.ReadOnly
            End Get
            Set(ByVal value As Boolean)
                MyBase.ReadOnly = value
            End Set
        End Property

        Public Property GARDENIA_Cell_Col_Flg As Boolean
            Get
                Return AEC_Cell_Col_Flg
            End Get
            Set(ByVal value As Boolean)
                AEC_Cell_Col_Flg = value
            End Set
        End Property
        Public Property GARDENIA_Cell_EditFlg As Boolean
            Get
                Return AEC_Cell_EditFlg
            End Get
            Set(ByVal value As Boolean)
                AEC_Cell_EditFlg = value
            End Set
        End Property
        Public Property GARDENIA_CellPst_ReadOnlyFlg As Boolean
            Get
                Return AEC_CellPst_ReadOnlyFlg
            End Get
            Set(ByVal value As Boolean)
                AEC_CellPst_ReadOnlyFlg = value
            End Set
        End Property
        Public Property GARDENIA_EnterFlg As Boolean
            Get
                Return AEC_EnterFlg
            End Get
            Set(ByVal value As Boolean)
                AEC_EnterFlg = value
            End Set
        End Property
        Public Property GARDENIA_Gyo_CFlg As Boolean
            Get
                Return AEC_Gyo_CFlg
            End Get
            Set(ByVal value As Boolean)
                AEC_Gyo_CFlg = value
            End Set
        End Property
        Public Property GARDENIA_HelpMsgFlag As Boolean
            Get
                Return AEC_HelpMsgFlag
            End Get
            Set(ByVal value As Boolean)
                AEC_HelpMsgFlag = value
            End Set
        End Property
        Public Property GARDENIA_Img_Click_Flg As Boolean
            Get
                Return AEC_Img_Click_Flg
            End Get
            Set(ByVal value As Boolean)
                AEC_Img_Click_Flg = value
            End Set
        End Property
        Public Property GARDENIA_KeyCmdDelFlg As Boolean
            Get
                Return AEC_KeyCmdDelFlg
            End Get
            Set(ByVal value As Boolean)
                AEC_KeyCmdDelFlg = value
            End Set
        End Property
        Public Property GARDENIA_LineMenuFlag As Boolean
            Get
                Return AEC_LineMenuFlag
            End Get
            Set(ByVal value As Boolean)
                AEC_LineMenuFlag = value
            End Set
        End Property
        Public Property GARDENIA_LineNoFlag As Boolean
            Get
                Return AEC_LineNoFlag
            End Get
            Set(ByVal value As Boolean)
                AEC_LineNoFlag = value
            End Set
        End Property
        Public Property GARDENIA_ReadOnly_Flg As Boolean
            Get
                Return AEC_ReadOnly_Flg
            End Get
            Set(ByVal value As Boolean)
                AEC_ReadOnly_Flg = value
            End Set
        End Property
        Public Property GARDENIA_SelectCellColor_Flg As Boolean
            Get
                Return AEC_SelectCellColor_Flg
            End Get
            Set(ByVal value As Boolean)
                AEC_SelectCellColor_Flg = value
            End Set
        End Property
        Public Property GARDENIA_Cell_MAX_Value As Double
            Get
                Return AEC_Cell_MAX_Value
            End Get
            Set(ByVal value As Double)
                AEC_Cell_MAX_Value = value
            End Set
        End Property
        Public Property GARDENIA_Cell_MIN_Value As Double
            Get
                Return AEC_Cell_MIN_Value
            End Get
            Set(ByVal value As Double)
                AEC_Cell_MIN_Value = value
            End Set
        End Property
        Public Property GARDENIA_Gyo_Nmax As Integer
            Get
                Return AEC_Gyo_Nmax
            End Get
            Set(ByVal value As Integer)
                AEC_Gyo_Nmax = value
            End Set
        End Property
        Public Property GARDENIA_RowCount As Integer
            Get
                Return AEC_RowCount
            End Get
            Set(ByVal value As Integer)
                AEC_RowCount = value
            End Set
        End Property
        Public Property GARDENIA_Img_Enb_Change As Integer
            Get
                Return AEC_Img_Enb_Change
            End Get
            Set(ByVal value As Integer)
                AEC_Img_Enb_Change = value
            End Set
        End Property
        Public Property GARDENIA_LeaveEv_Flg As Integer
            Get
                Return AEC_LeaveEv_Flg
            End Get
            Set(ByVal value As Integer)
                AEC_LeaveEv_Flg = value
            End Set
        End Property
        Public Property GARDENIA_Txt_Enb_Change As Integer
            Get
                Return AEC_Txt_Enb_Change
            End Get
            Set(ByVal value As Integer)
                AEC_Txt_Enb_Change = value
            End Set
        End Property
        Public Property GARDENIA_CellBackColorNotEdit As Color
            Get
                Return AEC_CellBackColorNotEdit
            End Get
            Set(ByVal value As Color)
                AEC_CellBackColorNotEdit = value
            End Set
        End Property
        Public Property GARDENIA_CellForeColorNotEdit As Color
            Get
                Return AEC_CellForeColorNotEdit
            End Get
            Set(ByVal value As Color)
                AEC_CellForeColorNotEdit = value
            End Set
        End Property
        Public Property GARDENIA_CellColorCheckOn As Color
            Get
                Return AEC_CellColorCheckOn
            End Get
            Set(ByVal value As Color)
                AEC_CellColorCheckOn = value
            End Set
        End Property
        Public Property GARDENIA_GridName As String
            Get
                Return AEC_GridName
            End Get
            Set(ByVal value As String)
                AEC_GridName = value
            End Set
        End Property
        Public Property GARDENIA_HelpMsgCtl As Object
            Get
                Return AEC_HelpMsgCtl
            End Get
            Set(ByVal value As Object)
                AEC_HelpMsgCtl = value
            End Set
        End Property

        ''' <summary>Ticked image of column c.</summary>
        Public Property Img_Val_True(ByVal c As Integer) As Bitmap
            Get
                Return ImgOf(ImgTrue, c)
            End Get
            Set(ByVal value As Bitmap)
                ImgTrue(c) = value
            End Set
        End Property
        ''' <summary>Unticked image of column c.</summary>
        Public Property Img_Val_False(ByVal c As Integer) As Bitmap
            Get
                Return ImgOf(ImgFalse, c)
            End Get
            Set(ByVal value As Bitmap)
                ImgFalse(c) = value
            End Set
        End Property
        ''' <summary>Image of a locked cell of column c.</summary>
        Public Property Img_Enb_False(ByVal c As Integer) As Bitmap
            Get
                Return ImgOf(ImgEnbFalse, c)
            End Get
            Set(ByVal value As Bitmap)
                ImgEnbFalse(c) = value
            End Set
        End Property

        ''' <summary>
        ''' Tick state of image cell (r, c), kept in the cell's Tag; the picture follows only after
        ''' AEC_Set_Image / GARDENIA_Set_Image.
        ''' </summary>
        Public Property ImgValue(ByVal r As Integer, ByVal c As Integer) As Boolean
            Get
                Dim v As Object = Rows(r).Cells(c).Tag
                If v Is Nothing Then Return False
                Return CBool(v)
            End Get
            Set(ByVal value As Boolean)
                Rows(r).Cells(c).Tag = value
            End Set
        End Property
#End Region

#Region "列の作成"
        ''' <summary>n text columns; existing columns, rows and rules are dropped.</summary>
        Public Sub Set_GridofRowCount_TxtAll(ByVal n As Integer)
            Dim c As Integer
            Call Clear_Cols()
            For c = 0 To n - 1
                Call Add_Col(New DataGridViewTextBoxColumn)
            Next c
        End Sub

        ''' <summary>n image (tick) columns showing bmp until a cell gets its own image.</summary>
        Public Sub Set_GridofRowCount_ImgAll(ByVal n As Integer, ByVal bmp As Bitmap)
            Dim c As Integer
            Dim col As DataGridViewImageColumn
            Call Clear_Cols()
            ImgDefault = bmp
            For c = 0 To n - 1
                col = New DataGridViewImageColumn
                col.Image = bmp
                Call Add_Col(col)
            Next c
        End Sub

        ''' <summary>n check-box columns.</summary>
        Public Sub Set_GridofRowCount_ChkAll(ByVal n As Integer)
            Dim c As Integer
            Call Clear_Cols()
            For c = 0 To n - 1
                Call Add_Col(New DataGridViewCheckBoxColumn)
            Next c
        End Sub

        ''' <summary>
        ''' Turns column c into a drop-down of the "|"-separated items; every row, and every row
        ''' added later, starts on item i.
        ''' </summary>
        Public Sub Set_GridofCol_ComboBox(ByVal c As Integer, ByVal sItem As String, ByVal i As Integer)
            Dim col As New DataGridViewComboBoxColumn
            Dim Itm() As String = Split(sItem, "|")
            Dim r As Integer
            col.Items.AddRange(Itm)
            col.Width = Columns(c).Width
            col.HeaderText = Columns(c).HeaderText
            col.SortMode = DataGridViewColumnSortMode.NotSortable
            Columns.RemoveAt(c)
            Columns.Insert(c, col)
            ComboDef(c) = Itm(i)
            For r = 0 To Rows.Count - 1
                Rows(r).Cells(c).Value = Itm(i)
            Next r
        End Sub

        ''' <summary>FlatStyle (0 Flat, 1 Popup, 2 Standard, 3 System) of check-box column c.</summary>
        Public Sub Set_GridCol_Chk_FlatStyle(ByVal c As Integer, ByVal i As Integer)
            Dim col As DataGridViewCheckBoxColumn = TryCast(Columns(c), DataGridViewCheckBoxColumn)
            If col IsNot Nothing Then col.FlatStyle = CType(i, FlatStyle)
        End Sub

        ''' <summary>
        ''' Entries typed into column c are written back in format fmt (Format); with bNum True a
        ''' non-numeric entry is refused and the old value comes back. An empty entry stays empty.
        ''' </summary>
        Public Sub Set_KetaMoji(ByVal c As Integer, ByVal fmt As String, ByVal bNum As Boolean)
            KetaFmt(c) = fmt
            KetaNum(c) = bNum
        End Sub

        ''' <summary>Colours of the selected cell.</summary>
        Public Sub Set_CellColorSelected(ByVal fore As Color, ByVal back As Color)
            DefaultCellStyle.SelectionForeColor = fore
            DefaultCellStyle.SelectionBackColor = back
        End Sub

        Private Sub Clear_Cols()
            Columns.Clear()
            TRules.Clear()
            TLock.Clear()
            KetaFmt.Clear()
            KetaNum.Clear()
            ComboDef.Clear()
            ImgTrue.Clear()
            ImgFalse.Clear()
            ImgEnbFalse.Clear()
        End Sub

        Private Sub Add_Col(ByVal col As DataGridViewColumn)
            col.SortMode = DataGridViewColumnSortMode.NotSortable
            Columns.Add(col)
        End Sub
#End Region

#Region "セルのロック"
        ''' <summary>
        ''' Rule: in each row, a cell of column c is locked (read-only, grey; an image cell is
        ''' unticked and shows Img_Enb_False) while the cell of column cSrc holds s. Rules are kept
        ''' until the columns are made again; a repeated rule is ignored. Rules run when added, when
        ''' a source cell changes, when a tick is clicked, on new rows and in Set_GridofCellEditData.
        ''' </summary>
        Public Sub Set_CellTVal(ByVal c As Integer, ByVal cSrc As Integer, ByVal s As String)
            Dim t As TValRule
            t.Col = c
            t.SrcCol = cSrc
            t.Val = s
            If Not TRules.Contains(t) Then
                TRules.Add(t)
                Call Set_GridofCellEditData()
            End If
        End Sub

        ''' <summary>Applies the rules and the images to every row, after data has been put in.</summary>
        Public Sub Set_GridofCellEditData()
            Dim r As Integer
            For r = 0 To Rows.Count - 1
                Call Set_RowEdit(r)
            Next r
        End Sub

        Public Sub AEC_Set_Image(ByVal r As Integer, ByVal c As Integer)
            Dim cel As DataGridViewCell = Rows(r).Cells(c)
            Dim lk As Boolean = TLock.Contains(New Point(c, r))
            If lk Then
                cel.Value = Img_Enb_False(c)
            ElseIf ImgValue(r, c) Then
                cel.Value = Img_Val_True(c)
            Else
                cel.Value = Img_Val_False(c)
            End If
            If lk And AEC_Cell_Col_Flg Then
                cel.Style.BackColor = AEC_CellBackColorNotEdit
            ElseIf AEC_SelectCellColor_Flg And ImgValue(r, c) Then
                cel.Style.BackColor = AEC_CellColorCheckOn
            Else
                cel.Style.BackColor = Color.Empty
            End If
        End Sub
        Public Sub GARDENIA_Set_Image(ByVal r As Integer, ByVal c As Integer)
            Call AEC_Set_Image(r, c)
        End Sub

        Private Function ImgOf(ByVal d As Dictionary(Of Integer, Bitmap), ByVal c As Integer) As Bitmap
            If d.ContainsKey(c) Then Return d(c)
            Return ImgDefault
        End Function

        Private Function IsImgCol(ByVal c As Integer) As Boolean
            Return TypeOf Columns(c) Is DataGridViewImageColumn
        End Function

        ''' <summary>Cell value as the rules compare it.</summary>
        Private Function CellTVal(ByVal r As Integer, ByVal c As Integer) As String
            If IsImgCol(c) Then Return CStr(ImgValue(r, c))
            Return CStr(Rows(r).Cells(c).Value)
        End Function

        ''' <summary>
        ''' Re-applies the rules to row r in their order: the first rule that locks a cell wins, so
        ''' of two cells that lock each other the earlier rule's target gives way.
        ''' </summary>
        Private Sub Set_RowEdit(ByVal r As Integer)
            Dim t As TValRule
            Dim c As Integer
            Dim p As Point
            Dim cel As DataGridViewCell
            Dim Lk As New List(Of Integer)
            For Each t In TRules
                If Not Lk.Contains(t.Col) And Not Lk.Contains(t.SrcCol) Then
                    If CellTVal(r, t.SrcCol) = t.Val Then
                        Lk.Add(t.Col)
                        If IsImgCol(t.Col) Then ImgValue(r, t.Col) = False
                    End If
                End If
            Next
            For Each t In TRules
                p = New Point(t.Col, r)
                cel = Rows(r).Cells(t.Col)
                If Lk.Contains(t.Col) Then
                    If Not TLock.Contains(p) Then
                        TLock.Add(p)
                        If AEC_Cell_EditFlg Then cel.ReadOnly = True
                        If AEC_Cell_Col_Flg Then
                            cel.Style.BackColor = AEC_CellBackColorNotEdit
                            cel.Style.ForeColor = AEC_CellForeColorNotEdit
                        End If
                    End If
                ElseIf TLock.Contains(p) Then
                    TLock.Remove(p)
                    cel.ReadOnly = False
                    cel.Style.BackColor = Color.Empty
                    cel.Style.ForeColor = Color.Empty
                End If
            Next
            For c = 0 To Columns.Count - 1
                If IsImgCol(c) Then Call AEC_Set_Image(r, c)
            Next c
        End Sub
#End Region

#Region "イベント"
        ''' <summary>
        ''' A click on an image cell flips its tick (AEC_Img_Click_Flg), unless the grid is
        ''' read-only, the cell is locked, or AEC_Gyo_CFlg is on and the row already holds
        ''' AEC_Gyo_Nmax ticks in visible columns.
        ''' </summary>
        Protected Overrides Sub OnCellClick(ByVal e As DataGridViewCellEventArgs)
            Dim c As Integer
            Dim n As Integer
            If e.RowIndex >= 0 And e.ColumnIndex >= 0 And AEC_Img_Click_Flg And Not [ReadOnly] Then
                If IsImgCol(e.ColumnIndex) And Not TLock.Contains(New Point(e.ColumnIndex, e.RowIndex)) Then
                    If ImgValue(e.RowIndex, e.ColumnIndex) Then
                        ImgValue(e.RowIndex, e.ColumnIndex) = False
                        Call Set_RowEdit(e.RowIndex)
                    Else
                        n = 0
                        For c = 0 To Columns.Count - 1
                            If Columns(c).Visible And IsImgCol(c) Then
                                If ImgValue(e.RowIndex, c) Then n = n + 1
                            End If
                        Next c
                        If AEC_Gyo_CFlg And n >= AEC_Gyo_Nmax Then
                            AS_MSG("1行に選択できるのは" & CStr(AEC_Gyo_Nmax) & "個までです", , "入力エラー")
                        Else
                            ImgValue(e.RowIndex, e.ColumnIndex) = True
                            Call Set_RowEdit(e.RowIndex)
                        End If
                    End If
                End If
            End If
            MyBase.OnCellClick(e)
        End Sub

        Protected Overrides Sub OnCellValueChanged(ByVal e As DataGridViewCellEventArgs)
            Dim t As TValRule
            If e.RowIndex >= 0 And e.ColumnIndex >= 0 Then
                If Not IsImgCol(e.ColumnIndex) Then
                    For Each t In TRules
                        If t.SrcCol = e.ColumnIndex Then
                            Call Set_RowEdit(e.RowIndex)
                            Exit For
                        End If
                    Next
                End If
            End If
            MyBase.OnCellValueChanged(e)
        End Sub

        ''' <summary>
        ''' A choice picked in a drop-down cell is committed at once, so the rules follow it (Mono's
        ''' drop-down editor does not mark the cell dirty by itself).
        ''' </summary>
        Protected Overrides Sub OnEditingControlShowing(ByVal e As DataGridViewEditingControlShowingEventArgs)
            Dim cb As ComboBox = TryCast(e.Control, ComboBox)
            If cb IsNot Nothing Then
                RemoveHandler cb.SelectionChangeCommitted, AddressOf Cmb_Committed
                AddHandler cb.SelectionChangeCommitted, AddressOf Cmb_Committed
            End If
            MyBase.OnEditingControlShowing(e)
        End Sub
        Private Sub Cmb_Committed(ByVal sender As Object, ByVal e As EventArgs)
            NotifyCurrentCellDirty(True)
            CommitEdit(DataGridViewDataErrorContexts.Commit)
        End Sub

        Protected Overrides Sub OnRowsAdded(ByVal e As DataGridViewRowsAddedEventArgs)
            Dim r As Integer
            Dim kv As KeyValuePair(Of Integer, String)
            If ComboDef.Count > 0 Or TRules.Count > 0 Then
                For r = e.RowIndex To e.RowIndex + e.RowCount - 1
                    For Each kv In ComboDef
                        Rows(r).Cells(kv.Key).Value = kv.Value
                    Next
                    Call Set_RowEdit(r)
                Next r
            End If
            MyBase.OnRowsAdded(e)
        End Sub

        Protected Overrides Sub OnCellBeginEdit(ByVal e As DataGridViewCellCancelEventArgs)
            EditOldVal = Rows(e.RowIndex).Cells(e.ColumnIndex).Value
            MyBase.OnCellBeginEdit(e)
        End Sub

        ''' <summary>
        ''' A number typed into a text cell is kept inside AEC_Cell_MIN_Value..AEC_Cell_MAX_Value
        ''' (when MIN &lt; MAX) and written in the column's Set_KetaMoji format.
        ''' </summary>
        Protected Overrides Sub OnCellEndEdit(ByVal e As DataGridViewCellEventArgs)
            Dim cel As DataGridViewCell = Rows(e.RowIndex).Cells(e.ColumnIndex)
            Dim s As String
            Dim d, d0 As Double
            If TypeOf cel Is DataGridViewTextBoxCell Then
                s = Trim(CStr(cel.Value))
                If IsNumeric(s) Then
                    d = CDbl(s)
                    d0 = d
                    If AEC_Cell_MIN_Value < AEC_Cell_MAX_Value Then
                        If d < AEC_Cell_MIN_Value Then d = AEC_Cell_MIN_Value
                        If d > AEC_Cell_MAX_Value Then d = AEC_Cell_MAX_Value
                    End If
                    If KetaFmt.ContainsKey(e.ColumnIndex) Then
                        cel.Value = Format(d, KetaFmt(e.ColumnIndex))
                    ElseIf d <> d0 Then
                        cel.Value = CStr(d)
                    End If
                ElseIf s <> "" And KetaNum.ContainsKey(e.ColumnIndex) Then
                    If KetaNum(e.ColumnIndex) Then cel.Value = EditOldVal
                End If
            End If
            MyBase.OnCellEndEdit(e)
        End Sub
#End Region
    End Class

    Public Class GARDENIA_GRID
        Inherits AEC_GRID
    End Class

    ''' <summary>
    ''' Drop-down laid over a grid cell. The designer sets DrawMode OwnerDrawFixed, so the items
    ''' are drawn here.
    ''' </summary>
    Public Class AEC_ComboBox
        Inherits ComboBox

        Protected Overrides Sub OnDrawItem(ByVal e As DrawItemEventArgs)
            e.DrawBackground()
            If e.Index >= 0 Then
                Using br As New SolidBrush(e.ForeColor)
                    e.Graphics.DrawString(GetItemText(Items(e.Index)), e.Font, br, e.Bounds)
                End Using
            End If
            e.DrawFocusRectangle()
            MyBase.OnDrawItem(e)
        End Sub
    End Class
End Namespace
