Imports Microsoft.Win32

''' <summary>
''' The licence check at start (frmMain_Load -> Chk_Protect_Attest) and the user registration in
''' frmAbout. No protect device, licence server or key file exists here: every kind refuses.
''' </summary>
Public Class LicenceTests
    Private Const REG_LICENSE As String = "Software\GARDENIA Applications\GARDENIALicense2"
    Private Const REG_LICENSE_SI As String = REG_LICENSE & "\GALDEREN_SI"

    <Fact>
    Public Sub EveryProtectKindRefusesAndLeavesTheEvaluationMenusDisabled()
        Dim f As frmMain = MainForm()
        Using New SettingsGuard("Software\GARDENIA Applications")
            ' 1 HASP, 2 web licence, 3 none of them, 0 Sentinel (the default, so it is left last).
            For Each kind As Integer In {1, 2, 3, 0}
                Dim seen As Integer = Messages.Count
                OnUI(Sub()
                         Assert.False(File.Exists("AECPRO.KEY"))
                         SetRegWORD(REG_LICENSE_SI, "PDC", kind)
                         For Each item As ToolStripMenuItem In {f.MenuItem_Save, f.MenuItem_SaveAs, f.MenuItem_Print, f.MenuItem_Import, f.MenuItem_RecentFile02, f.F_ToolStripMenuItem02}
                             item.Enabled = True
                         Next
                         ' as frmMain_Load does
                         g_PDC = GetRegWORD(REG_LICENSE_SI, "PDC")
                         Chk_Protect_Attest(f)
                     End Sub)
                Assert.Equal(kind, NetMode)
                Assert.Equal(-1, SP_MODE)
                Assert.Contains(Messages.Skip(seen), Function(m) m.Contains("評価版モード"))
                For Each item As ToolStripMenuItem In {f.MenuItem_Save, f.MenuItem_SaveAs, f.MenuItem_Print, f.MenuItem_Import, f.MenuItem_RecentFile02, f.F_ToolStripMenuItem02}
                    Assert.False(item.Enabled, item.Name & " in kind " & kind)
                Next
                Assert.True(f.MenuItem_Open.Enabled)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub RegistrationInTheVersionWindowIsWhatTheNextStartReads()
        MainForm()
        Using New SettingsGuard(SettingsGuard.PROGRAM_SETTINGS)
            Using New SettingsGuard("Software\GARDENIA Applications")
                Dim seen As Integer = Messages.Count
                OnUI(Sub()
                         Using a As New frmAbout()
                             a.Show()
                             a.Txt_Name.Text = "港湾設計株式会社"
                             a.Txt_Pcno.Text = "PC-07"
                             a.Txt_UID.Text = "user7"
                             a.Txt_Pass.Text = "pass7"
                             a.Cmb_PDC.SelectedIndex = 2
                             a.Btn_Regist.PerformClick()
                         End Using
                     End Sub)
                Assert.Contains(Messages.Skip(seen), Function(m) m.Contains("ユーザー登録を行いました"))

                Restart()
                Assert.Equal("港湾設計株式会社", g_UserName)
                Assert.Equal("PC-07", g_UserPcno)
                Assert.Equal("user7", g_UserID)
                Assert.Equal("pass7", g_UserPass)
                Assert.Equal(2, g_PDC)
                ' the web licence was asked with them and refused
                Assert.Equal(2, NetMode)
                Assert.Equal(-1, SP_MODE)
            End Using
            ' back to the unregistered start (closing saves the program settings, hence inside)
            Restart()
        End Using
    End Sub

    ''' <summary>Closes the main window and starts it again, as a restart of the program does.</summary>
    Friend Shared Function Restart() As frmMain
        ' The input forms whose pages the main window took over are made anew too, as in a new run.
        OnUI(Sub()
                 With Global.My.MyProject.Forms
                     .frmMain.Close()
                     .FrmM_GnkJkn = Nothing
                     .FrmM_CalJkn = Nothing
                     .frmM_KMSkju = Nothing
                     .FrmRslt_B = Nothing
                 End With
             End Sub)
        Return MainForm()
    End Function
End Class

''' <summary>
''' Keeps the user settings under the given keys (HKEY_CURRENT_USER; under Mono in ~/.mono/registry)
''' and puts them back on Dispose: the keys are restored to their values, and keys above them
''' that did not exist before are removed again when nothing else lives under them.
''' </summary>
Friend Class SettingsGuard
    Implements IDisposable
    Public Const PROGRAM_SETTINGS As String = "Software\VB and VBA Program Settings\GALDEREN_SI2X\Settings"
    Private ReadOnly roots As String()
    Private ReadOnly saved As New Dictionary(Of String, List(Of Tuple(Of String, Object, RegistryValueKind)))
    Private ReadOnly existed As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)

    Public Sub New(ParamArray roots As String())
        Me.roots = roots
        For Each r As String In roots
            Dim parts As String() = r.Split("\"c)
            Dim parent As RegistryKey = Registry.CurrentUser
            For i As Integer = 0 To parts.Length - 2
                ' asked of the parent's list: Mono creates a top-level key such as Software when
                ' it is opened by name
                If Not parent.GetSubKeyNames().Contains(parts(i), StringComparer.OrdinalIgnoreCase) Then Exit For
                existed.Add(String.Join("\", parts, 0, i + 1))
                Dim child As RegistryKey = parent.OpenSubKey(parts(i))
                If parent IsNot Registry.CurrentUser Then parent.Close()
                parent = child
            Next
            If parent IsNot Registry.CurrentUser Then parent.Close()
            Save(r)
        Next
    End Sub

    Private Sub Save(ByVal p As String)
        Using k As RegistryKey = Registry.CurrentUser.OpenSubKey(p)
            If k Is Nothing Then Return
            saved(p) = k.GetValueNames().Select(Function(n) Tuple.Create(n, k.GetValue(n), k.GetValueKind(n))).ToList()
            For Each s As String In k.GetSubKeyNames()
                Save(p & "\" & s)
            Next
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each r As String In roots
            Registry.CurrentUser.DeleteSubKeyTree(r, False)
        Next
        For Each kv In saved
            Using k As RegistryKey = Registry.CurrentUser.CreateSubKey(kv.Key)
                For Each v In kv.Value
                    k.SetValue(v.Item1, v.Item2, v.Item3)
                Next
            End Using
        Next
        For Each r As String In roots
            Dim parts As String() = r.Split("\"c)
            For i As Integer = parts.Length - 1 To 1 Step -1
                Dim p As String = String.Join("\", parts, 0, i)
                If existed.Contains(p) Then Exit For
                ' (not opened first: Mono would keep the opened key and write it back at exit)
                Try
                    Registry.CurrentUser.DeleteSubKey(p, False)
                Catch ex As InvalidOperationException
                    Exit For    ' other keys live under it
                End Try
            Next
        Next
    End Sub
End Class
