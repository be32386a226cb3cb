Imports System.IO.Compression
Imports System.Reflection
Imports System.Text

''' <summary>
''' The file jobs: New, Open (.ykz and the older .galderen), Save and Save As, the recent-file
''' lists, Import of a .iyk, drag-and-drop and the load-combination .cmb files. The file dialogs
''' are answered as a user does: the name typed into the dialog and Open/Save pressed. The recent
''' lists live in the user's settings; each test puts back what was there.
''' </summary>
Public Class FileTests
    Implements IDisposable

    Private Shared ReadOnly SJIS As Encoding = Encoding.GetEncoding("Shift_JIS")
    Private ReadOnly savedLists As New Dictionary(Of String, Object)

    Public Sub New()
        For Each key As String In {ThisKey, ThisKey_Imp}
            savedLists(key) = GetAllSettings(ThisApp, key)
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        OnModal = Nothing
        Answer = MsgBoxResult.Ok
        For Each key As String In savedLists.Keys
            Try
                DeleteSetting(ThisApp, key)
            Catch ex As Exception
            End Try
            Dim list As Object = savedLists(key)
            If list IsNot Nothing Then
                For i As Integer = 0 To UBound(list)
                    SaveSetting(ThisApp, key, list(i, 0), list(i, 1))
                Next
            End If
        Next
    End Sub

    ''' <summary>
    ''' Answers the program's next file dialogs in turn (Nothing presses Cancel). Mono's file
    ''' dialogs are forms of their own, shown modally.
    ''' </summary>
    Private Shared Sub ChooseFiles(ParamArray names As String())
        Dim queue As New Queue(Of String)(names)
        Dim busy As Boolean
        OnModal = Function(m)
                      If m.GetType().Name <> "DialogForm" Then Return False
                      If busy Then Return True
                      busy = True
                      Dim name As String = queue.Dequeue()
                      Dim hidden As EventHandler = Nothing
                      hidden = Sub(s, e)
                                   busy = m.Visible
                                   If Not busy Then RemoveHandler m.VisibleChanged, hidden
                               End Sub
                      AddHandler m.VisibleChanged, hidden
                      m.BeginInvoke(New MethodInvoker(
                          Sub()
                              If name Is Nothing Then
                                  m.Controls.OfType(Of Button)().First(Function(b) b.Text = "Cancel").PerformClick()
                              Else
                                  m.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle <> ComboBoxStyle.DropDownList).Text = name
                                  m.Controls.OfType(Of Button)().First(Function(b) b.Text = "Open" OrElse b.Text = "Save").PerformClick()
                              End If
                          End Sub))
                      Return True
                  End Function
    End Sub

    ''' <summary>The main window after File > New: the template's data, nothing changed.</summary>
    Private Shared Function NewProject() As frmMain
        Dim f As frmMain = MainForm()
        OnUI(Sub() f.MenuItem_New.PerformClick())
        Return f
    End Function

    ''' <summary>A design file written by the program's own writer (sw 0 data, 1 results).</summary>
    Private Shared Sub WriteDesign(fileName As String, sw As Integer, name As String, length As Double)
        Dim d As GALDEREN_data = GALDERENData
        d.khn.Name = name
        d.khn.B_Length = length
        SaveFileAs(fileName, sw, d)
    End Sub

    ''' <summary>A .ykz as the program packs it: the work folder's data file and result file.</summary>
    Private Shared Function MakeYkz(dir As String, title As String, name As String, length As Double) As String
        Dim work As String = TempDir()
        WriteDesign(work & "GALDEREN_Data.txt", 0, name, length)
        WriteDesign(work & "Cal_Data.txt", 1, name, length)
        File.WriteAllText(work & "Dmg_Data.txt", "result " & name, SJIS)
        ZipFile.CreateFromDirectory(work, dir & title & ".ykz")
        Return dir & title & ".ykz"
    End Function

    ''' <summary>
    ''' A .iyk in the layout OpenFileAs_Import reads (comma-separated, Shift-JIS): structure type 3,
    ''' two piles in the perpendicular direction, one load combination ticked in each direction
    ''' and one distributed load. badLine replaces that line (1-based) with "1,0".
    ''' </summary>
    Private Shared Function MakeIyk(dir As String, title As String, Optional badLine As Integer = 0) As String
        Dim lines As New List(Of String) From {
            "取込桟橋", "3", "0,1,0,0,0,0,0,1", "1,0,0,1",
            "12.0", "8.5", "3.0", "2.5", "1.5", "0.5", "0.4", "5.0", "-20.0",
            "2", "1.5", "6.5", "$荷重の組み合わせ"}
        Dim row = Function(tick As Integer) String.Join(",", Enumerable.Range(0, 18).Select(Function(c) If(c = tick, "1", "0")))
        For d As Integer = 0 To 3
            lines.Add("$方向" & d)
            For r As Integer = 0 To 5
                lines.Add(row(If(r = 0, d, -1)))
            Next
            For r As Integer = 0 To 3
                lines.Add(row(If(r = 1, d + 4, -1)))
            Next
        Next
        lines.Add("$作用力")
        For k As Integer = 0 To 1
            lines.AddRange({"$水平方向", "$", "1", "1", "13,作用力A" & k, "1", "0.0,10.0,5.0,12.0", "0", "$鉛直方向", "0"})
        Next
        lines.AddRange({"0", "0", "$疲労限界", "0"})
        If badLine > 0 Then lines(badLine - 1) = "1,0"
        File.WriteAllLines(dir & title & ".iyk", lines, SJIS)
        Return dir & title & ".iyk"
    End Function

    ''' <summary>
    ''' Drags files onto the basic-conditions page as the window's drag events see it: DragEnter
    ''' decides the effect, and DragDrop follows only when it allows the copy.
    ''' </summary>
    Private Shared Function Drop(f As frmMain, ParamArray names As String()) As DragDropEffects
        Return OnUI(Function()
                        Dim target As Control = f.Tab_C000
                        Dim data As New DataObject(DataFormats.FileDrop, names)
                        Dim e As New DragEventArgs(data, 0, 10, 10, DragDropEffects.Copy Or DragDropEffects.Move, DragDropEffects.None)
                        Dim raise = Sub(name As String) GetType(Control).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {e})
                        raise("OnDragEnter")
                        If e.Effect = DragDropEffects.Copy Then raise("OnDragDrop")
                        Return e.Effect
                    End Function)
    End Function

    <Fact>
    Public Sub New_MenuLoadsTemplateOverChangedInput()
        Dim f As frmMain = NewProject()
        Dim templateName As String = GALDERENData.khn.Name
        OnUI(Sub()
                 f.Txt_gm0000.Text = "変更した名称"
                 f.Txt_gm0001.Text = "99.5"
                 ' the last project's results in the work folder
                 File.WriteAllText(GALDEREN_CPATH & "Cal_Data.txt", "old results")
                 f.MenuItem_New.PerformClick()
             End Sub)
        Assert.Empty(Directory.GetFiles(GALDEREN_CPATH))
        Assert.Equal(templateName, GALDERENData.khn.Name)
        Assert.Equal(templateName, f.Txt_gm0000.Text)
        Assert.NotEqual("99.500", f.Txt_gm0001.Text)
        Assert.Equal(galderen_newName, f.Text)
        Assert.Equal(GALDEREN_PATH & "\DATA", GALDEREN_FPath)
        Assert.Equal(1, GALDEREN_Chk.sw_CAL)
        Assert.Equal(0, FState.Dirty)
    End Sub

    <Fact>
    Public Sub Open_Ykz_FromMenuUnpacksAndShowsIt()
        Dim f As frmMain = NewProject()
        Dim dir As String = TempDir()
        Dim ykz As String = MakeYkz(dir, "桟橋A", "開くテスト", 23.25)
        ChooseFiles(ykz)
        OnUI(Sub() f.MenuItem_Open.PerformClick())
        Assert.Equal("開くテスト", GALDERENData.khn.Name)
        Assert.Equal(23.25, GALDERENData.khn.B_Length)
        Assert.Equal("開くテスト", f.Txt_gm0000.Text)
        Assert.Equal("23.250", f.Txt_gm0001.Text)
        Assert.Equal(frmMainName & "桟橋A", f.Text)
        ' The results packed with it are read, and the work folder holds the unpacked files.
        Assert.Equal(0, GALDEREN_Chk.sw_CAL)
        Assert.Equal("result 開くテスト", File.ReadAllText(GALDEREN_CPATH & "Dmg_Data.txt", SJIS))
        Assert.Equal(ykz, f.MenuItem_RecentFile02.Text)
    End Sub

    <Fact>
    Public Sub Open_GalderenFromMenuTakesItsResultFiles()
        Dim f As frmMain = NewProject()
        Dim dir As String = TempDir()
        WriteDesign(dir & "旧形式.galderen", 0, "旧データ", 31.5)
        WriteDesign(dir & "旧形式.cal", 1, "旧データ", 31.5)
        File.WriteAllText(dir & "旧形式.dmg", "old result", SJIS)
        ChooseFiles(dir & "旧形式.galderen")
        OnUI(Sub() f.MenuItem_Open.PerformClick())
        Assert.Equal("旧データ", GALDERENData.khn.Name)
        Assert.Equal("31.500", f.Txt_gm0001.Text)
        Assert.Equal(frmMainName & "旧形式", f.Text)
        Assert.Equal(0, GALDEREN_Chk.sw_CAL)
        Assert.Equal("old result", File.ReadAllText(GALDEREN_CPATH & "Dmg_data.txt", SJIS))
        Assert.Equal(1, ZIP_SW)
    End Sub

    <Fact>
    Public Sub SaveAs_ThenSave_WritesYkzThatOpensWithTheSameInput()
        ' Save and Save As are disabled in evaluation mode: this begins behind the licence check,
        ' with what their menu handlers call after it.
        Dim f As frmMain = NewProject()
        Dim ykz As String = TempDir() & "保存テスト.ykz"
        ChooseFiles(ykz)
        Dim saved As Boolean = OnUI(Function()
                                        f.Txt_gm0000.Text = "保存した名称"
                                        f.Txt_gm0001.Text = "17.125"
                                        f.ChkGALDERENData()
                                        Return File_SaveAs()
                                    End Function)
        Assert.True(saved)
        Assert.Equal(frmMainName & "保存テスト", f.Text)
        ' Save of a titled project writes the same file again, with no dialog.
        OnUI(Sub()
                 f.Txt_gm0001.Text = "18.5"
                 f.ChkGALDERENData()
                 ' A point load among the permanent fatigue loads, with no distributed load.
                 GALDERENData.GHR.GPos_V(0).npS = 1 : GALDERENData.GHR.GPos_V(0).ys(0) = 2.5 : GALDERENData.GHR.GPos_V(0).Pk(0) = 30
                 File_Save()
                 f.MenuItem_New.PerformClick()
             End Sub)
        Assert.NotEqual(18.5, GALDERENData.khn.B_Length)
        ChooseFiles(ykz)
        OnUI(Sub() f.MenuItem_Open.PerformClick())
        Assert.Equal("保存した名称", GALDERENData.khn.Name)
        Assert.Equal(18.5, GALDERENData.khn.B_Length)
        Assert.Equal("18.500", f.Txt_gm0001.Text)
        Assert.Equal({1.0, 2.5, 30.0}, {GALDERENData.GHR.GPos_V(0).npS, GALDERENData.GHR.GPos_V(0).ys(0), GALDERENData.GHR.GPos_V(0).Pk(0)})
        ' The reopened data writes out exactly as it was saved.
        Dim again As String = TempDir() & "again.txt"
        SaveFileAs(again, 0, GALDERENData)
        Using zip As ZipArchive = ZipFile.OpenRead(ykz), r As New StreamReader(zip.GetEntry("GALDEREN_Data.txt").Open(), SJIS)
            Assert.Equal(r.ReadToEnd(), File.ReadAllText(again, SJIS))
        End Using
    End Sub

    <Fact>
    Public Sub SaveAs_OntoExistingFile_NoAsksAgainAndCancelStops()
        Dim f As frmMain = NewProject()
        Dim dir As String = TempDir()
        File.WriteAllText(dir & "既存.ykz", "old")
        ' No: the dialog comes again and the other name is taken; the existing file is kept.
        Answer = MsgBoxResult.No
        ChooseFiles(dir & "既存.ykz", dir & "別名.ykz")
        Assert.True(OnUI(Function() File_SaveAs()))
        Assert.Contains(Messages, Function(m) m.Contains("既存の［") AndAlso m.Contains("に上書きしますか？"))
        Assert.Equal("old", File.ReadAllText(dir & "既存.ykz"))
        Assert.True(File.Exists(dir & "別名.ykz"))
        Assert.Equal(frmMainName & "別名", f.Text)
        ' Cancel: nothing is written and the title stays.
        Answer = MsgBoxResult.Cancel
        ChooseFiles(dir & "既存.ykz")
        Assert.False(OnUI(Function() File_SaveAs()))
        Assert.Equal("old", File.ReadAllText(dir & "既存.ykz"))
        Assert.Equal(frmMainName & "別名", f.Text)
    End Sub

    <Fact>
    Public Sub SaveAs_KeepsTheProjectsResults()
        Dim f As frmMain = NewProject()
        Dim dir As String = TempDir()
        ChooseFiles(MakeYkz(dir, "計算済", "結果あり", 9.0))
        OnUI(Sub() f.MenuItem_Open.PerformClick())
        Assert.Equal(0, GALDEREN_Chk.sw_CAL)
        ChooseFiles(dir & "計算済の写し.ykz")
        Assert.True(OnUI(Function() File_SaveAs()))
        ' The copy holds the results, and they stay shown as there.
        Using zip As ZipArchive = ZipFile.OpenRead(dir & "計算済の写し.ykz")
            Assert.NotNull(zip.GetEntry("Cal_Data.txt"))
        End Using
        Assert.Equal(0, GALDEREN_Chk.sw_CAL)
    End Sub

    <Fact>
    Public Sub RecentFiles_NewestFirstKeptInSettingsAndReopened()
        ' The recent-file items are disabled in evaluation mode: this begins behind the licence
        ' check, with the items' handler.
        Dim f As frmMain = NewProject()
        Dim dir As String = TempDir()
        Dim a As String = MakeYkz(dir, "最近A", "A", 1.0)
        Dim b As String = MakeYkz(dir, "最近B", "B", 2.0)
        OnUI(Sub()
                 File_Open(1, a)
                 File_Open(1, b)
             End Sub)
        Assert.Equal(b, f.MenuItem_RecentFile02.Text)
        Assert.Equal(a, f.MenuItem_RecentFile03.Text)
        Assert.Equal(b, GetSetting(ThisApp, ThisKey, "RecentFile1"))
        Assert.Equal(a, GetSetting(ThisApp, ThisKey, "RecentFile2"))
        ' The second item reopens A, which moves to the top.
        Dim handler As MethodInfo = GetType(frmMain).GetMethod("MenuItem_RecentFile01_Click", BindingFlags.NonPublic Or BindingFlags.Instance)
        OnUI(Sub() handler.Invoke(f, {f.MenuItem_RecentFile03, EventArgs.Empty}))
        Assert.Equal("A", GALDERENData.khn.Name)
        Assert.Equal(frmMainName & "最近A", f.Text)
        Assert.Equal(a, f.MenuItem_RecentFile02.Text)
        Assert.Equal(b, f.MenuItem_RecentFile03.Text)
        ' The next start reads the list back in the same order.
        OnUI(Sub()
                 f.MenuItem_RecentFile02.Text = ""
                 f.MenuItem_RecentFile03.Text = ""
                 GetRecentFile()
             End Sub)
        Assert.Equal(a, f.MenuItem_RecentFile02.Text)
        Assert.Equal(b, f.MenuItem_RecentFile03.Text)
    End Sub

    <Fact>
    Public Sub Open_MissingFile_SaysSoAndKeepsTheProject()
        Dim f As frmMain = NewProject()
        Dim dir As String = TempDir()
        Dim title As String = f.Text
        For Each missing As String In {dir & "無い.ykz", dir & "無い.galderen"}
            Dim seen As Integer = Messages.Count
            Assert.Equal(1, OnUI(Function() CInt(File_Open(1, missing))))
            Assert.Equal({"ファイルが見つかりません"}, Messages.Skip(seen))
            Assert.Equal(title, f.Text)
        Next
    End Sub

    <Fact>
    Public Sub Import_IykFillsTheScreensAndTheRecentImports()
        ' Import and its recent list are disabled in evaluation mode: this begins behind the
        ' licence check, with what the menu handler calls after it.
        Dim f As frmMain = NewProject()
        Dim iyk As String = MakeIyk(TempDir(), "取込")
        ChooseFiles(iyk)
        OnUI(Sub()
                 File_Open_Import(0, "")
                 f.Set_FileOpen_Form()
             End Sub)
        With GALDERENData
            Assert.Equal("取込桟橋", .khn.Name)
            Assert.Equal(3, .khn.sww)
            Assert.Equal(1, .Clj.sw_Genk(6))
            Assert.Equal(1, .khn.Sw_KntP_Hk(1, 1))
            Assert.Equal(0.4, .khn.Jobu_sp2)
            Assert.Equal({1.5, 6.5}, {.khn.HK(0).KuiPos(0), .khn.HK(0).KuiPos(1)})
            ' 12 m at 5 m spacing: three piles in the parallel direction, 1 m from the end.
            Assert.Equal(3, .khn.KuiNum(1))
            Assert.Equal({1.0, 6.0, 11.0}, .khn.HK(1).KuiPos.Take(3).Select(Function(x) Math.Round(x, 9)))
            Assert.Equal(1, .KMWS(3, 2).Kke(0, 2))
            Assert.Equal(1, .KMWS(3, 3).Kss(1, 7))
            Assert.Equal("作用力A0", .Clj.KT_Name(0, 0))
            Assert.Equal(12.0, .jbk(1).GPos_H(13).Qj(0))
        End With
        Assert.Equal("取込桟橋", f.Txt_gm0000.Text)
        Assert.Equal("12.000", f.Txt_gm0001.Text)
        Assert.True(f.Opt_gm00(3).Checked)
        Assert.Equal(frmMainName & "取込", f.Text)
        Assert.Equal(iyk, f.MenuItem_RecentImpFileToolStrip01.Text)
        ' The recent-import item reads the same file again.
        Dim handler As MethodInfo = GetType(frmMain).GetMethod("RecentImpFileToolStripMenuItem00_Click", BindingFlags.NonPublic Or BindingFlags.Instance)
        OnUI(Sub()
                 f.MenuItem_New.PerformClick()
                 handler.Invoke(f, {f.MenuItem_RecentImpFileToolStrip01, EventArgs.Empty})
             End Sub)
        Assert.Equal("取込桟橋", f.Txt_gm0000.Text)
        Assert.Equal(frmMainName & "取込", f.Text)
    End Sub

    <Fact>
    Public Sub Import_BadLine_StopsThereKeepingTheRest()
        Dim f As frmMain = NewProject()
        Dim length As Double = GALDERENData.khn.B_Length
        ' Line 4 should hold four switches; with two the read stops after them.
        Dim iyk As String = MakeIyk(TempDir(), "不正", 4)
        OnUI(Sub()
                 File_Open_Import(1, iyk)
                 f.Set_FileOpen_Form()
             End Sub)
        Assert.Equal("取込桟橋", GALDERENData.khn.Name)
        Assert.Equal(3, GALDERENData.khn.sww)
        Assert.Equal(1, GALDERENData.khn.Sw_KntP_Hk(0, 0))
        Assert.Equal(length, GALDERENData.khn.B_Length)
        Assert.Equal(frmMainName & "不正", f.Text)
    End Sub
    <Fact>
    Public Sub DragDrop_OpensYkzAndImportsIyk()
        Dim f As frmMain = NewProject()
        Dim dir As String = TempDir()
        Dim seen As Integer = Messages.Count
        ' Unsaved changes: in evaluation mode a drop asks no save question, as Open doesn't.
        OnUI(Sub() f.Txt_gm0000.Text = "未保存の変更")
        Assert.Equal(DragDropEffects.Copy, Drop(f, MakeYkz(dir, "ドロップ", "落とした", 4.5)))
        Assert.DoesNotContain(Messages.Skip(seen), Function(m) m.Contains("保存しますか"))
        Assert.Equal("落とした", GALDERENData.khn.Name)
        Assert.Equal("落とした", f.Txt_gm0000.Text)
        Assert.Equal(frmMainName & "ドロップ", f.Text)
        Assert.Equal(DragDropEffects.Copy, Drop(f, MakeIyk(dir, "取込ドロップ")))
        Assert.Equal("取込桟橋", f.Txt_gm0000.Text)
        Assert.Equal(frmMainName & "取込ドロップ", f.Text)
    End Sub

    <Fact>
    Public Sub DragDrop_TakesGalderenAndRefusesOtherFiles()
        Dim f As frmMain = NewProject()
        Dim dir As String = TempDir()
        WriteDesign(dir & "旧ドロップ.galderen", 0, "旧形式を落とした", 7.25)
        Assert.Equal(DragDropEffects.Copy, Drop(f, dir & "旧ドロップ.galderen"))
        Assert.Equal("旧形式を落とした", f.Txt_gm0000.Text)
        Assert.Equal(frmMainName & "旧ドロップ", f.Text)
        ' Another extension, or more than one file, is not taken.
        File.WriteAllText(dir & "メモ.txt", "x")
        Assert.Equal(DragDropEffects.None, Drop(f, dir & "メモ.txt"))
        Assert.Equal(DragDropEffects.None, Drop(f, dir & "旧ドロップ.galderen", dir & "旧ドロップ.galderen"))
        Assert.Equal(frmMainName & "旧ドロップ", f.Text)
    End Sub

    ''' <summary>
    ''' The load-combination page of the perpendicular direction, horizontal, opened as a user
    ''' does: that direction ticked on the basic-conditions page, then Input > load combinations.
    ''' </summary>
    Private Shared Function CombinationPage(f As frmMain) As TabPage
        Return OnUI(Function()
                        f.Chk_gm00(0, 0).Checked = True
                        f.MenuItem_Input004.PerformClick()
                        Return Global.My.MyProject.Forms.frmM_KMSkju.Tab_C003.TabPages(0)
                    End Function)
    End Function

    <Fact>
    Public Sub CombinationFile_SavedCmbLoadsBack()
        Dim f As frmMain = NewProject()
        ' The last structure type, 胸壁・防潮堤.
        OnUI(Sub() f.Opt_gm0017.Checked = True)
        Dim page As TabPage = CombinationPage(f)
        Dim cmb As String = TempDir() & "組合せ.cmb"
        Dim sww As Integer = GALDERENData.khn.sww
        Dim ultimate As GARDENIA_GRID = CType(page.Controls.Find("GridofCombi000", True)(0), GARDENIA_GRID)
        ' The save button lies above the main window's status bar, where the user can press it.
        Dim save As Button = CType(page.Controls.Find("Btn_gm0310", True)(0), Button)
        Assert.True(OnUI(Function() f.RectangleToClient(save.RectangleToScreen(save.ClientRectangle)).Bottom <= f.StatusStrip1.Top))
        ChooseFiles(cmb)
        OnUI(Sub()
                 ultimate.ImgValue(1, 2) = True
                 CType(page.Controls.Find("Btn_gm0310", True)(0), Button).PerformClick()
             End Sub)
        Assert.Equal(1, GALDERENData.KMWS(sww, 0).Kke(1, 2))
        Dim lines As String() = File.ReadAllLines(cmb, SJIS)
        Assert.Equal(1 + 4 * (1 + 8 + 5), lines.Length)
        Assert.Equal(ValToStr(7, "0", 11) & "     $胸壁・防潮堤", lines(0))
        ' The tick is taken away, and loading the file puts it back on the grid.
        ChooseFiles(cmb)
        OnUI(Sub()
                 GALDERENData.KMWS(sww, 0).Kke(1, 2) = 0
                 Global.My.MyProject.Forms.frmM_KMSkju.SetTabData_KWS()
                 Assert.False(CBool(ultimate.ImgValue(1, 2)))
                 CType(page.Controls.Find("Btn_gm0300", True)(0), Button).PerformClick()
             End Sub)
        Assert.Equal(1, GALDERENData.KMWS(sww, 0).Kke(1, 2))
        Assert.True(CBool(ultimate.ImgValue(1, 2)))
    End Sub

    <Fact>
    Public Sub CombinationFile_OfAnotherStructureTypeIsRefused()
        Dim f As frmMain = NewProject()
        Dim page As TabPage = CombinationPage(f)
        Dim sww As Integer = GALDERENData.khn.sww
        Dim other As Integer = (sww + 1) Mod 7
        Dim cmb As String = TempDir() & "別構造.cmb"
        Dim lines As New List(Of String) From {ValToStr(other, "0", 11) & "     $別の構造物"}
        For d As Integer = 0 To 3
            lines.Add("$方向")
            For Each state As Integer In {7, 4}
                lines.Add("$限界")
                For r As Integer = 1 To state
                    lines.Add(String.Concat(Enumerable.Repeat("    1", 18)))
                Next
            Next
        Next
        File.WriteAllLines(cmb, lines, SJIS)
        Dim before As Integer = GALDERENData.KMWS(sww, 0).Kke(0, 0)
        ChooseFiles(cmb)
        OnUI(Sub() CType(page.Controls.Find("Btn_gm0300", True)(0), Button).PerformClick())
        Assert.Contains("選択したファイルは別の構造物で現在、選択している構造物の組み合わせとは異なるデータなので開けません", Messages)
        Assert.Equal(before, GALDERENData.KMWS(sww, 0).Kke(0, 0))
        Assert.Equal(0, GALDERENData.KMWS(other, 0).Kke(0, 0))
    End Sub
End Class
