''' <summary>
''' The Help menu (manuals, FAQ, revision history, update check, check-at-start, version) and Exit.
''' Documents and web pages open through the Windows shell, which App.config answers with "failed"
''' under Mono; the update checker is the AutoVerUp.exe stand-in beside the program.
''' </summary>
Public Class HelpTests
    Private Const NO_PDF_PROGRAM As String = "pdfファイルに関連づけられたアプリケーションが見つかりません"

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
        OnUI(Sub() f.MenuItem_Update.PerformClick())
        Assert.False(f.IsDisposed)
        Assert.True(f.Visible)
        ' The checker's answer, started as the handler starts it: 0 goes on, 3 would end the
        ' program (Application.Exit and End), which a test cannot run.
        Using p As Process = Process.Start(New ProcessStartInfo("AutoVerUp.exe") With {.WorkingDirectory = GALDEREN_PATH})
            p.WaitForExit()
            Assert.Equal(0, p.ExitCode)
        End Using
    End Sub

    <Fact>
    Public Sub CheckAtStart_IsKeptAcrossARestart()
        Dim f As frmMain = MainForm()
        Using New SettingsGuard(SettingsGuard.PROGRAM_SETTINGS)
            Dim before As Boolean = f.MenuItem_NewVer.Checked
            OnUI(Sub() f.MenuItem_NewVer.PerformClick())
            Assert.Equal(Not before, f.MenuItem_NewVer.Checked)

            ' Exit, and start again; the start must take the flag from the settings, not from what
            ' this process still holds.
            OnUI(Sub()
                     f.MenuItem_End.PerformClick()
                     g_VerCheckFlag = before
                 End Sub)
            f = MainForm()
            Assert.Equal(Not before, f.MenuItem_NewVer.Checked)
            Assert.Equal(Not before, g_VerCheckFlag)
            OnUI(Sub() f.MenuItem_NewVer.PerformClick())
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
    Public Sub Exit_InEvaluationModeClosesWithoutAskingAndReleasesTheLicence()
        Dim f As frmMain = MainForm()
        Using New SettingsGuard(SettingsGuard.PROGRAM_SETTINGS)
            Dim seen As Integer = Messages.Count
            OnUI(Sub()
                     ' started with a HASP registered (as frmMain_Load does with PDC = 1): refused
                     g_PDC = 1
                     Chk_Protect_Attest(f)
                     f.Txt_gm0000.Text = "未保存の変更"
                     f.MenuItem_End.PerformClick()
                 End Sub)
            Assert.True(f.IsDisposed)
            Assert.DoesNotContain(Messages.Skip(seen), Function(m) m.Contains("保存しますか"))
            ' FormClosed logged out of the HASP key: SP_MODE holds HaspLogOut's answer
            Assert.Equal(0, SP_MODE)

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
