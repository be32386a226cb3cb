' Sets up and runs the main window: at startup it gathers designer controls into indexed arrays,
' gets the helper objects ready and lays out six tab controls, one per page. After that, the
' toolbar buttons and the Input menu items choose which single page is shown. Set_Control fills
' ToolBt, Tab_gm and RecentFile, and frmMain_Load reads them, so Set_Control must run before Load.
' On shutdown, FormClosing runs the save check and can cancel the close. FormClosed then stores
' settings and ends the license session according to NetMode.
Namespace GALDEREN_SI
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The order of steps matters here: the helper objects must exist before their tabs are added
    ''' to Controls, Tab_gm must be filled before Base_BackColor is read, and that read must come
    ''' before the page loop recolors the pages.
    ''' </summary>
    Private Sub Set_Control()

        ' Pnt places every page just below ToolStrip2; the page loop further down uses it for all
        ' six tab controls.
        Szt = New Size(960, 720)
        Pnt = New Point(1, ToolStrip2.Bottom)

        '港湾計算式（作用外力の算定）
        For k As Integer = 0 To 1
            HCm(k).Init()
        Next

        'フォーム
        Me.Size = Szt
        ' Centers the window on its screen from the width and height alone; for example, a
        ' 1920-wide screen gives Left = 960 - 480 = 480.
        Me.Left = CType(Screen.GetBounds(Me).Width / 2 - Me.Width / 2, Integer)
        Me.Top = CType(Screen.GetBounds(Me).Height / 2 - Me.Height / 2, Integer)

        'フォント
        moFnt = New Font("ＭＳ ゴシック", 11)
        muFnt = New Font("ＭＳ Ｐゴシック", 11)

        'カレンダー計算クラス
        TKK.Init()

        GALDERENData.Init()
        cmb_HR_n = -1

        'OSチェック
        SW_OS = WindowsOS_Check()

        ' There are two instances; each stores its own index (0 or 1) in nIndex.
        ReDim FrmM_Hko(1)
        For k As Integer = 0 To 1
            FrmM_Hko(k) = New FrmM_HkoSgn
            FrmM_Hko(k).nIndex = k
        Next

        '環境設定（ヘルプ）
        Set_HelpName()

        ' These tab controls belong to helper objects but must be children of this form to appear;
        ' the page loop below keeps them hidden.
        Controls.Add(FrmM_Hko(0).Tab_C001)
        Controls.Add(FrmM_Hko(1).Tab_C001)
        Controls.Add(frmM_KMSkju.Tab_C003)
        Controls.Add(FrmM_CalJkn.Tab_C004)
        Controls.Add(FrmM_GnkJkn.Tab_C005)

        ' All five helpers write to this one status label, so messages from any page show in the
        ' same status bar.
        FrmM_Hko(0).ToolStripStatusLabel1 = ToolStripStatusLabel1
        FrmM_Hko(1).ToolStripStatusLabel1 = ToolStripStatusLabel1
        frmM_KMSkju.ToolStripStatusLabel1 = ToolStripStatusLabel1
        FrmM_CalJkn.ToolStripStatusLabel1 = ToolStripStatusLabel1
        FrmM_GnkJkn.ToolStripStatusLabel1 = ToolStripStatusLabel1

        ' The same index k in Tab_gm, ToolBt, ToolSt and ToolBL refers to the same page; for
        ' example, Tool_Bt3 and MenuItem_Input003 both select Tab_gm(2). ToolBL(k) marks the page
        ' that is currently active.
        ReDim ToolBL(5)
        ReDim Tab_gm(5)
        Tab_gm(0) = Tab_C000
        Tab_gm(1) = FrmM_Hko(0).Tab_C001
        Tab_gm(2) = FrmM_Hko(1).Tab_C001
        Tab_gm(3) = frmM_KMSkju.Tab_C003
        Tab_gm(4) = FrmM_CalJkn.Tab_C004
        Tab_gm(5) = FrmM_GnkJkn.Tab_C005

        ReDim ToolBt(5)
        ToolBt(0) = Tool_Bt1
        ToolBt(1) = Tool_Bt2
        ToolBt(2) = Tool_Bt3
        ToolBt(3) = Tool_Bt4
        ToolBt(4) = Tool_Bt5
        ToolBt(5) = Tool_Bt6

        ReDim ToolSt(5)
        ToolSt(0) = MenuItem_Input001
        ToolSt(1) = MenuItem_Input002
        ToolSt(2) = MenuItem_Input003
        ToolSt(3) = MenuItem_Input004
        ToolSt(4) = MenuItem_Input005
        ToolSt(5) = MenuItem_Input006

        ' Copies the first page's color before the loop below overwrites every page color with the
        ' form's; Set_Control_Kws receives this copy.
        Base_BackColor = Color.FromArgb(Tab_gm(0).TabPages(0).BackColor.A, Tab_gm(0).TabPages(0).BackColor.R, Tab_gm(0).TabPages(0).BackColor.G, Tab_gm(0).TabPages(0).BackColor.B)

        '最後に使われたファイル
        ReDim RecentFile(4)
        ' Two five-slot lists, one for recent project files and one for recent import files; both
        ' start hidden and empty, and Load then calls GetRecentFile and GetRecentFile_Imp.
        ReDim RecentImpFile(4)
        RecentFile(0) = MenuItem_RecentFile01
        RecentFile(1) = MenuItem_RecentFile02
        RecentFile(2) = MenuItem_RecentFile03
        RecentFile(3) = MenuItem_RecentFile04
        RecentFile(4) = MenuItem_RecentFile05
        RecentImpFile(0) = MenuItem_RecentImpFileToolStrip00
        RecentImpFile(1) = MenuItem_RecentImpFileToolStrip01
        RecentImpFile(2) = MenuItem_RecentImpFileToolStrip02
        RecentImpFile(3) = MenuItem_RecentImpFileToolStrip03
        RecentImpFile(4) = MenuItem_RecentImpFileToolStrip04

        '最後に使われたファイル
        For k As Integer = 0 To 4
            RecentFile(k).Visible = False
            RecentFile(k).Text = ""
            RecentImpFile(k).Visible = False
            RecentImpFile(k).Text = ""
        Next
        ToolStripStatusLabel1.Text = ""


        '起動時セットされるコントロール
        Set_Control_khn()

        '海岸提部
        frmM_KMSkju.Set_Control_Kws(Base_BackColor, SW_OS, Color.SkyBlue)

        ' Each helper builds its page controls only after the shared arrays and the status label
        ' are in place.
        FrmM_Hko(0).Set_Control_Hkp()
        FrmM_Hko(1).Set_Control_Hkp()
        FrmM_CalJkn.Set_Control_Cal()
        FrmM_GnkJkn.Set_Control_Gnk()

        FrmRslt_B.Set_Control()
        ReDim Pkd(3)

        ' Every page starts disabled and hidden at Pnt. CheckOnClick makes each toolbar button
        ' toggle on click, which raises Tool_Bt1_CheckedChanged; Load then checks button 0 to show
        ' the first page.
        For iPage As Integer = 0 To 5
            Tab_gm(iPage).Location = Pnt
            Tab_gm(iPage).Enabled = False
            Tab_gm(iPage).Visible = False
            ToolBt(iPage).CheckOnClick = True
            ToolBL(iPage) = False
            For iTab As Integer = 0 To Tab_gm(iPage).TabCount - 1
                Tab_gm(iPage).TabPages(iTab).UseVisualStyleBackColor = False ''未選択の時も背景色を反映する為に必要
                Tab_gm(iPage).TabPages(iTab).BackColor = Me.BackColor
            Next
        Next

        '「準拠」ヘルプを開く対策として追加
        'HtmlHelpのexeパスを取得する
        HlpEXE = FindExecutableFile("index.html")

        ' Saves the path that FindExecutableFile returned.
        Save_HTML_EXEPATH_FILE(HlpEXE)

    End Sub
    ''' <summary>
    ''' Gathers the first page's controls into arrays so other code can address them by index;
    ''' Set_Control calls it during startup.
    ''' </summary>
    Private Sub Set_Control_khn()

        '========================= Tab_C000 TabPage000 =========================

        ReDim Txt_gm00(17)
        Txt_gm00(0) = Txt_gm0000   '0-1：管理海岸名
        Txt_gm00(1) = Txt_gm0001   '0-2：海岸保全区域名
        Txt_gm00(2) = Txt_gm0002   '0-3：設計水深(m)
        Txt_gm00(3) = Txt_gm0003   '0-4：上面(m)
        Txt_gm00(4) = Txt_gm0004   '0-5：長さ(m)
        Txt_gm00(5) = Txt_gm0005   '0-6：（名称）

        Txt_gm00(6) = Txt_gm0006    '0-21：計画波高 m 
        Txt_gm00(7) = Txt_gm0007    '0-22：計画周期 (s)
        Txt_gm00(8) = Txt_gm0008    '0-23：代表粒径 (m)
        Txt_gm00(9) = Txt_gm0009    '0-24：被覆石の比重
        Txt_gm00(10) = Txt_gm0010

        Txt_gm00(11) = Txt_gm0011    ' ブロック厚
        Txt_gm00(12) = Txt_gm0012    ' ブロックの見掛比重
        Txt_gm00(13) = Txt_gm0013    ' 海水の比重
        Txt_gm00(14) = Txt_gm0014
        Txt_gm00(15) = Txt_gm0015
        Txt_gm00(16) = Txt_gm0016
        Txt_gm00(17) = Txt_gm0017

        ' Entry 5 is hidden and disabled but stays in Txt_gm00, so the font loop and any indexed
        ' access still reach it.
        Txt_gm0005.Visible = False
        Txt_gm0005.Enabled = False

        For k As Integer = 0 To Txt_gm00.Length - 1
            Txt_gm00(k).Font = moFnt
        Next

        ' Opt_gm20 below uses the same 3-by-2 layout, so a given (row, column) pair names a text
        ' box and its matching radio button.
        ReDim Txt_gm20(2, 1)
        Txt_gm20(0, 0) = Txt_gm0120     ' 換算厚　前面
        Txt_gm20(0, 1) = Txt_gm0121
        Txt_gm20(1, 0) = Txt_gm0220     ' 換算厚　背面
        Txt_gm20(1, 1) = Txt_gm0221
        Txt_gm20(2, 0) = Txt_gm0320    ' 法線方向間隔
        Txt_gm20(2, 1) = Txt_gm0321
        For m As Integer = 0 To 2
            For n As Integer = 0 To 1
                Txt_gm20(m, n).Font = moFnt
            Next n
        Next m

        ReDim Opt_gm20(2, 1)

        Opt_gm20(0, 0) = Opt_gm0120      ' 換算厚　前面
        Opt_gm20(0, 1) = Opt_gm0121
        Opt_gm20(1, 0) = Opt_gm0220      ' 換算厚　背面
        Opt_gm20(1, 1) = Opt_gm0221
        Opt_gm20(2, 0) = Opt_gm0320     ' 法線方向間隔
        Opt_gm20(2, 1) = Opt_gm0321

        ' The three rows of this 3-by-3 array line up with the three group boxes in Gpb_gm30.
        ReDim Opt_gm30(2, 2)
        Opt_gm30(0, 0) = Opt_gm0130       ' ブロック厚
        Opt_gm30(0, 1) = Opt_gm0131
        Opt_gm30(0, 2) = Opt_gm0132
        Opt_gm30(1, 0) = Opt_gm0230       ' ブロックの見掛比重
        Opt_gm30(1, 1) = Opt_gm0231
        Opt_gm30(1, 2) = Opt_gm0232
        Opt_gm30(2, 0) = Opt_gm0330       ' 海水の比重
        Opt_gm30(2, 1) = Opt_gm0331
        Opt_gm30(2, 2) = Opt_gm0332

        ReDim Gpb_gm30(2)
        Gpb_gm30(0) = Gpb_gm0020      ' ブロック厚
        Gpb_gm30(1) = Gpb_gm0022      ' ブロックの見掛比重
        Gpb_gm30(2) = Gpb_gm0024      ' 海水の比重

        ' New GARDENIA_GRID(1) {} creates two elements, indices 0 and 1, the same as ReDim (1).
        GridofPile = New GARDENIA_GRID(1) {}
        GridofPile(0) = GridofPile00
        GridofPile(1) = GridofPile01

        Gridof_Stn = New GARDENIA_GRID(2) {}
        Gridof_Stn(0) = GridofStn00
        Gridof_Stn(1) = GridofStn01
        Gridof_Stn(2) = GridofStn02

        Set_Grid_Pile(GridofPile(0))
        Set_Grid_Pile(GridofPile(1))
        For k As Integer = 0 To Gridof_Stn.Length - 1
            Set_Grid_Stn(Gridof_Stn(k))
        Next

        Pic_gm00 = New PictureBox(2) {}
        Pic_bm00 = New Graphics(2) {}
        Pic_gm00(0) = Pic_gm0000
        Pic_gm00(1) = Pic_gm0001
        Pic_gm00(2) = Pic_gm0002

        For k As Integer = 0 To Pic_gm00.Length - 1
            ' Each picture box gets a bitmap sized to its client area at this moment, and the
            ' Graphics for that bitmap is kept in Pic_bm00 for drawing. A box with zero width or
            ' height makes the Bitmap constructor throw.
            Pic_gm00(k).Image = New Bitmap(Pic_gm00(k).ClientRectangle.Width, Pic_gm00(k).ClientRectangle.Height)
            Pic_bm00(k) = Graphics.FromImage(Pic_gm00(k).Image)
        Next

        Opt_gm00 = New RadioButton(7) {}
        Opt_gm00(0) = Opt_gm0010
        Opt_gm00(1) = Opt_gm0011
        Opt_gm00(2) = Opt_gm0012
        Opt_gm00(3) = Opt_gm0013
        Opt_gm00(4) = Opt_gm0014
        Opt_gm00(5) = Opt_gm0015
        Opt_gm00(6) = Opt_gm0016
        Opt_gm00(7) = Opt_gm0017

        Chk_gm00 = New CheckBox(1, 1) {}
        Chk_gm00(0, 0) = Chk_gm0000
        Chk_gm00(0, 1) = Chk_gm0001
        Chk_gm00(1, 0) = Chk_gm0002
        Chk_gm00(1, 1) = Chk_gm0003

        GridofCmbLst = New GARDENIA_GRID(1, 1) {}
        GridofCmbLst(0, 0) = GridofCmbiList000
        GridofCmbLst(0, 1) = GridofCmbiList001
        GridofCmbLst(1, 0) = GridofCmbiList002
        GridofCmbLst(1, 1) = GridofCmbiList003
        For k As Integer = 0 To 1
            For m As Integer = 0 To 1
                ' The arguments are passed as (m, k), which is the reverse of the array's (k, m)
                ' index order.
                Set_Grid_CmbLst(GridofCmbLst(k, m), m, k)
            Next m
        Next k

    End Sub
    ''' <summary>
    ''' Fills the caption table Gr_Moji. Row 0 uses entries 0 to 16 and row 1 uses entries 0 to 12,
    ''' so Gr_Moji must already have at least that size. For example, sw = 5 gives the wave-crest
    ''' and wave-trough captions in both row 0 and row 1.
    ''' </summary>
    Public Sub Set_Gr_Moji(sw As Integer)

        If sw = 4 Then
            Gr_Moji(0, 0) = "残留水圧・港外側"
            Gr_Moji(0, 1) = "残留水圧・港内側"
        Else
            Gr_Moji(0, 0) = "波力・波の山"
            Gr_Moji(0, 1) = "波力・波の谷"
        End If
        Gr_Moji(0, 2) = "動水圧・港外側"
        Gr_Moji(0, 3) = "動水圧・港内側"
        Gr_Moji(0, 4) = "タイ材反力・永続"
        Gr_Moji(0, 5) = "タイ材反力・地震"
        Gr_Moji(0, 6) = "地震力・港外側"
        Gr_Moji(0, 7) = "地震力・港内側"
        Gr_Moji(0, 8) = "土圧－永続"
        Gr_Moji(0, 9) = "土圧－地震"
        Gr_Moji(0, 10) = "受働土圧"
        Gr_Moji(0, 11) = "接岸力"
        Gr_Moji(0, 12) = "牽引力"
        Gr_Moji(0, 13) = "その他外力No.01"
        Gr_Moji(0, 14) = "その他外力No.02"
        Gr_Moji(0, 15) = "その他外力No.03"
        Gr_Moji(0, 16) = "その他外力No.04"

        Gr_Moji(1, 0) = "自重"
        If sw = 0 Or sw = 5 Or sw = 6 Then
            Gr_Moji(1, 1) = "浮力・波の山"
            Gr_Moji(1, 2) = "浮力・波の谷"
        Else
            Gr_Moji(1, 1) = "浮力・永続"
            Gr_Moji(1, 2) = "浮力・永続"
        End If
        Gr_Moji(1, 3) = "浮力・地震"
        Gr_Moji(1, 4) = "揚圧力"
        Gr_Moji(1, 5) = "上載荷重・永続"
        Gr_Moji(1, 6) = "上載荷重・地震"
        Gr_Moji(1, 7) = "土圧・永続"
        Gr_Moji(1, 8) = "土圧・地震"
        Gr_Moji(1, 9) = "その他外力No.01"
        Gr_Moji(1, 10) = "その他外力No.02"
        Gr_Moji(1, 11) = "その他外力No.03"
        Gr_Moji(1, 12) = "その他外力No.04"
    End Sub
    ''' <summary>
    ''' Writes VerCheckFlag with CStr so that Load can read it back with CBool, calls the
    ''' recent-file routines, and then ends the license session according to NetMode. For NetMode 1
    ''' it logs out. For 2 or 99, it acts only when SP_MODE &gt; 0. For any other mode it only
    ''' changes the directory.
    ''' </summary>
    Private Sub frmMain_FormClosed(ByVal sender As System.Object, _
                 ByVal e As System.Windows.Forms.FormClosedEventArgs) _
                 Handles Me.FormClosed
        Dim SNDFLG As Boolean
        Dim LMDCNT As Long
        Dim LMDINF As String = ""
        '----- VerCheckFlagをレジストリに登録 -----
        SaveSetting("GALDEREN_SI2X", "Settings", "VerCheckFlag", CStr(g_VerCheckFlag))
        GetRecentFile()
        GetRecentFile_Imp()

        ' The current directory is switched to GALDEREN_PATH so that the relative name NetKey.DAT below
        ' resolves there.
        ChDrive(GALDEREN_PATH)
        ChDir(GALDEREN_PATH)
        If NetMode = 1 Then
            SP_MODE = funLogout()
            Exit Sub
        ElseIf NetMode = 2 Or NetMode = 99 Then
            If SP_MODE > 0 Then
                If NetMode = 2 Then
                    'WebLicense 終了処理
                    SP_MODE = g_WebLicense.logout(218, "WKYJ2", Srial_No, g_UserID, g_UserPass, g_UserName)
                    If g_WebLicense.lock(218, "WKYJ2", Srial_No, g_UserID, g_UserPass, g_UserName) Then
                        SNDFLG = g_WebLicense.hms(218, "WKYJ2", Srial_No, g_UserID, g_UserPass, g_UserName, LMDCNT, LMDINF, g_ModeFlag)
                        ' NetKey_Create("0") runs only when hms returned True and LMDCNT is below
                        ' 600; in every other case the handler falls through to the final Exit
                        ' Sub.
                        If SNDFLG And LMDCNT < 600 Then
                            '通信がおこなわれていれば、NetWork接続はない
                            NetKey_Create("0")
                            Exit Sub
                        End If
                    ElseIf SP_MODE = 1 And Dir("NetKey.DAT") <> "" Then
                        Kill("NetKey.DAT")
                    End If
                Else
                    ' Reached only when NetMode = 99, and SNDFLG has not been assigned on this
                    ' path, so NetKey_Limit receives False.
                    NetKey_Create(NetKey_Limit(SNDFLG))
                End If
            End If
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' No prompt appears in automatic mode or when SP_MODE is -1. Otherwise the data is checked and
    ''' SaveCheck asks the user; a vbCancel result keeps the form open, so FormClosed does not run.
    ''' </summary>
    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim idx As Integer
        If AUTO_SW Then
            Exit Sub
        End If
        If SP_MODE = -1 Then
            Exit Sub
        End If

        ChkGALDERENData()
        idx = SaveCheck()
        If idx = vbCancel Then
            e.Cancel = True
            Exit Sub
        End If
        e.Cancel = False
    End Sub
    '================================================================
    '    フォーム初期化
    '================================================================

    '    --- 初期処理 -----------------------------------------------
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim PathName As String

        PathName = ""

        'ドラッグ＆ドロップイベントハンドラ追加
        AddHandlerToRadioButtons(Me)
        AddHandlerToDragEvent(Me)

        FState.CAL = 0
        FState.Dirty = 0

        ' Deletes leftover files that match these patterns in the current directory. Dir is
        ' checked first because Kill raises an error when nothing matches.
        If Dir("*.pfm") <> "" Then
            Kill("*.pfm")
        End If
        If Dir("*.pdt") <> "" Then
            Kill("*.pdt")
        End If
        If Dir("*.pfa") <> "" Then
            Kill("*.pfa")
        End If
        If Dir("*.pza") <> "" Then
            Kill("*.pza")
        End If
        If Dir("Z*.pzk") <> "" Then
            Kill("Z*.pzk")
        End If

        ' The license objects are created before the registry reads and before Chk_Protect_Attest,
        ' which comes right after those reads.
        g_WebLicense = New GARDENIALicense2.Class1()
        oSuperPro = New Superpro()

        '----- 会社名取得 -----
        g_UserName = GetRegValue("Software\GARDENIA Applications\GARDENIALicense2", "NAME")
        g_UserID = GetRegValue("Software\GARDENIA Applications\GARDENIALicense2\GALDEREN_SI", "UID")
        g_PDC = GetRegWORD("Software\GARDENIA Applications\GARDENIALicense2\GALDEREN_SI", "PDC")
        g_UserPass = GetRegValue("Software\GARDENIA Applications\GARDENIALicense2\GALDEREN_SI", "PKEY")
        g_UserPcno = GetRegValue("Software\GARDENIA Applications\GARDENIALicense2", "PCNO")
        Chk_Protect_Attest(Me)

        frmMainName = "鋼管式・矢板式上部工2 Ver" + SYSTEM_VER + " - "
        galderen_newName = frmMainName + "無題"
        ' The default "False" gives False on first run, before FormClosed has ever written the
        ' setting.
        g_VerCheckFlag = CBool(GetSetting("GALDEREN_SI2X", "Settings", "VerCheckFlag", "False"))
        MenuItem_NewVer.Checked = g_VerCheckFlag

        '最後に使われたファイル
        GetRecentFile()
        GetRecentFile_Imp()

        File_Open_New()

        '最後に使われたファイル
        If RecentFile(1).Text <> "" Then
            GetFilePath(RecentFile(1).Text, GALDEREN_FPath, PathName)
        End If

        If RecentImpFile(1).Text <> "" Then
            GetFilePath(RecentImpFile(1).Text, GALDEREN_FI_Pth, PathName)
        End If
        SelPtnB = -1
        HrGRow = 0

        '港湾計算式（作用外力の算定）
        For k As Integer = 0 To 1
            ' HCm is initialized again here, even though Set_Control already did so.
            HCm(k).Init()
        Next
        CmbN50b = 0

        For k As Integer = 0 To 1
            For m As Integer = 0 To 1
                chKMWS(k, m) = False
            Next
        Next

        ' Checking button 0 raises CheckedChanged, which shows the first page through
        ' Set_Tool_Bt_Click.
        ToolBt(0).Checked = True
        ' The window holds the pages above the status bar, however the fonts have scaled them.
        Me.ClientSize = New Size(Me.ClientSize.Width, Math.Max(Me.ClientSize.Height, Tab_gm.Max(Function(t) t.Bottom) + StatusStrip1.Height))

        Me.StartPosition = FormStartPosition.CenterScreen

    End Sub
    ''' <summary>
    ''' idx comes from the button name; for example, "Tool_Bt4" with Mid(..., 8) gives "4", so idx
    ''' is 3.
    ''' </summary>
    Private Sub Tool_Bt1_CheckedChanged(sender As Object, e As EventArgs) Handles Tool_Bt1.CheckedChanged _
                , Tool_Bt2.CheckedChanged _
                , Tool_Bt3.CheckedChanged _
                , Tool_Bt4.CheckedChanged _
                , Tool_Bt5.CheckedChanged _
                , Tool_Bt6.CheckedChanged
        Dim idx As Integer
        idx = Val(Mid(sender.name, 8)) - 1
        ' While Chk_GALDEREN_Tab_Data reports nonzero, any tab other than the first is refused and the
        ' first tab's button is checked again.
        If Chk_GALDEREN_Tab_Data() <> 0 And idx <> 0 Then
            ToolBt(idx).Checked = False
            ToolBt(0).Enabled = True
            ToolSt(0).Enabled = True
            ToolBt(0).Checked = True
        End If
        ChkGALDERENData()

        ' The handler also runs when the button was unchecked while its page is still active, so
        ' Set_Tool_Bt_Click can check the button again; at least one page therefore always stays
        ' selected.
        If ToolBt(idx).Checked OrElse ToolBL(idx) Then
            Set_Tool_Bt_Click(idx)
            Msg_gm(idx, 0, 0)
        End If

    End Sub
    ''' <summary>
    ''' Runs alongside CheckedChanged and shows the message for the clicked page.
    ''' </summary>
    Private Sub Tool_Bt1_Click(sender As Object, e As EventArgs) Handles Tool_Bt1.Click _
            , Tool_Bt2.Click _
            , Tool_Bt3.Click _
            , Tool_Bt4.Click _
            , Tool_Bt5.Click _
            , Tool_Bt6.Click

        Dim idx As Integer

        idx = Val(Mid(sender.name, 8)) - 1
        Msg_gm(idx, 0, 0)
    End Sub
    ''' <summary>
    ''' The first branch runs only for a button that is checked and whose page is not yet active. It
    ''' hides all pages, unchecks the other buttons, then shows this page and loads its data with
    ''' SetTabData. Clicking the active button again unchecks it, and the second branch checks it
    ''' once more, so the buttons behave like a radio group.
    ''' </summary>
    Private Sub Set_Tool_Bt_Click(ByVal Index As Integer)

        If ToolBt(Index).Checked And ToolBt(Index).Checked = Not ToolBL(Index) Then
            ToolBL(Index) = True
            For k As Integer = 0 To 5
                Tab_gm(k).Enabled = False
                Tab_gm(k).Visible = False
                If Index <> k Then
                    ' ToolBL(k) is cleared before the uncheck, so the CheckedChanged event raised
                    ' for button k finds the button unchecked and its page inactive, and does
                    ' nothing.
                    ToolBL(k) = False
                    ToolBt(k).Checked = False
                End If
            Next
            Tab_gm(Index).Enabled = True
            Tab_gm(Index).Visible = True
            Tab_gm(Index).Focus()
            SetTabData(Index)

            Tab_gm(Index).Enabled = True
            Tab_gm(Index).Visible = True

            ' Records the shown page; Load sets it to -1 before any page is chosen.
            SelPtnB = Index

        ElseIf ToolBt(Index).Checked = False And ToolBL(Index) Then
            ToolBt(Index).Checked = True
        End If
    End Sub

    Private Sub MenuItem_Input001_Click(sender As Object, e As EventArgs) Handles MenuItem_Input001.Click _
            , MenuItem_Input002.Click _
            , MenuItem_Input003.Click _
            , MenuItem_Input004.Click _
            , MenuItem_Input005.Click _
            , MenuItem_Input006.Click

        Dim Index As Integer
        ' For example, "MenuItem_Input003" with Mid(..., 16) gives "03", so Index is 2. Setting
        ' Checked then takes the CheckedChanged path; if the button is already checked, no event
        ' fires and nothing changes.
        Index = Val(Mid(sender.name, 16)) - 1

        ToolBt(Index).Checked = True

    End Sub

    Private Sub Set_Grid_Pile(ByVal grd As GARDENIA_GRID)
        grd.Set_GridofRowCount_TxtAll(1)

        grd.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        grd.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        grd.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        grd.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        grd.BorderStyle = BorderStyle.None
    End Sub
    ''' <summary>
    ''' Width is 90 + 80 = 170, or 187 when n &gt; 5; height is always 24 + 105 = 129, whatever the
    ''' value of n.
    ''' </summary>
    Private Sub Set_Grid_Pile_Size(ByVal grd As GARDENIA_GRID, ByVal n As Integer)
        Dim i As Integer
        Dim H, W As Single
        grd.RowCount = n
        grd.RowHeadersWidth = 90
        grd.ColumnHeadersHeight = 24
        grd.Columns(0).Width = 80
        grd.TopLeftHeaderCell.Value = "鋼材列"
        grd.Columns(0).HeaderCell.Value = "列位置(m)"
        grd.Columns(0).DefaultCellStyle.Font = moFnt

        H = grd.ColumnHeadersHeight
        W = grd.RowHeadersWidth + grd.Columns(0).Width
        For i = 0 To grd.RowCount - 1
            grd.Rows(i).Height = 21
            grd.Rows(i).HeaderCell.Value = CStr(i + 1) + "列目"
            grd.Rows(i).Visible = True
        Next

        grd.Set_KetaMoji(0, "#0.000", True)

        grd.Set_CellColorSelected(Color.Black, Color.White)

        If (n > 5) Then
            W = W + 17
        End If
        H = H + 105
        grd.Width = W
        grd.Height = H
    End Sub


End Class
End Namespace
