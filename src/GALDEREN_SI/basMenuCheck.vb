' Decides the protection mode and applies it to the main form. Chk_Protect_Attest(wOwner) copies
' the registered device type into NetMode and authenticates with the Sentinel key, the HASP key or
' the web license. It then shows the expiry warning and enables or disables frmMain's file, save,
' print, import and recent-file items through Sp_Pro_Menu_Check. The parameterless overload
' repeats the check for the NetMode already chosen, so the first overload must run before it.
' SP_MODE is the shared result, and -1 means evaluation mode.
Option Strict Off
Option Explicit On 
Imports GALDEREN_SI

Namespace GALDEREN_SI
Module basMenuCheck
    Public SP_MODE As Integer           'プロテクト認証結果（-1：評価版モード）
    Public NetMode As Integer           'プロテクト器の種類（0：Sentinel 1：HASP 2：Webライセンス 99：認証回避）
    Public oSuperPro As Superpro        'Sentinelプロテクト器
    Public g_UserName As String         '会社名
    Public g_UserPcno As String         'PC番号
    Public g_UserID As String           'ユーザーID
    Public g_UserPass As String         'パスワード
    Public g_PDC As Integer             'ユーザー登録で選んだプロテクト器の種類
    Public g_ModeFlag As Integer        'Webライセンスの利用形態
    '----------------------------------------------------------------------------------
    '機能：HASPキー認証結果によって、メニューを使用不可にする
    '引数：なし
    '戻値：なし
    '備考：
    '----------------------------------------------------------------------------------
    Sub Sp_Pro_Menu_Check()
        Dim m_Flag As Boolean

        ' Only -1 disables the items; 1 and every other value, such as 0 or -2, leave them
        ' enabled.
        If SP_MODE = -1 Then
            m_Flag = False
        Else

            m_Flag = True
        End If


        If SP_MODE = -1 Then
            MsgBox("本システムは、評価版モードで動作します。" & vbCrLf & _
                    "モードを変更するには、『ヘルプ』－『バージョン情報』－『ユーザー登録』で設定を行ってください。", _
                    MsgBoxStyle.Information, "評価版")
        End If

        '   メニュー：ファイルの各項目の使用可否を設定する
        frmMain.F_ToolStripMenuItem02.Enabled = m_Flag

        '   ツールボタン：共通の各項目の使用可否を設定する
        frmMain.ToolStripButton3.Enabled = m_Flag
        frmMain.ToolStripButton4.Enabled = m_Flag
        frmMain.ToolStripButton5.Enabled = m_Flag


        '   メニュー：点検基本情報の各項目の使用可否を設定する
        frmMain.MenuItem_Save.Enabled = m_Flag
        frmMain.MenuItem_SaveAs.Enabled = m_Flag
        frmMain.MenuItem_Print.Enabled = m_Flag
        frmMain.MenuItem_Import.Enabled = m_Flag

        '   メニュー：最近使用したファイルの各項目の使用可否を設定する
        frmMain.MenuItem_RecentFile02.Enabled = m_Flag
        frmMain.MenuItem_RecentFile03.Enabled = m_Flag
        frmMain.MenuItem_RecentFile04.Enabled = m_Flag
        frmMain.MenuItem_RecentFile05.Enabled = m_Flag

    End Sub

    '----------------------------------------------------------------------------------
    '機能：各プロテクト器の認証関数
    '引数：wOwner ： 使用期限警告の親フォーム
    '戻値：なし
    '備考：
    '----------------------------------------------------------------------------------
    Public Sub Chk_Protect_Attest(ByVal wOwner As Form)


        ' NetMode comes from g_PDC, so the registered device type decides the path. Only the
        ' web-license path sets the LMDate and TDDate read by the later expiry warning.
        GetNetMode()

        '２次改修で取得
        If NetMode = 99 Then NetMode = 2

        Select Case NetMode
            Case 0  '
                '   Sentinelプロテクト器の認証関数を実行する
                Sp_Pro_Env()
            Case 1
                '   HASPプロテクト器の認証関数を実行する
                SP_MODE = funLogin()
            Case 2
                ' A positive login1 result is required before ymd, lock and the NetKey.DAT
                ' avoidance flag are consulted. If the result is -99 instead, NetKey_On marks the
                ' file ON and returns -1, so SP_MODE ends as -1 and the menus are restricted.
                SP_MODE = g_WebLicense.login1(ProgramNum, "WKYJ2", Srial_No, g_UserID, g_UserPass, g_UserName, g_UserPcno, 1)
                If SP_MODE > 0 Then
                    g_WebLicense.ymd(ProgramNum, "WKYJ2", Srial_No, g_UserID, g_UserPass, g_UserName, LMDate, TDDate, g_ModeFlag)
                    If g_WebLicense.lock(ProgramNum, "WKYJ2", Srial_No, g_UserID, g_UserPass, g_UserName) Then
                        ' g_Avoid is True only when NetKey.DAT exists, decodes to non-empty text
                        ' and has a non-zero field 2; only then is Avoid sent to the server.
                        g_Avoid = NetKey_Avoid()
                        If g_Avoid = True Then
                            g_WebLicense.Avoid(ProgramNum, "WKYJ2", Srial_No, g_UserID, g_UserPass, g_UserName)
                        End If
                    End If
                End If
                If SP_MODE = -99 Then
                    SP_MODE = NetKey_On()
                End If
            Case Else
                ' Any other device type, for example 3, runs no check and forces evaluation mode.
                SP_MODE = -1 'メニュー制限
        End Select

        '使用期限警告処理
        Expiry_Msg(wOwner)

        '   メニューチェックの制御関数を実行する
        Sp_Pro_Menu_Check()
    End Sub

    ''' <summary>
    ''' Re-checks with the NetMode left by the earlier check. There is no Case Else, so an unknown
    ''' NetMode keeps the previous SP_MODE before the menus are refreshed. HASP is logged out and in
    ''' again so the key is queried afresh.
    ''' </summary>
    Public Sub Chk_Protect_Attest()
        Select Case NetMode
            Case 0  '
                '   Sentinelプロテクト器の認証関数を実行する
                Sp_Pro_Env()
            Case 1
                '   HASPプロテクト器の認証関数を実行する
                SP_MODE = funLogout()
                SP_MODE = funLogin()
            Case 2
                SP_MODE = g_WebLicense.LCheck(ProgramNum, "WKYJ2", Srial_No, g_UserID, g_UserPass, g_UserName)
            Case 99
                '２次改修で実行されることはない。
                SP_MODE = NetKey_LCheck()
        End Select
        '   メニューチェックの制御関数を実行する
        Sp_Pro_Menu_Check()

    End Sub

    '----------------------------------------------------------------------------------
    '機能：使用するプロテクト器の種類を取得する
    '引数：なし
    '戻値：なし
    '備考：種類はユーザー登録（frmAbout）でレジストリの PDC に保存され、frmMain_Load が
    '     g_PDC に読み込んでいる。未登録なら 0（Sentinel）となり、キーが無ければ評価版になる。
    '----------------------------------------------------------------------------------
    Public Sub GetNetMode()
        NetMode = g_PDC
    End Sub

    '----------------------------------------------------------------------------------
    '機能：Sentinelプロテクト器の認証関数
    '引数：なし
    '戻値：なし（SP_MODE ： 1 認証成功 / -1 認証失敗）
    '備考：本プログラム用のキーが見つからなければ評価版モードとする
    '----------------------------------------------------------------------------------
    Public Sub Sp_Pro_Env()
        ' oSuperPro must already hold a Superpro object. Any result other than SP_SUCCESS,
        ' including no key for ProgramNum, gives evaluation mode.
        If oSuperPro.FindUnit(ProgramNum) = Superpro.SP_SUCCESS Then
            SP_MODE = 1
        Else
            SP_MODE = -1
        End If
    End Sub

    '----------------------------------------------------------------------------------
    '機能：使用期限警告
    '引数：wOwner ： 警告の親フォーム
    '戻値：なし
    '備考：LMDate（使用期限日）と TDDate（当日日付）は Webライセンスの ymd が設定する。
    '     どちらかが日付でなければ何もしない。期限まで30日以内なら警告する。
    '----------------------------------------------------------------------------------
    Public Sub Expiry_Msg(ByVal wOwner As Form)
        Dim nDay As Long

        If IsDate(LMDate) = False Or IsDate(TDDate) = False Then Exit Sub

        ' DateDiff counts day boundaries from TDDate to LMDate. A limit 10 days ahead gives 10 and
        ' a warning of 10 remaining days, while 31 days gives no warning. A limit already passed
        ' gives a negative count, which still triggers the warning.
        nDay = DateDiff(DateInterval.Day, CDate(TDDate), CDate(LMDate))
        If nDay <= 30 Then
            MessageBox.Show(wOwner, "使用期限は " & Format(CDate(LMDate), "yyyy/MM/dd") & " です。" & vbCrLf & _
                            "残り " & CStr(nDay) & " 日です。", "使用期限", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub
End Module
End Namespace
