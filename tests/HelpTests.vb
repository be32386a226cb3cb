''' <summary>
''' The Help menu (manuals, FAQ, revision history, update check, check-at-start, version) and Exit.
''' Documents and web pages open through the Windows shell, which App.config answers with "failed"
''' under Mono; the update checker is the AutoVerUp.exe stand-in beside the program, which logs
''' each check to AutoVerUp.log there.
''' </summary>
Public Class HelpTests
    Private Const NO_PDF_PROGRAM As String = "pdfファイルに関連づけられたアプリケーションが見つかりません"
    Private Shared ReadOnly Property UpdateLog As String
        Get
            Return Path.Combine(GALDEREN_PATH, "AutoVerUp.log")
        End Get
    End Property

    <Fact>
    Public Sub HelpItems_ManualsSayNoProgramOpensPdf_UserPageFailsQuietly()
        Dim f As frmMain = MainForm()
        Dim seen As Integer = Messages.Count
        OnUI(Sub()
                 f.MenuItem_HelpM.PerformClick()
                 f.MenuItem_HelpN.PerformClick()
                 f.MenuItem_User_Page.PerformClick()
             End Sub)
        Assert.Equal({NO_PDF_PROGRAM, NO_PDF_PROGRAM}, Messages.Skip(seen).ToArray())
        Assert.Equal(Path.GetFullPath(GALDEREN_PATH), CurDir())
    End Sub

    <Fact>
    Public Sub FaqAndRevisionHistory_OpenTheAddressOnLine7OfAutoVerUpInf()
        Dim f As frmMain = MainForm()
        Dim seen As Integer = Messages.Count
        OnUI(Sub()
                 f.MenuItem_FAQ.PerformClick()
                 f.MenuItem_RevRec.PerformClick()
             End Sub)
        Assert.Empty(Messages.Skip(seen))
        ' the line both read: the revision page, whose rireki.php the FAQ swaps for faq.htm
        Dim line7 As String = File.ReadAllLines(Path.Combine(GALDEREN_PATH, "AutoVerUp.inf"))(6)
        Assert.Matches("^https?://\S+/rireki\.php$", line7)
    End Sub

    <Fact>
    Public Sub UpdateCheck_NoNewerVersion_CarriesOn()
        Dim f As frmMain = MainForm()
        File.Delete(UpdateLog)
        OnUI(Sub() f.MenuItem_Update.PerformClick())
        ' The checker ran, and with no newer version the program goes on.
        Assert.True(File.Exists(UpdateLog))
        Assert.False(f.IsDisposed)
        Assert.True(f.Visible)
    End Sub

    <Fact>
    Public Sub CheckAtStart_IsKeptAcrossARestartAndRunsTheCheckOnlyWhenOn()
        Dim f As frmMain = MainForm()
        Using New SettingsGuard(SettingsGuard.PROGRAM_SETTINGS)
            For Each flag As Boolean In {Not f.MenuItem_NewVer.Checked, f.MenuItem_NewVer.Checked}
                OnUI(Sub() f.MenuItem_NewVer.PerformClick())
                Assert.Equal(flag, f.MenuItem_NewVer.Checked)

                ' Exit, and start again; the start must take the flag from the settings, not from
                ' what this process still holds.
                OnUI(Sub()
                         f.MenuItem_End.PerformClick()
                         g_VerCheckFlag = Not flag
                     End Sub)
                File.Delete(UpdateLog)
                f = MainForm()
                Assert.Equal(flag, f.MenuItem_NewVer.Checked)
                Assert.Equal(flag, File.Exists(UpdateLog))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub Version_OpensTheAboutWindow()
        Dim f As frmMain = MainForm()
        Dim shown As Form = Nothing
        OnModal = Function(m)
                      shown = m
                      Return False
                  End Function
        Try
            OnUI(Sub() f.MenuItem_HelpV.PerformClick())
        Finally
            OnModal = Nothing
        End Try
        Dim about As frmAbout = Assert.IsType(Of frmAbout)(shown)
        Assert.Equal("Ver " & SYSTEM_VER, about.Lbl_Ver.Text)
    End Sub

    <Fact>
    Public Sub Exit_InEvaluationModeClosesWithoutAsking()
        Dim f As frmMain = MainForm()
        Using New SettingsGuard(SettingsGuard.PROGRAM_SETTINGS)
            Dim seen As Integer = Messages.Count
            OnUI(Sub()
                     f.Txt_gm0000.Text = "未保存の変更"
                     f.MenuItem_End.PerformClick()
                 End Sub)
            Assert.True(f.IsDisposed)
            Assert.DoesNotContain(Messages.Skip(seen), Function(m) m.Contains("保存しますか"))

            ' Outside evaluation mode FormClosing goes on to the save question; Cancel keeps the
            ' window open.
            f = LicenceTests.Restart()
            seen = Messages.Count
            Answer = MsgBoxResult.Cancel
            Try
                Dim idx As Integer = OnUI(Function()
                                              f.Txt_gm0000.Text = "未保存の変更"
                                              f.ChkGALDERENData()
                                              Return CInt(SaveCheck())
                                          End Function)
                Assert.Equal(CInt(vbCancel), idx)
            Finally
                Answer = MsgBoxResult.Ok
            End Try
            Assert.Contains(Messages.Skip(seen), Function(m) m.Contains("保存しますか"))
            LicenceTests.Restart()
        End Using
    End Sub
End Class
