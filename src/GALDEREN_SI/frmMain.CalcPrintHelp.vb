' Handles the main form's calculation, result display, printing, help, update and account menu
' commands, plus one input check for the pile tab. A calculation starts in the click handler,
' passes the data check and the key check, and then runs RunCal_Main. RunCal_Main saves the input,
' reloads it into GALDEREN_Chk, writes the result files for four load cases and finishes in
' Disp_Rslt. Display and printing are blocked while the sw_CAL flag left by that reload is
' nonzero. Most handlers first switch the current drive and folder to GALDEREN_PATH, because the
' files they open or delete are named relative to it.
Imports AS_MSGBOX
Imports AECLicense2

Namespace GALDEREN_SI
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared by the menu item and a toolbar button; each early exit below leaves the form and all
    ''' files untouched.
    ''' </summary>
    Private Sub MenuItem_RunCal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem_RunCal.Click, ToolStripButton4.Click
        'タブ①～⑩の合否判定･･･開発時の機能
        Call ChkGALDERENData()
        '

        'データチェック
        If Data_Check(GALDERENData) = 1 Then
            ' A result of 1 from Data_Check stops the run before the working folder changes or
            ' anything is saved.
            Exit Sub
        End If
        '
        'カレントドライブ･パス変更
        ChDrive(GALDEREN_PATH)
        ' The working folder must be GALDEREN_PATH before the wildcard delete and the relative names
        ' "GALDEREN_WIN.CAL" and "ek_chk.csv" below.
        ChDir(GALDEREN_PATH)

        'プロテクトキーチェック SP_MODE = -1のとき、プロテクト無し
        Chk_Protect_Attest()
        ' When Chk_Protect_Attest leaves SP_MODE negative, the run stops here, so no input is
        ' saved or result file written.
        If SP_MODE < 0 Then
            Exit Sub
        End If
        Call RunCal_Main()
    End Sub

    ''' <summary>
    ''' The part of MenuItem_RunCal_Click after the key check: save prompt, calculation, result
    ''' files and Disp_Rslt.
    ''' </summary>
    Friend Sub RunCal_Main()
        ' The numbers NP and NpKT and the arrays np10 and Swkj are local to one run; the
        ' calculation state itself lives in GALDEREN_Chk and the shared tables it fills.
        Dim I As Integer
        Dim II As Integer
        Dim jj As Integer
        Dim SW As Integer
        Dim NP As Integer
        Dim NpKT As Integer
        Dim Np2 As Integer
        Dim np10(9) As Integer
        Dim Swkj(3) As Integer
        Dim fp As String

        For I = 0 To 3
            Swkj(I) = 0
        Next

        '途中終了･･･保存確認ダイアログ表示後、キャンセルが選択された場合 -> "2"が返る
        If CInt(SaveCheck()) = 2 Then
            ' Cancelling the save prompt ends the run before any csv is deleted or file is
            ' rewritten.
            Exit Sub
        End If

        ' NP is 1 for sww 0, 4 and 5 and 0 for sww 1, 2, 3 and 6; any other value keeps the
        ' default 1. It only scales the case index passed to Cal_Dmn_HR_e: with sww 4 and II = 3
        ' it passes 3, with sww 2 it passes 0.
        NP = 1
        Select Case GALDERENData.khn.sww
            Case 0 : NP = 1
            Case 1 : NP = 0
            Case 2 : NP = 0
            Case 3 : NP = 0
            Case 4 : NP = 1
            Case 5 : NP = 1
            Case 6 : NP = 0
        End Select

        ' Deletes every .csv in GALDEREN_PATH, including the previous ek_chk.csv, before it is reopened
        ' below.
        If Dir("*.csv") <> "" Then
            Kill("*.csv")
        End If

        ' The data is saved and then read back into GALDEREN_Chk, so the calculation works on the
        ' reloaded copy. A nonzero sw_CAL from the reload later blocks display and printing.
        Call SaveFileAs("GALDEREN_WIN.CAL", &H1, GALDERENData) 'データの更新

        Call SaveFileAs(GALDEREN_CPATH & "Cal_Data.txt", &H1, GALDERENData) '計算用データの作成
        ' A nonzero return from the reload is kept in sw_CAL, which Disp_Rslt and Print_Main test
        ' before using any result.
        GALDEREN_Chk.sw_CAL = OpenFileAs(GALDEREN_CPATH & "Cal_Data.txt", &H1, GALDEREN_Chk)
        '
        MRE_SW = GALDEREN_Chk.Clj.Sw_Marume
        ' Each of the four Sw_KntP_Hk switches becomes a 0/1 flag for one load case, in the order
        ' used by the loop below: (0,0) for II 0, (0,1) for II 1, (1,0) for II 2 and (1,1) for II
        ' 3.
        If GALDEREN_Chk.khn.Sw_KntP_Hk(0, 0) <> 0 Then Swkj(0) = 1
        If GALDEREN_Chk.khn.Sw_KntP_Hk(0, 1) <> 0 Then Swkj(1) = 1
        If GALDEREN_Chk.khn.Sw_KntP_Hk(1, 0) <> 0 Then Swkj(2) = 1
        If GALDEREN_Chk.khn.Sw_KntP_Hk(1, 1) <> 0 Then Swkj(3) = 1
        ' The minimum and maximum tables are built from these flags; the HR variant is built only
        ' when the GHR count in the edited data is nonzero.
        Call MK_GALDEREN_GPow_MIN_MAX(Swkj)
        If GALDERENData.GHR.np <> 0 Then Call MK_GALDEREN_GPow_MIN_MAX_HR()
        Call Save_TIME()                                            '設定日付･時刻を取得


        '=> 計算前処理
        For I = 0 To 1
            ' Group data for both groups, 0 and 1, is set from GALDERENData, the edited copy, not
            ' from the reloaded one.
            Call Set_GJS_Data(I, GALDERENData)                                    'グループデータの設定
        Next

        '=> 計算実行
        Me.Enabled = False

        '例外処理あり
        np10(0) = 10
        ' File numbers 10 to 19 are fixed; np10(k) is the channel for the k-th output file opened
        ' below.
        np10(1) = 11
        np10(2) = 12
        np10(3) = 13
        np10(4) = 14
        np10(5) = 15
        np10(6) = 16
        np10(7) = 17
        np10(8) = 18
        np10(9) = 19

        Try
            FileOpen(np10(0), GALDEREN_CPATH & "Dmg_Data.txt", OpenMode.Output)       '印刷用ＤＢ作成
            FileOpen(np10(1), GALDEREN_CPATH & "Skd_Data.txt", OpenMode.Output)       '基本計算書用ＤＢ作成
            FileOpen(np10(2), GALDEREN_CPATH & "Hmg_Data.txt", OpenMode.Output)       '変位計算書用ＤＢ作成
            FileOpen(np10(3), GALDEREN_CPATH & "Hsd_Data.txt", OpenMode.Output)       '変位計算書用ＤＢ作成
            ' Sw_Sekkei chooses between two result files for the same channel. The same switch
            ' later decides whether Cal_PlanValue receives Kyd or Gnk.
            If GALDEREN_Chk.khn.Sw_Sekkei = 0 Then
                FileOpen(np10(4), GALDEREN_CPATH & "Rky_Data.txt", OpenMode.Output)   '他規結果②用ＤＢ作成
            Else
                FileOpen(np10(4), GALDEREN_CPATH & "Rgk_Data.txt", OpenMode.Output)   '他規結果②用ＤＢ作成
            End If
            FileOpen(np10(5), GALDEREN_CPATH & "CSV_Data.txt", OpenMode.Output)          '設計ＤＢ作成
            FileOpen(np10(6), GALDEREN_CPATH & "Htd_Data.txt", OpenMode.Output)          '変位計算書用ＤＢ作成
            FileOpen(np10(7), GALDEREN_CPATH & "Ekj_Data.txt", OpenMode.Output)          '軸直角計算書用ＤＢ作成
            FileOpen(np10(8), "ek_chk.csv", OpenMode.Output)                        '軸直角計算書用ＤＢ作成
            FileOpen(np10(9), GALDEREN_CPATH & "Hme_Data.txt", OpenMode.Output)          'ヘッダーフッター設定用ＤＢ作成

            fp = SYS_VER_NUM
            ' The system version line heads the main calculation file and the result file before
            ' any case block.
            PrintLine(np10(1), fp) : PrintLine(np10(4), fp)

            Reset_B_Scl_data()
            Init_jbp_Count_data()

            ' Initialised once from the reloaded data, before all four load cases.
            TKK.Init(GALDEREN_Chk.khn, GALDEREN_Chk.Gnk, GALDEREN_Chk.Clj.sw_Keta_TKK)

            ' Each pass is one load case: II 0 and 1 are the normal-perpendicular horizontal and
            ' vertical cases, using HCm(0) and CmbNKT2(0, *); II 2 and 3 are the normal-parallel
            ' cases, using HCm(1) and CmbNKT2(1, *).
            For II = 0 To 3

                fp = "KNTP"
                PrintLine(np10(0), fp)
                PrintLine(np10(1), fp)
                PrintLine(np10(4), fp)

                ' The displacement files 2 and 3 and file 7 get a KNTP header only in the
                ' horizontal passes, II 0 and 2. The vertical passes later add their count line to
                ' file 7.
                If II = 0 Or II = 2 Then
                    PrintLine(np10(2), fp)
                    PrintLine(np10(3), fp)
                    PrintLine(np10(7), fp)
                End If

                ' Only in pass 1, files 6 and 9 get their header, and file 9 also gets a fixed
                ' line with count 2 and the vertical-direction label.
                If II = 1 Then
                    PrintLine(np10(6), fp)
                    PrintLine(np10(9), fp)
                    NP2 = 2
                    fp = ValToStr(NP2, "#0", 11) & "," & "法線直角方向－鉛直" : PrintLine(np10(9), fp)
                End If

                Select Case II
                    Case 0
                        SW = 0
                        ' Multiplying by Swkj(II) zeroes both counts for a case whose switch is
                        ' off. For example, Sw_KntP_Hk(1,0) = 0 gives NP2 = 0 and NpKT = 0 for II
                        ' = 2, so both calculation blocks below are skipped for that case.
                        NP2 = HCm(SW).CmbNm10(0) * Swkj(II) : NpKT = CmbNKT2(0, 0) * Swkj(II)
                        fp = ValToStr(NP2, "#0", 11) & "," & ValToStr(NpKT, "#0", 11) & "," & "法線直角方向－水平"
                        PrintLine(np10(0), fp) : PrintLine(np10(1), fp) : PrintLine(np10(4), fp)
                        PrintLine(np10(5), fp)
                    Case 1
                        SW = 0
                        NP2 = HCm(SW).CmbNm10(1) * Swkj(II) : NpKT = CmbNKT2(0, 1) * Swkj(II)
                        fp = ValToStr(NP2, "#0", 11) & "," & ValToStr(NpKT, "#0", 11) & "," & "法線直角方向－鉛直"
                        PrintLine(np10(0), fp) : PrintLine(np10(1), fp) : PrintLine(np10(4), fp)
                        PrintLine(np10(5), fp)
                        PrintLine(np10(7), fp)
                    Case 2
                        SW = 1
                        NP2 = HCm(SW).CmbNm10(0) * Swkj(II) : NpKT = CmbNKT2(1, 0) * Swkj(II)
                        fp = ValToStr(NP2, "#0", 11) & "," & ValToStr(NpKT, "#0", 11) & "," & "法線平行方向－水平"
                        PrintLine(np10(0), fp) : PrintLine(np10(1), fp) : PrintLine(np10(4), fp)
                        PrintLine(np10(5), fp)
                    Case 3
                        SW = 1
                        NP2 = HCm(SW).CmbNm10(1) * Swkj(II) : NpKT = CmbNKT2(1, 1) * Swkj(II)
                        fp = ValToStr(NP2, "#0", 11) & "," & ValToStr(NpKT, "#0", 11) & "," & "法線平行方向－鉛直"
                        PrintLine(np10(0), fp) : PrintLine(np10(1), fp) : PrintLine(np10(4), fp)
                        PrintLine(np10(5), fp)
                        PrintLine(np10(7), fp)
                End Select

                ' A case runs if it has any combinations at all. With NP2 = 0 and NpKT > 0, the
                ' point, array and KMWS steps still run, but the Cal_Dmn loop does not.
                If NP2 > 0 Or NpKT > 0 Then '合否ﾁｪｯｸ
                    Call Set_jbp_PointData(II, GALDEREN_Chk.khn)
                    Call Set_jbp_Array(II)
                    Call Print_jbp_Array(II, np10(1))
                    ' KMWS is indexed by the reloaded sww and the case, while the edited sww is
                    ' passed separately.
                    Call Set_nKe_nKs(GALDEREN_Chk.KMWS(GALDEREN_Chk.khn.sww, II), II, GALDERENData.khn.sww)
                    Call Print_KMWS(GALDEREN_Chk.KMWS(GALDEREN_Chk.khn.sww, II), II, GALDEREN_Chk.khn.Sw_Sekkei, np10(1))

                    ' Runs NP2 times, once per combination jj; section forces are computed and
                    ' then stored in the jbp tables.
                    For jj = 0 To NP2 - 1
                        Call Cal_Dmn(II, jj, np10(0), np10(5), GALDEREN_Chk)
                        Call Set_jbp_Dmn(II, jj, GALDEREN_Chk)
                    Next

                End If

                ' This block tests GALDERENData, not GALDEREN_Chk, and runs even when NP2 is 0.
                If GALDERENData.GHR.np > 0 And (GALDERENData.Clj.sw_Genk(5) <> 0 Or GALDERENData.Clj.sw_Genk(6) <> 0) Then
                    Call Cal_Dmn_HR(II, np10(2), np10(3), np10(5), GALDEREN_Chk, NP2)
                    Call Cal_KT_HR(II, np10(6), GALDEREN_Chk, NP2)
                    Call Cal_Dmn_HR_e(II * NP, np10(9), GALDEREN_Chk, NP2)
                End If

                If NP2 > 0 Or NpKT > 0 Then '合否ﾁｪｯｸ
                    'ｸｲ打作用力の設定 jbp_KuTの保存
                    Call Set_jbp_KuT(II, GALDEREN_Chk)
                    '
                    GALDEREN_Chk.Kyd.sw_Sekkei = GALDEREN_Chk.khn.Sw_Sekkei
                    GALDEREN_Chk.Kyd.Sw_Set_PVal = GALDERENData.Clj.Sw_Set_PVal
                    GALDEREN_Chk.Gnk.sw_Sekkei = GALDEREN_Chk.khn.Sw_Sekkei
                    GALDEREN_Chk.Gnk.Sw_Set_PVal = GALDERENData.Clj.Sw_Set_PVal
                    GALDEREN_Chk.Clj.Sw_Cal_Sval = GALDERENData.Clj.Sw_Cal_Sval
                    If GALDEREN_Chk.khn.Sw_Sekkei = 0 Then
                        Call Cal_Hari.Cal_PlanValue(II, np10(1), GALDEREN_Chk.khn.sww, GALDEREN_Chk.Kyd, GALDEREN_Chk.Clj)
                    Else
                        Call Cal_Hari.Cal_PlanValue(II, np10(1), GALDEREN_Chk.khn.sww, GALDEREN_Chk.Gnk, GALDEREN_Chk.Clj)
                    End If

                    '断面力の保存
                    Call Set_jbp_Shgn(II, GALDEREN_Chk)
                    '照査結果の算出
                    Call Cal_Examine(II, GALDEREN_Chk, np10(4))
                End If
            Next

            ' All ten channels are closed before Save_B_Scl_Data and Disp_Rslt, so the result
            ' files are complete when they are read back.
            FileClose(np10(0)) : FileClose(np10(1)) : FileClose(np10(2)) : FileClose(np10(3))
            FileClose(np10(4)) : FileClose(np10(5)) : FileClose(np10(6)) : FileClose(np10(7))
            FileClose(np10(8))
            FileClose(np10(9))

            Save_B_Scl_Data()

            AS_MSG_BOX.AS_MSG("計算終了", MsgBoxStyle.OkOnly, "鋼管式・矢板式上部工", Nothing)
            Call Disp_Rslt()

        Catch exCal As Exception
            ' Any exception inside the run shows its message, closes every channel and re-enables
            ' the form; Disp_Rslt is not called in this case.
            AS_MSG_BOX.AS_MSG(exCal.Message, MsgBoxStyle.OkOnly, "鋼管式・矢板式上部工", Nothing)
            FileClose(np10(0))
            FileClose(np10(1))
            FileClose(np10(2))
            FileClose(np10(3))
            FileClose(np10(4))
            FileClose(np10(5))
            FileClose(np10(6))
            FileClose(np10(7))
            FileClose(np10(8))
            FileClose(np10(9))
            Me.Enabled = True
        End Try

    End Sub


    Private Sub Disp_Rslt()

        ' sw_CAL is an integer tested as a Boolean, so any nonzero reload result blocks the
        ' display and re-enables the form.
        If GALDEREN_Chk.sw_CAL Then
            AS_MSG_BOX.AS_MSG("計算が行われていません", MsgBoxStyle.OkOnly, "メッセージ", Nothing)
            Me.Enabled = True
            Exit Sub
        End If

        Call Read_Skd()
        ' The two displacement files are read only for a nonzero Sw_Sekkei with either of the
        ' sw_Genk switches 5 or 6 set. This test reads the reloaded copy, GALDEREN_Chk.
        If GALDEREN_Chk.khn.Sw_Sekkei <> 0 AndAlso (GALDEREN_Chk.Clj.sw_Genk(5) <> 0 Or GALDEREN_Chk.Clj.sw_Genk(6) <> 0) Then '160629
            Call Read_Hsd()
            Call Read_Htd()
        End If
        Call Read_Examine(GALDEREN_Chk) '数値解析案
        Me.Enabled = True
        ' Modal: returns only after the result window closes.
        FrmRslt_B.ShowDialog()

    End Sub

    Private Sub MenuItem_RunDsp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem_RunDsp.Click

        ' Shows results from files already written, with no recalculation and no key check.
        Call Disp_Rslt()

    End Sub

    Private Sub MenuItem_Print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem_Print.Click, ToolStripButton5.Click

        'カレントドライブ･パス変更
        ChDrive(GALDEREN_PATH)
        ChDir(GALDEREN_PATH)

        'プロテクトキーチェック SP_MODE = -1のとき、プロテクト無し
        Chk_Protect_Attest()
        If SP_MODE < 0 Then
            Exit Sub
        End If
        ' Printing needs the same key check as a calculation, and the same working folder.
        Call Print_Main()
    End Sub

    ''' <summary>
    ''' The part of MenuItem_Print_Click after the key check, in the program folder: old report
    ''' files deleted, the report written (AEC_Print_Data) and the viewer run until it closes.
    ''' </summary>
    Friend Sub Print_Main()
        Dim p As System.Diagnostics.Process

        ' The report files are written with upper-case extensions, and the patterns match case on
        ' Linux.
        '旧出力ファイルの削除
        If Dir("*.PFM") <> "" Then
            ' The old report files are removed before the sw_CAL test, so they are gone even when
            ' printing is then refused.
            Kill("*.PFM")
        End If

        If Dir("*.PDT") <> "" Then
            Kill("*.PDT")
        End If

        If Dir("*.PFA") <> "" Then
            Kill("*.PFA")
        End If

        If Dir("*.PZA") <> "" Then
            Kill("*.PZA")
        End If

        If Dir("Z*.PZK") <> "" Then
            Kill("Z*.PZK")
        End If

        If GALDEREN_Chk.sw_CAL Then
            AS_MSG_BOX.AS_MSG("計算が行われていません", MsgBoxStyle.OkOnly, My.Application.Info.Title, Nothing)
            Exit Sub
        End If

        ' Writes the report files that the viewer is opened on next.
        Call AEC_Print_Data()

        ' WaitForExit blocks the form's thread until the viewer closes; only then is the process
        ' handle released.
        p = System.Diagnostics.Process.Start("VIEWAEC2007.EXE", "/NotEdit /PDTOPEN")
        p.WaitForExit()
        p.Close()
        p.Dispose()

    End Sub

    Private Sub MenuItem_HelpM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem_HelpM.Click, ToolStripButton6.Click
        Dim myPdfPath As String
        Dim myRes As Long

        'カレントドライブ･パス変更
        ChDrive(GALDEREN_PATH)
        ChDir(GALDEREN_PATH)

        ' The PDF name is relative, so it is found in GALDEREN_PATH after the ChDir above.
        myPdfPath = "操作説明.pdf"
        ' ShellExecute returns a value of 31 or less on failure and a larger one on success; 5
        ' asks the shell to show the window normally.
        myRes = ShellExecute(GetDesktopWindow(), "open", myPdfPath, Nothing, Nothing, 5)
        If (myRes <= 31) Then
            AS_MSG_BOX.AS_MSG("pdfファイルに関連づけられたアプリケーションが見つかりません", MsgBoxStyle.Exclamation, My.Application.Info.Title, Nothing)
            Exit Sub
        End If
    End Sub

    Private Sub MenuItem_HelpN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem_HelpN.Click
        Dim myPdfPath As String
        Dim myRes As Long

        'カレントドライブ･パス変更
        ChDrive(GALDEREN_PATH)
        ChDir(GALDEREN_PATH)

        ' Same lookup and failure test as the manual handler, for a different PDF.
        myPdfPath = "商品概説.pdf"
        myRes = ShellExecute(GetDesktopWindow(), "open", myPdfPath, Nothing, Nothing, 5)
        If (myRes <= 31) Then
            AS_MSG_BOX.AS_MSG("pdfファイルに関連づけられたアプリケーションが見つかりません", MsgBoxStyle.Exclamation, My.Application.Info.Title, Nothing)
            Exit Sub
        End If
    End Sub

    Private Sub MenuItem_HelpV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem_HelpV.Click
        frmAbout.ShowDialog()
    End Sub

    Private Sub MenuItem_RevRec_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem_RevRec.Click
        Dim myArticePath As String
        Dim myRes As Long

        'カレントドライブ･パス変更
        ChDrive(GALDEREN_PATH)
        ChDir(GALDEREN_PATH)

        '改定記録の更新に使用
        FileOpen(1, "AutoVerUp.inf", OpenMode.Input)
        LineInput(1)
        LineInput(1)
        LineInput(1)
        LineInput(1)
        LineInput(1)
        LineInput(1)
        myArticePath = LineInput(1)
        FileClose(1)

        ' The result of ShellExecute is not checked here, so a failed open shows no message.
        myRes = ShellExecute(GetDesktopWindow(), "open", myArticePath, Nothing, Nothing, 5)

    End Sub

    Private Sub MenuItem_Update_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem_Update.Click
        'カレントドライブ･パス変更
        ChDrive(GALDEREN_PATH)
        ChDir(GALDEREN_PATH)

        '保存確認・保存
        If SP_MODE <> -1 Then
            ChkGALDERENData()
            Call SaveCheck()
        End If

        Dim p As System.Diagnostics.Process
        ' Runs the updater and waits for it; its exit code decides whether this program keeps
        ' running.
        p = System.Diagnostics.Process.Start("AutoVerUp.exe")
        '待機（必要なし）
        p.WaitForExit()
        '終了コード（未設定時は 0 ）
        Select Case p.ExitCode
            Case 0
                p.Close()           '後片付け
                p.Dispose()
            ' Code 259 only leaves the process handle open.
            Case 259                '実行中
            Case Else               '終了
                ' Exit code 3 sets AUTO_SW and ends the program at once through End, after
                ' Application.Exit.
                If p.ExitCode = 3 Then '新しいバージョンを起動
                    p.Close()           '後片付け
                    p.Dispose()

                    AUTO_SW = True      '自動アップデート処理中
                    '現在のアプリケーションを終了
                    Application.Exit()
                    End
                End If
                p.Close() 'プロセスを閉じる
                p.Dispose()
        End Select
    End Sub

    ''' <summary>
    ''' Toggles the version-check flag and mirrors it in the menu check mark.
    ''' </summary>
    Private Sub MenuItem_NewVer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem_NewVer.Click
        'バージョンのチェックを行う
        If g_VerCheckFlag Then
            g_VerCheckFlag = False
        Else
            g_VerCheckFlag = True
        End If
        MenuItem_NewVer.Checked = g_VerCheckFlag
    End Sub

    Private Sub MenuItem_User_Page_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem_User_Page.Click
        Dim myUser As String
        Dim myPass As String
        Dim myLoginPath As String
        Dim myVarPath As String
        Dim myRes As Long

        'カレントドライブ･パス変更
        ChDrive(GALDEREN_PATH)
        ChDir(GALDEREN_PATH)

        myUser = g_UserID
        myPass = g_UserPass

        ' The stored ID and password are percent-encoded, so characters such as & or = cannot
        ' split the query string.
        myVarPath = "?imp_Login_ID=" & Uri.EscapeDataString(myUser) & "&" & "imp_PassWord=" & Uri.EscapeDataString(myPass) & "&" & "auto"
        ' With either value empty, the login page opens with no query at all.
        If myUser = "" Or myPass = "" Then
            'IDとパスワードが保存されていない場合
            myVarPath = ""
        End If

        myLoginPath = "https://license.vendor.example/user/login.jsp" & myVarPath

        myRes = ShellExecute(GetDesktopWindow(), "open", myLoginPath, Nothing, Nothing, 5)
    End Sub

    Private Sub GridofPile_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridofPile00.Enter
        'インフォーメーションウィンドウのメッセージ表示
        Call Msg_gm(0, 4, 0)
    End Sub

    ''' <summary>
    ''' Returns 0 when all inputs pass and 1 when any check fails. Every check runs, so one call can
    ''' show several messages, and each negative field is reset to 0.000.
    ''' </summary>
    Private Function Chk_GALDEREN_Tab_Data() As Integer
        Dim HMBM_STP(1) As Double		'[最大, 最小] nop/m
        Dim PMM_Gbair As Double			'杭の外径 (m)
        Dim PMM_Thick As Double			'杭の厚さ (m)
        Dim PMM_Spc As Double			'杭スパン/2 (m/本)
        Dim NP As Integer				'ｸﾞﾙｰﾌﾟ杭による基数(1,2,3,4,5,6)
        Dim HOSEI1 As Double			'杭本数除数

        Chk_GALDEREN_Tab_Data = 0

        '鋼管式または、矢板式上部工2円に必要なデータ
        '鋼管式または、矢板式上部工2円データチェック
        PMM_Gbair = Val(Txt_gm0001.Text)
        PMM_Thick = Val(Txt_gm0002.Text)
        PMM_Spc = Val(Txt_gm0005.Text)
        HMBM_STP(0) = Val(Txt_gm0015.Text)
        HMBM_STP(1) = Val(Txt_gm0016.Text)

        If PMM_Gbair < 0 Then
            Call AS_MSG_BOX.AS_MSG("適切な値を入力して下さい", MsgBoxStyle.OkOnly, "入力エラー", Nothing)
            Txt_gm0001.Text = "0.000"
            Chk_GALDEREN_Tab_Data = 1
        End If
        If PMM_Thick < 0 Then
            Call AS_MSG_BOX.AS_MSG("適切な値を入力して下さい", MsgBoxStyle.OkOnly, "入力エラー", Nothing)
            Txt_gm0002.Text = "0.000"
            Chk_GALDEREN_Tab_Data = 1
        End If

        If PMM_Spc < 0 Then
            Call AS_MSG_BOX.AS_MSG("適切な値を入力して下さい", MsgBoxStyle.OkOnly, "入力エラー", Nothing)
            Txt_gm0005.Text = "0.000"
            Chk_GALDEREN_Tab_Data = 1
        End If

        If HMBM_STP(0) < 0 Then
            Call AS_MSG_BOX.AS_MSG("適切な値を入力して下さい", MsgBoxStyle.OkOnly, "入力エラー", Nothing)
            Txt_gm0015.Text = "0.000"
            Chk_GALDEREN_Tab_Data = 1
        End If

        If HMBM_STP(1) < 0 Then
            Call AS_MSG_BOX.AS_MSG("適切な値を入力して下さい", MsgBoxStyle.OkOnly, "入力エラー", Nothing)
            Txt_gm0016.Text = "0.000"
            Chk_GALDEREN_Tab_Data = 1
        End If

        NP = 0
        If PMM_Spc <> 0 Then
            ' NP becomes the ceiling of the outer diameter divided by the spacing. For 1.0 / 0.3 =
            ' 3.33, Int gives 3 and the remainder is nonzero, so NP ends at 4 and HOSEI1 = 0.333 ×
            ' 0.3 / 2 = 0.05. For 1.0 / 0.25 = 4 exactly, NP goes to 3 and back to 4, with HOSEI1
            ' = 0.125.
            HOSEI1 = PMM_Gbair / PMM_Spc : NP = Int(PMM_Gbair / PMM_Spc) '整数化
            ' In this single-line If, both statements before Else belong to the Then branch.
            If HOSEI1 - NP = 0 Then NP -= 1 : HOSEI1 = PMM_Spc / 2 Else HOSEI1 = (HOSEI1 - NP) * PMM_Spc / 2
            NP += 1
        Else
            NP = 0
        End If

        ' Six or more members along the normal-parallel direction are rejected, and the spacing
        ' field is cleared.
        If NP > 5 Then
            Call AS_MSG_BOX.AS_MSG("法線平行方向の鋼材本数は６本以上は設定出来ません", MsgBoxStyle.OkOnly, "入力エラー", Nothing)
            Txt_gm0005.Text = "0.000"
            Chk_GALDEREN_Tab_Data = 1
        End If

    End Function

End Class
End Namespace
