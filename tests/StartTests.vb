''' <summary>
''' Checks that a restart opens the main window in evaluation mode, with the template read and
''' saving disabled.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub Start_OpensMainWindowInEvaluationModeWithTemplate()
        ' Earlier tests' messages stay in the shared list, so Skip(seen) checks only those
        ' recorded during this restart.
        Dim seen As Integer = Messages.Count
        Dim f As frmMain = LicenceTests.Restart()
        Assert.True(File.Exists(Include.GALDEREN_PATH & "/NewFile.galderen"))
        Assert.StartsWith("鋼管式・矢板式上部工2 Ver", f.Text)
        Assert.Equal(-1, SP_MODE)
        Assert.Contains(Messages.Skip(seen), Function(m) m.Contains("評価版モード"))
        Assert.False(f.MenuItem_Save.Enabled)
        ' The template NewFile.galderen was read: one pile in the perpendicular direction.
        Assert.Equal(1, Include.GALDERENData.khn.KuiNum(0))
        Assert.DoesNotContain(Messages.Skip(seen), Function(m) m.Contains("ファイルが見つかりません"))
    End Sub
End Class
