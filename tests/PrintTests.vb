''' <summary>
''' Print (File > Print), beginning behind its licence check: on CalcData's structure, calculated
''' behind the check, Print_Main deletes the old report files, writes the report into the program
''' folder and runs the viewer (the stand-in VIEWAEC2007.EXE, which logs the PDT files it was asked
''' to show to VIEWAEC2007.log beside it) until it exits.
''' </summary>
Public Class PrintTests
    Implements IDisposable

    ''' <summary>Each test ends with File > New, so the next one starts from the template.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        OnModal = Nothing
        Dim f As frmMain = MainForm()
        OnUI(Sub() f.MenuItem_New.PerformClick())
    End Sub

    Private Shared Function Report(name As String) As String()
        Return File.ReadAllLines(Path.Combine(GALDEREN_PATH, name))
    End Function

    ''' <summary>
    ''' Calculates, leaves the file <paramref name="stale"/> of an earlier report in the program
    ''' folder, prints, and returns the viewer's log after checking the old file is gone.
    ''' </summary>
    Private Shared Function CalculateAndPrint(sekkei As Integer, stale As String) As String()
        Dim f As frmMain = MainForm()
        Dim log As String = Path.Combine(GALDEREN_PATH, "VIEWAEC2007.log")
        Dim seen As Integer = Messages.Count
        OnUI(Sub()
                 ' Evaluation mode: the Print menu is disabled.
                 Assert.False(f.MenuItem_Print.Enabled)
                 CalcData.Fill(f, sekkei)
                 Assert.Equal(0, CalcData.Calculate(f))
                 File.WriteAllText(Path.Combine(GALDEREN_PATH, stale), "")
                 File.Delete(log)
                 ChDir(GALDEREN_PATH)
                 f.Print_Main()
             End Sub)
        Assert.False(File.Exists(Path.Combine(GALDEREN_PATH, stale)))
        Assert.DoesNotContain(Messages.Skip(seen), Function(m) m.Contains("見つかりません"))
        Return File.ReadAllLines(log)
    End Function

    <Fact>
    Public Sub AllowableStress_WritesReportAndShowsIt()
        Dim log() As String = CalculateAndPrint(0, "GALDEREN_00GKE.PDT")
        ' The viewer was started with the program's arguments, found every layout and drawing the
        ' PDT files name, and was shown the allowable-stress report, not the limit-state one.
        Assert.Equal("VIEWAEC2007 /NotEdit /PDTOPEN", log(0))
        Assert.DoesNotContain(log, Function(l) l.Contains("missing"))
        Assert.Contains(log, Function(l) l.StartsWith("GALDEREN_03KYK.PDT: 許容応力度法－法線平行方向－鉛直;"))
        Assert.DoesNotContain(log, Function(l) l.Contains("GKE"))
        Assert.True(File.Exists(Path.Combine(GALDEREN_PATH, "PFM_KYOK.PFA")))
        ' The input check list shows the input: method, length, width, pile positions.
        Dim chk01() As String = Report("GALDEREN_CHK01.PFM")
        Assert.Contains("  ◎ 設計方法                 許容応力度法", chk01)
        Assert.Contains("    ◇ 延長                       20.000 (m)", chk01)
        Assert.Contains("    ◇ 幅                          6.000 (m)", chk01)
        Assert.Contains("       4列目         17.500", Report("GALDEREN_CHK03.PFM"))
        ' The conditions drawing's records hold five-column fields (GARDENIA_PZK_mk).
        Assert.Contains("K  200 3550  120  120    0 2", Report("ZM_KNT.PZK"))
        ' Section forces across the width: M(3.0) = 180 at the span (x, M, S).
        Assert.Contains("00    3.000|01   180.000|02     0.000|05  支間部1", String.Join("|", Report("GALDEREN_01DMN.PDT")))
        ' The header names the project without its extension (File > New's UNTITLED.GALDEREN).
        Assert.EndsWith("        UNTITLED", Report("GALDEREN_01DMN.PDT")(1))
        ' The check along the length at the first support: Md 187.5, As 1013.4 (D13 at 125),
        ' σs 100.398 ≤ 180, as the calculation found.
        Dim kyk As String = String.Join("|", Report("GALDEREN_03KYK.PDT"))
        Assert.Contains("00  支点部1|01  上    側|02  下    側|10        1000|11        1900|12     187.500|13     626.566", kyk)
        Assert.Contains("10      1013.4|11    0.000533|12    0.088182|13       1.214|14       9.000|15  O.K.|16     100.398|17     180.000", kyk)
    End Sub

    <Fact>
    Public Sub LimitState_WritesReportAndShowsIt()
        Dim log() As String = CalculateAndPrint(1, "PFM_KYOK.PFA")
        Assert.DoesNotContain(log, Function(l) l.Contains("missing"))
        Assert.Contains(log, Function(l) l.StartsWith("GALDEREN_01GKE.PDT: 終局限界状態－法線直角方向－鉛直;"))
        Assert.Contains(log, Function(l) l.StartsWith("GALDEREN_01GKS.PDT: 使用限界状態－法線直角方向－鉛直;"))
        Assert.DoesNotContain(log, Function(l) l.Contains("KYK"))
        ' The check list shows the method and the partial factors given: material factor 1.3 for
        ' concrete, 1.0 for steel, crack width limit 0.0035 c, stirrup stress limit 120.
        Dim chk As String = String.Join("|", Report("GALDEREN_00CHK.PDT"))
        Assert.Contains("  ◎ 設計方法                 限界状態設計法", Report("GALDEREN_CHK01.PFM"))
        Assert.Contains("$0  GALDEREN_CHG04.PFM|10  1.30|11  1.30|12  1.30|20  1.00|21  1.00|22  1.00", chk)
        Assert.Contains("10  0.0035|11  0.0035|15  0.0035|16  0.0035|12  120.0", chk)
        ' Across the width, first support: Md 7.5, the upper face's Mu 372.797 and the lower
        ' face's (D16 at 125, As 1588.5) 1031.713, as the calculation found.
        Dim gke As String = String.Join("|", Report("GALDEREN_01GKE.PDT"))
        Assert.Contains("00  支点部1|01  上    側|02  下    側|10        1000|11        1900|12       7.500", gke)
        Assert.Contains("|14     372.797|", gke)
        Assert.Contains("30      1588.5|31    0.000836|32        18.5|33       345.0|34    1031.713", gke)
    End Sub

    <Fact>
    Public Sub WithoutCalculation_SaysSoAndWritesNothing()
        Dim f As frmMain = MainForm()
        Dim log As String = Path.Combine(GALDEREN_PATH, "VIEWAEC2007.log")
        OnUI(Sub()
                 f.MenuItem_New.PerformClick()
                 File.Delete(log)
                 File.Delete(Path.Combine(GALDEREN_PATH, "PFM_LIST.PFA"))
                 ChDir(GALDEREN_PATH)
                 f.Print_Main()
             End Sub)
        Assert.Equal("計算が行われていません", Messages.Last())
        Assert.False(File.Exists(Path.Combine(GALDEREN_PATH, "PFM_LIST.PFA")))
        Assert.False(File.Exists(log))
    End Sub
End Class
