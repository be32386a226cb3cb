' Runs a results form where eight toolbar buttons work as a one-at-a-time selector over eight tab
' controls, and each selection refills the pair of result grids behind that tab. Buttons 1–4 feed
' GridofGnkTK rows 0–3, and buttons 5–8 feed GridofKyyTK rows 0–3; both use the matching Pkd
' entry. ToolBL, Tab_gm and ToolBt are parallel arrays that share one index. ToolBL records the
' active button so that the CheckedChanged events raised by the code's own Checked changes do
' nothing. Set_Grid_Kyoy lays out a read-only grid for either a bending or a shear check and sizes
' it to fit its rows.
Imports GALDEREN_SI.StrTool
Imports GARDENIA_ME

Namespace GALDEREN_SI
Partial Public Class frmRslt
    Inherits System.Windows.Forms.Form

    Friend WithEvents Panel299 As System.Windows.Forms.Panel
    Friend WithEvents Label648 As System.Windows.Forms.Label
    Friend WithEvents Label649 As System.Windows.Forms.Label
    Friend WithEvents Label650 As System.Windows.Forms.Label
    Friend WithEvents Panel300 As System.Windows.Forms.Panel
    Friend WithEvents Label651 As System.Windows.Forms.Label
    Friend WithEvents Label652 As System.Windows.Forms.Label
    Friend WithEvents Panel301 As System.Windows.Forms.Panel
    Friend WithEvents Label653 As System.Windows.Forms.Label
    Friend WithEvents Label654 As System.Windows.Forms.Label
    Friend WithEvents Panel302 As System.Windows.Forms.Panel
    Friend WithEvents Label655 As System.Windows.Forms.Label
    Friend WithEvents Label656 As System.Windows.Forms.Label
    Friend WithEvents Panel303 As System.Windows.Forms.Panel
    Friend WithEvents Label657 As System.Windows.Forms.Label
    Friend WithEvents Label658 As System.Windows.Forms.Label
    Friend WithEvents Panel304 As System.Windows.Forms.Panel
    Friend WithEvents Label659 As System.Windows.Forms.Label
    Friend WithEvents Panel305 As System.Windows.Forms.Panel
    Friend WithEvents Label660 As System.Windows.Forms.Label
    Friend WithEvents Panel306 As System.Windows.Forms.Panel
    Friend WithEvents Panel307 As System.Windows.Forms.Panel
    Friend WithEvents Label661 As System.Windows.Forms.Label
    Friend WithEvents Label662 As System.Windows.Forms.Label
    Friend WithEvents Label663 As System.Windows.Forms.Label
    Friend WithEvents Panel308 As System.Windows.Forms.Panel
    Friend WithEvents Label664 As System.Windows.Forms.Label
    Friend WithEvents Label665 As System.Windows.Forms.Label
    Friend WithEvents Label666 As System.Windows.Forms.Label
    Friend WithEvents Panel309 As System.Windows.Forms.Panel
    Friend WithEvents Label667 As System.Windows.Forms.Label
    Friend WithEvents Label668 As System.Windows.Forms.Label
    Friend WithEvents Panel310 As System.Windows.Forms.Panel
    Friend WithEvents Label669 As System.Windows.Forms.Label
    Friend WithEvents Label670 As System.Windows.Forms.Label
    Friend WithEvents Panel311 As System.Windows.Forms.Panel
    Friend WithEvents Label671 As System.Windows.Forms.Label
    Friend WithEvents Label672 As System.Windows.Forms.Label
    Friend WithEvents Panel312 As System.Windows.Forms.Panel
    Friend WithEvents Label673 As System.Windows.Forms.Label
    Friend WithEvents Label674 As System.Windows.Forms.Label
    Friend WithEvents Panel313 As System.Windows.Forms.Panel
    Friend WithEvents Label675 As System.Windows.Forms.Label
    Friend WithEvents Label676 As System.Windows.Forms.Label
    Friend WithEvents Panel314 As System.Windows.Forms.Panel
    Friend WithEvents Label677 As System.Windows.Forms.Label
    Friend WithEvents Label678 As System.Windows.Forms.Label
    Friend WithEvents Panel315 As System.Windows.Forms.Panel
    Friend WithEvents Label679 As System.Windows.Forms.Label
    Friend WithEvents Label680 As System.Windows.Forms.Label
    Friend WithEvents Panel316 As System.Windows.Forms.Panel
    Friend WithEvents Label681 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents SpC_gm0000 As System.Windows.Forms.Panel

	''' <summary>
	''' Rebuilds the combo list from TKK.tkK, formatting each value with ValToStr. When sw is
	''' nonzero, "なし" goes in first, so combo item k then matches tkK(k-1) rather than tkK(k).
	''' </summary>
	Private Sub Set_Cmb_TKK_Rst_List(ByRef Cmb As ComboBox, ByVal sw As Integer)
		Dim jj As Integer
		Cmb.Items.Clear()
		If sw <> 0 Then Cmb.Items.Add("なし")
		For jj = 0 To TKK.tkK.Length - 1
			Cmb.Items.Add(ValToStr(TKK.tkK(jj), "#0", 4))
		Next
	End Sub

#Region "TAB"
	''' <summary>
	''' Parallel arrays indexed 0–7 by button number; ToolBL(i) is True only for the button whose
	''' tab is currently shown.
	''' </summary>
	Private ToolBL() As Boolean
	Private Tab_gm() As TabControl
	Private ToolBt() As ToolStripButton

#Region "Tool_Bt_CheckedChanged"
	Private Sub Tool_Bt1_CheckedChanged(sender As Object, e As EventArgs) _
		Handles Tool_Bt1.CheckedChanged,
				Tool_Bt2.CheckedChanged,
				Tool_Bt3.CheckedChanged,
				Tool_Bt4.CheckedChanged,
				Tool_Bt5.CheckedChanged,
				Tool_Bt6.CheckedChanged,
				Tool_Bt7.CheckedChanged,
				Tool_Bt8.CheckedChanged

		If CType(sender, ToolStripButton).Checked = True Then
			' The index comes from the control name after its seventh character. For example,
			' "Tool_Bt3" gives Mid "3", Val 3, and index 2. Unchecked events are ignored, so
			' turning other buttons off causes no work.
			Dim ii As Integer = Val(Mid(sender.name, 8)) - 1

			Call Set_Tool_Bt_Click(ii)
		End If
	End Sub
#End Region

	''' <summary>
	''' Makes the buttons act like radio buttons. A newly checked button takes over, and unchecking
	''' the active button is undone.
	''' </summary>
	Private Sub Set_Tool_Bt_Click(ByVal Index As Integer)
		Dim ii As Integer
		Dim jj As Integer

		' This branch is true only when the button is checked and was not already active. When the
		' code re-checks the active button it raises the event again with ToolBL True, and that
		' case falls through both branches.
		If ToolBt(Index).Checked = True And ToolBt(Index).Checked = (Not ToolBL(Index)) Then
			ToolBL(Index) = True
			For ii = 0 To 8 - 1
				Tab_gm(ii).Enabled = False
				Tab_gm(ii).Visible = False
				Tab_gm(ii).Enabled = False
				Tab_gm(ii).Visible = False
				' Turning off the other buttons raises their CheckedChanged, but the handler skips
				' unchecked senders, so this loop does not recurse.
				If Index <> ii Then
					ToolBL(ii) = False
					ToolBt(ii).Checked = False
				End If
			Next
			Tab_gm(Index).Enabled = True
			Tab_gm(Index).Visible = True
			Tab_gm(Index).Focus()
			Tab_gm(Index).Enabled = True
			Tab_gm(Index).Visible = True
			' The grids are refilled each time a tab becomes active, not once at load.
			Call SetTabData(Index)

		ElseIf ToolBt(Index).Checked = False And ToolBL(Index) Then
			ToolBt(Index).Checked = True
		End If

	End Sub

	''' <summary>
	''' Indices 0–3 fill the two GridofGnkTK grids for that row. Indices 4–7 are shifted down by 4
	''' and fill GridofKyyTK. For example, Index 6 uses GridofKyyTK(2, 0..1) and Pkd(2).
	''' </summary>
	Public Sub SetTabData(Index As Integer)
		Dim ii As Integer
		Select Case Index
			Case 0 To 3
				For ii = 0 To 2 - 1
					Call Set_Grid_TK_Data(GridofGnkTK(Index, ii), ii, Index, Pkd(Index).jbp, GALDEREN_Chk.khn.Sw_Sekkei)
				Next

			Case 4 To 7
				' Index is reduced before Pkd(Index) is read, so both grid families use Pkd
				' entries 0–3.
				Index = Index - 4
				For ii = 0 To 2 - 1
					Call Set_Grid_TK_Data(GridofKyyTK(Index, ii), ii, Index, Pkd(Index).jbp, GALDEREN_Chk.khn.Sw_Sekkei)
				Next

		End Select
	End Sub
	''' <summary>
	''' Refills one tab's grid pair directly. It passes sw itself as the last argument instead of
	''' GALDEREN_Chk.khn.Sw_Sekkei.
	''' </summary>
	Public Sub Set_Grid_TK_Data(Index As Integer, sw As Integer)
		Dim ii As Integer

		' sw = 0 selects the GridofKyyTK pair; any other value selects GridofGnkTK.
		If sw = 0 Then
			For ii = 0 To 2 - 1
				Call Set_Grid_TK_Data(GridofKyyTK(Index, ii), ii, Index, Pkd(Index).jbp, sw)
			Next
		Else
			For ii = 0 To 2 - 1
				Call Set_Grid_TK_Data(GridofGnkTK(Index, ii), ii, Index, Pkd(Index).jbp, sw)
			Next
		End If

	End Sub

#End Region

	Private Sub frmRslt_Load(sender As Object, e As EventArgs)

		Call Set_Control()

	End Sub

#Region "Grid"

	''' <summary>
	''' The first index is the tab (0–3); the second (0 or 1) is the grid within that tab and is
	''' passed along as ii.
	''' </summary>
	Private GridofGnkTK(,) As GARDENIA_GRID
	Private GridofKyyTK(,) As GARDENIA_GRID

	''' <summary>
	''' Index 0 lays out the bending check (9 rows) and Index 1 the shear check (7 rows); other
	''' values keep the existing row count. Columns 0 and 1 are written directly, so the grid must
	''' already have at least two columns.
	''' </summary>
	Private Sub Set_Grid_Kyoy(ByVal Grid As GARDENIA_GRID, Index As Integer, sw As Integer)
		Dim ii As Integer, jj As Integer, W As Single, H As Single

		Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
		Grid.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
		Grid.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
		Grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

		Grid.Set_GridofRowCount_TxtAll(2)

		Select Case Index
			Case 0	' 曲げ
				Grid.RowCount = 9
				Grid.TopLeftHeaderCell.Value = "曲げに対する検討"
				Grid.Rows(0).HeaderCell.Value = "モーメント M (kN・m)"
				Grid.Rows(1).HeaderCell.Value = "鉄筋量    As "
				Grid.Rows(2).HeaderCell.Value = "必要鉄筋量Asn"
				Grid.Rows(3).HeaderCell.Value = "応力度 σc"
				Grid.Rows(4).HeaderCell.Value = "許容応力度 σca"
				Grid.Rows(5).HeaderCell.Value = "σc/σca"
				Grid.Rows(6).HeaderCell.Value = "応力度 σs"
				Grid.Rows(7).HeaderCell.Value = "許容応力度 σsa"
				Grid.Rows(8).HeaderCell.Value = "σs/σsa"
			Case 1
				Grid.RowCount = 7
				Grid.TopLeftHeaderCell.Value = "せん断に対する検討"
				Grid.Rows(0).HeaderCell.Value = "せん断力 S (kN)"
				Grid.Rows(1).HeaderCell.Value = "応力度 τ"
				Grid.Rows(2).HeaderCell.Value = "許容応力度 τa"
				Grid.Rows(3).HeaderCell.Value = "τ/τa"
				Grid.Rows(4).HeaderCell.Value = "補強筋鉄筋量Aws"
				Grid.Rows(5).HeaderCell.Value = "必要鉄筋量 Awsn"
				Grid.Rows(6).HeaderCell.Value = "Awsn/Aws"

		End Select

		Grid.BorderStyle = BorderStyle.None
		' Row headers are hidden, so their 150-pixel width is not counted in the grid width
		' computed below.
		Grid.RowHeadersVisible = False
		Grid.RowHeadersWidth = 150
		Grid.ColumnHeadersHeight = 23
		Grid.Columns(0).Width = 80
		Grid.Columns(1).Width = 80
		' sw 0 or 2 labels the columns as sea and land sides; every other value labels them as
		' upper and lower sides.
		If sw = 0 Or sw = 2 Then
			Grid.Columns(0).HeaderText = "海側"
			Grid.Columns(1).HeaderText = "陸側"
		Else
			Grid.Columns(0).HeaderText = "上側"
			Grid.Columns(1).HeaderText = "下側"
		End If

		' The width is 1 plus the sum of the column widths. With two 80-pixel columns this gives
		' 161.
		W = 1
		For ii = 0 To Grid.ColumnCount - 1
			Grid.Columns(ii).DefaultCellStyle.Font = moFnt
			W = W + Grid.Columns(ii).Width
		Next
		' The height is the header plus 20 pixels per row: 23 + 9×20 = 203 for bending and 23 +
		' 7×20 = 163 for shear. This lets the grid show every row without scrolling.
		H = Grid.ColumnHeadersHeight
		For ii = 0 To Grid.Rows.Count - 1
			Grid.Rows(ii).Height = 20
			H = H + Grid.Rows(ii).Height
		Next
		Grid.Width = W
		Grid.Height = H

		' Every cell starts blank, centred and read-only, so the grid only displays values and
		' cannot be edited.
		For ii = 0 To Grid.Rows.Count - 1
			For jj = 0 To Grid.Columns.Count - 1
				Grid.Rows(ii).Cells(jj).ReadOnly = True
				Grid.Rows(ii).Cells(jj).Style.Alignment = DataGridViewContentAlignment.MiddleCenter
				Grid.Rows(ii).Cells(jj).Value = ""
			Next
		Next

		' The grid's indexer takes the column first. The current cell is set to the top-left cell
		' and then deselected, so no highlighted cell shows when the grid first appears.
		Grid.CurrentCell = Grid(0, 0)
		Grid.CurrentCell.Selected = False
		Grid.CurrentRow.Selected = False
	End Sub
#End Region
End Class
End Namespace
