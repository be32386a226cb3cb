' Results window that shows eight tab controls taken from four FrmR_Gnk and four FrmR_Kyy
' instances, with eight toggle buttons that switch between them so that one page shows at a time.
' Set_Control builds the instances and pairs Tab_gm(i) with ToolBt(i). Set_Rslt_Data runs on Load
' and needs those arrays, so Set_Control must run first. Depending on Sw_Sekkei it shows either
' the G buttons (0–3) or the K buttons (4–7) and opens the first page that has data. Each click
' goes through the shared CheckedChanged handler to Set_Tool_Bt_Click, which fills the chosen page
' through SetTabData.
Namespace GALDEREN_SI
Public Class FrmRslt_B
    ''' <summary>
    ''' Marks which button index is the active page, so a re-check of the same button does not
    ''' redraw it.
    ''' </summary>
    Private ToolBL() As Boolean
    ''' <summary>
    ''' Entries 0–3 are the FrmR_G tab controls and entries 4–7 are the FrmR_K ones, each at the
    ''' same index as its button in ToolBt.
    ''' </summary>
    Private Tab_gm() As TabControl
    Private ToolBt() As ToolStripButton
    Private Szt As New Size(960, 720)
    Private FrmR_K() As FrmR_Kyy
    Private FrmR_G() As FrmR_Gnk

    Public Sub Set_Control()
        Dim i As Integer
        Dim j As Integer
        ' Every page is stacked at this same point, 1 px from the left and just under the
        ' toolstrip; only visibility decides which one shows.
        Dim Lct As New Point(1, Me.ToolStrip1.Bottom)

        Me.Size = Szt

        ReDim FrmR_G(3)
        ReDim FrmR_K(3)
        For i = 0 To 3
            FrmR_G(i) = New FrmR_Gnk
            FrmR_K(i) = New FrmR_Kyy

            FrmR_G(i).m_Index = i
            FrmR_K(i).m_Index = i

            ' The child forms' tab controls are moved into this form, and the child forms are
            ' never shown themselves.
            Me.Controls.Add(FrmR_G(i).Tab_C000)
            Me.Controls.Add(FrmR_K(i).Tab_C000)
        Next i
        Me.StatusStrip1.Visible = False
        Me.StatusStrip1.Enabled = False

        ' These shared colours are set before the child forms' Set_Control calls further down.
        Inc_FrmR.OK_Color = System.Drawing.Color.LightCyan
        Inc_FrmR.NG_Color = System.Drawing.Color.MistyRose
        Inc_FrmR.Rs_Color = System.Drawing.Color.White
        Inc_FrmR.Mj_Color = System.Drawing.Color.Black

        ReDim ToolBL(7)
        ReDim Tab_gm(7)

        Tab_gm(0) = FrmR_G(0).Tab_C000
        Tab_gm(1) = FrmR_G(1).Tab_C000
        Tab_gm(2) = FrmR_G(2).Tab_C000
        Tab_gm(3) = FrmR_G(3).Tab_C000
        Tab_gm(4) = FrmR_K(0).Tab_C000
        Tab_gm(5) = FrmR_K(1).Tab_C000
        Tab_gm(6) = FrmR_K(2).Tab_C000
        Tab_gm(7) = FrmR_K(3).Tab_C000


        ReDim ToolBt(7)
        ToolBt(0) = Me.Tool_Bt1
        ToolBt(1) = Me.Tool_Bt2
        ToolBt(2) = Me.Tool_Bt3
        ToolBt(3) = Me.Tool_Bt4
        ToolBt(4) = Me.Tool_Bt5
        ToolBt(5) = Me.Tool_Bt6
        ToolBt(6) = Me.Tool_Bt7
        ToolBt(7) = Me.Tool_Bt8
        For i = 0 To 3
            FrmR_G(i).Set_Control()
            FrmR_K(i).Set_Control()
        Next i
        For i = 0 To 7
            Tab_gm(i).Location = Lct
            Tab_gm(i).Enabled = False
            Tab_gm(i).Visible = False

            ToolBt(i).CheckOnClick = True
            ToolBt(i).Checked = False
            ToolBL(i) = False
            For j = 0 To Tab_gm(i).TabCount - 1
                ' The BackColor only takes effect once UseVisualStyleBackColor is off, so every
                ' page matches the form background.
                Tab_gm(i).TabPages(j).UseVisualStyleBackColor = False
                Tab_gm(i).TabPages(j).BackColor = Me.BackColor
            Next j
        Next i


        Me.SpC_gm0000.Left = 1
        ' This is measured from Tab_gm(0) alone, which is valid because all eight controls share
        ' one location.
        Me.SpC_gm0000.Top = Tab_gm(0).Bottom
        ' The window holds the pages and the OK/Cancel bar, however the fonts have scaled them.
        Me.ClientSize = New Size(Math.Max(Me.ClientSize.Width, Math.Max(Tab_gm(0).Right, Me.SpC_gm0000.Right)), Math.Max(Me.ClientSize.Height, Me.SpC_gm0000.Bottom))


        For i = 0 To 7
            ToolBL(i) = False
            Tab_gm(i).Visible = False
        Next i

        Set_CmbEdt(Me.Cmb_TKEdt)

    End Sub


    Private Sub Set_CmbEdt(Cmb As ComboBox)
        Cmb.Items.Clear()
        ' The index of each entry is what gets stored in Clj.Sw_BZ_Cal, so the order of these
        ' three lines matters.
        Cmb.Items.Add("梁全体")
        Cmb.Items.Add("支点部・支間部")
        Cmb.Items.Add("各支点部・支間部")
    End Sub
    Public Sub Set_Rslt_Data()
        Dim PG As Integer
        Dim sIx As Integer
        If GALDEREN_Chk.khn.Sw_Sekkei = 0 Then
            ' 配筋計算

            For PG = 0 To 7
                If PG <= 3 Then
                    ToolBt(PG).Visible = False
                Else
                    ToolBt(PG).Visible = True
                End If

            Next PG

            'ボタンのセット
            sIx = -1
            For PG = 0 To 3
                ' A page counts as having data when sw_N + sw_M is non-zero. Otherwise its button
                ' is greyed out.
                If (AEC_Print.Pkd(PG).sw_N + AEC_Print.Pkd(PG).sw_M) = 0 Then
                    ToolBt(PG + 4).Enabled = False
                Else
                    ToolBt(PG + 4).Enabled = True
                    FrmR_K(PG).GridofKyoyTK10_CellClick(PG, 0)
                    If sIx < 0 Then
                        sIx = PG + 4
                    End If
                End If
            Next PG
            ' If no page has data, the first K button is still selected, even though it is
            ' disabled.
            If sIx < 0 Then
                sIx = 4
            End If

            ' Setting Checked raises CheckedChanged, which routes through Set_Tool_Bt_Click as
            ' well.
            ToolBt(sIx).Checked = True
            Tab_gm(sIx).Enabled = True
            Tab_gm(sIx).Visible = True
            Tab_gm(sIx).Focus()
            Tab_gm(sIx).Enabled = True
            Tab_gm(sIx).Visible = True
            SetTabData(sIx)
        Else
            ' 設計計算

            For PG = 0 To 7
                If PG <= 3 Then
                    ToolBt(PG).Visible = True
                Else
                    ToolBt(PG).Visible = False
                End If
            Next PG

            'ボタンのセット
            sIx = -1
            For PG = 0 To 3
                If (AEC_Print.Pkd(PG).sw_N + AEC_Print.Pkd(PG).sw_M) = 0 Then
                    ToolBt(PG).Enabled = False
                Else
                    ToolBt(PG).Enabled = True
                    FrmR_G(PG).GridofGenkTK10_CellClick(PG, 0)
                    If sIx < 0 Then
                        sIx = PG
                    End If
                End If
            Next PG
            If sIx < 0 Then
                sIx = 0
            End If
            ToolBt(sIx).Checked = True
            Tab_gm(sIx).Enabled = True
            Tab_gm(sIx).Visible = True

            Tab_gm(sIx).Focus()
            Tab_gm(sIx).Enabled = True
            Tab_gm(sIx).Visible = True
            SetTabData(sIx)
        End If
        Me.ToolStripStatusLabel1.Text = ""
        ' The value must be 0–2 to match the three combo entries. Assigning it also raises
        ' SelectedIndexChanged, which writes the same value back.
        Me.Cmb_TKEdt.SelectedIndex = GALDEREN_Chk.Clj.Sw_BZ_Cal
        FrmR_G(3).Gpb_gm002.Visible = False
        Me.Btn_List.Visible = False
        Me.Btn_List.Enabled = False
        Me.Btn_TKK_Read.Visible = False
        Me.Btn_TKK_Read.Enabled = False
        Me.Btn_TKK_Save.Visible = False
        Me.Btn_TKK_Save.Enabled = False

    End Sub

    ''' <summary>
    ''' Buttons 4–7 are shifted down to page 0–3 first. Pages 0 and 1 then read jbk(0) and pages 2
    ''' and 3 read jbk(1). For example, Index 6 becomes FrmR_K(2) with jbk(1).sw_TK_hs.
    ''' </summary>
    Public Sub SetTabData(Index As Integer)

        Select Case Index
            Case 0 To 3
                Dim sI As Integer
                Select Case Index
                    Case 0, 1
                        sI = 0
                    Case Else
                        sI = 1
                End Select

                FrmR_G(Index).Set_Grid_TK_List(GALDEREN_Chk.khn.Sw_Sekkei, GALDEREN_Chk.jbk(sI).sw_TK_hs)
            Case 4 To 7
                Index = Index - 4
                Dim sI As Integer
                Select Case Index
                    Case 0, 1
                        sI = 0
                    Case Else
                        sI = 1
                End Select

                FrmR_K(Index).Set_Grid_TK_List(GALDEREN_Chk.khn.Sw_Sekkei, GALDEREN_Chk.jbk(sI).sw_TK_hs)
        End Select
    End Sub

    Private Sub Set_Tool_Bt_Click(Index As Integer)
        Dim i As Integer

        ' This runs only when the button has just been checked and is not already the active one.
        ' It then hides all eight pages and unchecks the others, and those uncheck events do
        ' nothing in the handler.
        If (ToolBt(Index).Checked = True) And (ToolBt(Index).Checked = Not (ToolBL(Index))) Then
            ToolBL(Index) = True
            For i = 0 To 7
                Tab_gm(i).Enabled = False
                Tab_gm(i).Visible = False
                Tab_gm(i).Enabled = False
                Tab_gm(i).Visible = False
                If Index = i Then Continue For
                ToolBL(i) = False
                ToolBt(i).Checked = False
            Next i
            Tab_gm(Index).Enabled = True
            Tab_gm(Index).Visible = True

            Tab_gm(Index).Focus()
            Tab_gm(Index).Enabled = True
            Tab_gm(Index).Visible = True
            SetTabData(Index)

        Else
            ' If the active button is found unchecked, it is checked again.
            If (ToolBt(Index).Checked = False) And ToolBL(Index) Then
                ToolBt(Index).Checked = True
            End If
        End If
    End Sub


    Private Sub FrmRslt_B_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Set_Rslt_Data()
    End Sub

    Private Sub Tool_Bt1_CheckedChanged(sender As Object, e As EventArgs) Handles Tool_Bt1.CheckedChanged, Tool_Bt2.CheckedChanged, Tool_Bt3.CheckedChanged, Tool_Bt4.CheckedChanged, Tool_Bt5.CheckedChanged, Tool_Bt6.CheckedChanged, Tool_Bt7.CheckedChanged, Tool_Bt8.CheckedChanged
        ' Unchecked events are ignored, so only the button being turned on drives the page switch.
        If CType(sender, ToolStripButton).Checked = True Then
            ' The index is read from the control name: "Tool_Bt3" gives "3" from character 8,
            ' minus 1, which is 2. Renaming the buttons would break this mapping.
            Dim sIx As Integer = CInt(Val(Mid(sender.name, 8)) - 1)
            Set_Tool_Bt_Click(sIx)
        End If

    End Sub

    Private Sub Btn_OK_Click(sender As Object, e As EventArgs) Handles Btn_OK.Click
        Dim i As Integer
        ' The examine file is written first, then Cal_Data.txt in GALDEREN_CPATH, both from
        ' GALDEREN_Chk, before the window closes.
        Call Cal_Hari.Print_Examine(GALDEREN_Chk)                        ' 検証用ファイルの作成

        Call FILE_IO.SaveFileAs(GALDEREN_CPATH & "Cal_Data.txt", 1, GALDEREN_Chk) ' データーファイルの書き込み

        ' Unchecking raises CheckedChanged, but the handler skips unchecked buttons, so no page is
        ' reloaded while closing.
        For i = 0 To 7
            ToolBt(i).Checked = False
        Next i
        Me.Close()
    End Sub

    Private Sub Btn_Cancel_Click(sender As Object, e As EventArgs) Handles Btn_Cancel.Click
        Dim i As Integer

        For i = 0 To 7
            ToolBt(i).Checked = False
        Next i
        Me.Close()
    End Sub

    Private Sub Btn_BmEdit_Click(sender As Object, e As EventArgs) Handles Btn_BmEdit.Click
        frmBmEdit.ShowDialog()
    End Sub

    Private Sub Cmb_TKEdt_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Cmb_TKEdt.SelectedIndexChanged
        ' The choice is written straight into GALDEREN_Chk, so Cancel does not undo it.
        GALDEREN_Chk.Clj.Sw_BZ_Cal = Cmb_TKEdt.SelectedIndex
    End Sub

    Private Sub Btn_gm00_Click(sender As Object, e As EventArgs) Handles Btn_gm00.Click
        Dim S_Ix As Integer = Cmb_TKEdt.SelectedIndex
        ' This steps back one entry and stops at 0. With no selection (-1) it also lands on 0.
        S_Ix -= 1
        If S_Ix < 0 Then S_Ix = 0
        Cmb_TKEdt.SelectedIndex = S_Ix
    End Sub

    Private Sub Btn_gm01_Click(sender As Object, e As EventArgs) Handles Btn_gm01.Click
        Dim S_Ix As Integer = Cmb_TKEdt.SelectedIndex
        S_Ix += 1
        ' This steps forward and stops at the last entry: from 2 of the three entries it stays at
        ' 2.
        If S_Ix >= Cmb_TKEdt.Items.Count Then S_Ix = Cmb_TKEdt.Items.Count - 1
        Cmb_TKEdt.SelectedIndex = S_Ix
    End Sub

End Class
End Namespace
