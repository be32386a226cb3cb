' Keeps NetKey.DAT, a one-line file in the current directory that lets the program run without the
' license server for a time. Each function reads the line as Shift_JIS, decodes it with
' g_WebLicense.UnProtectedString and splits it on '＊'. The six fields are: program number, NIC
' text, a limit, a last-use time in seconds since 1970/1/1 local time, an ON/OFF flag and the
' LMDate text. NetKey_Create writes the file with OFF, NetKey_On switches it to ON, NetKey_Check
' validates it and enables avoidance, and NetKey_LCheck re-checks it on later runs; each rewrites
' it encoded with ProtectedString.
Option Strict Off
Option Explicit On
Imports GALDEREN_SI

Namespace GALDEREN_SI
Module basNetKey

    Public g_Avoid As Boolean       'ネットキー初期化時の認証回避フラグ
    Public g_WebLicense As GARDENIALicense2.Class1  'Webライセンス認証
    Public LMDate As String         '使用期限日
    Public TDDate As String         '当日日付（認証サーバー）

    Public Function NetKey_On() As Integer
        Dim Cnt_text As String
        Dim wrText As String
        Dim reader As System.IO.StreamReader
        Dim writer As System.IO.StreamWriter
        Dim mara() As String


        ' No other value is ever assigned, so NetKey_On returns -1 in every case; its only effect
        ' is the rewrite of the file.
        NetKey_On = -1

        If My.Computer.FileSystem.FileExists("NetKey.DAT") = True Then

            reader = My.Computer.FileSystem.OpenTextFileReader("NetKey.DAT", System.Text.Encoding.GetEncoding("shift_jis"))
            Cnt_text = reader.ReadLine
            reader.Close()

            ' An empty decode is treated as an unreadable file, and the file is deleted.
            Cnt_text = g_WebLicense.UnProtectedString(Cnt_text)

            If Cnt_text = "" Then
                My.Computer.FileSystem.DeleteFile("NetKey.DAT")
            Else


                mara = Split(Cnt_text, "＊")

                ' Keeps fields 0–3 and 5 and forces field 4 to ON. The line needs at least six
                ' '＊'-separated fields, or the index raises an exception.
                wrText = mara(0) & "＊" & mara(1) & "＊" & mara(2) & "＊" & mara(3) & "＊" & "ON＊" & mara(5)
                wrText = g_WebLicense.ProtectedString(wrText)

                writer = My.Computer.FileSystem.OpenTextFileWriter("NetKey.DAT", False, System.Text.Encoding.GetEncoding("shift_jis")) '書き込み用ファイルを開く
                '内容を書き込む
                writer.WriteLine(wrText)

                writer.Close()
            End If

        End If


    End Function

    Public Function NetKey_Limit(ByRef rval As Boolean) As String
        Dim Cnt_text As String
        Dim reader As System.IO.StreamReader
        Dim mara() As String


        ' There is no existence check, so callers must make sure NetKey.DAT exists before calling.
        reader = My.Computer.FileSystem.OpenTextFileReader("NetKey.DAT", System.Text.Encoding.GetEncoding("shift_jis"))
        Cnt_text = reader.ReadLine
        reader.Close()
        Cnt_text = g_WebLicense.UnProtectedString(Cnt_text)    '＊区切り

        If Cnt_text = "" Then
            My.Computer.FileSystem.DeleteFile("NetKey.DAT")
            NetKey_Limit = "0"
            rval = False
        Else

            mara = Split(Cnt_text, "＊")    '2014/08/07 NULL⇒""
            NetKey_Limit = mara(2)          '有効期間(日数:文字形式)を返す
            LMDate = mara(5)                '最終更新日をグローバル変数へ
            rval = True                     '戻り値　True

        End If

    End Function

    Public Function NetKey_LCheck() As Integer
        '   認証用ファイルの存在を確認する
        '   有りの場合
        '   認証ファイルの内容をチェック
        '   パスワードを戻し、期限内のみ実行
        If My.Computer.FileSystem.FileExists("NetKey.DAT") = False Then
            NetKey_LCheck = -1
            MsgBox("認証を回避する情報がありません。", MsgBoxStyle.OkOnly Or MsgBoxStyle.Information, "ステータス")
            Exit Function
        End If

        Dim Cnt_text As String
        Dim reader As System.IO.StreamReader
        Dim mara() As String
        Dim LTime As Long
        Dim TDTime As Long

        reader = My.Computer.FileSystem.OpenTextFileReader("NetKey.DAT", System.Text.Encoding.GetEncoding("shift_jis"))   '読み込み用ファイルを開く

        Cnt_text = reader.ReadLine()     '1行読込
        reader.Close()                  '閉じる

        Cnt_text = g_WebLicense.UnProtectedString(Cnt_text)    '＊区切り

        If Cnt_text = "" Then

            My.Computer.FileSystem.DeleteFile("NetKey.DAT")
            NetKey_LCheck = -1

        Else
            mara = Split(Cnt_text, "＊")
            ' Both fields are converted from text to Long implicitly, so a non-numeric field
            ' raises an exception here.
            TDTime = mara(2)
            LTime = mara(3)

            '   認証キーではじめて運用する場合に
            '   期限と現在の時間に差分がある！
            If DateDiff("s", "1970/1/1 0:0:0", Now) > TDTime Then
                My.Computer.FileSystem.DeleteFile("NetKey.DAT")
                NetKey_LCheck = -1
                MsgBox("利用期限を超過しました。計算処理を中止します。", MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical, "認証エラー")
                Exit Function
            End If

            '   暗号化のために現在時刻よりも増やしてあるため
            '   切り替わり時刻で不信と間違う事がある。
            '   その対策として、現在時刻が参照時刻を上回ったら書き戻す
            '   ただし、最終更新時刻を超過した物は更新しない。
            If LTime > DateDiff("s", "1970/1/1 0:0:0", Now) Then
                My.Computer.FileSystem.DeleteFile("NetKey.DAT")
                NetKey_LCheck = -1
                MsgBox("登録情報に異常があるか利用期限を超過しました。計算処理を中止します。", MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical, "認証エラー")
                Exit Function
            End If

            If (DateDiff("s", "1970/1/1 0:0:0", Now) - LTime) > (24 * 60 * 60 * 30) Then
                My.Computer.FileSystem.DeleteFile("NetKey.DAT")
                NetKey_LCheck = -1
                MsgBox("認証回避の期限を超過しました。計算処理を中止します。", MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical, "認証エラー")
                Exit Function
            End If


            ' On success, field 3 gets the current second and field 4 gets ON, so the 30-day
            ' window restarts from each successful run.
            Cnt_text = mara(0) & "＊" & mara(1) & "＊" & mara(2) & "＊" & CStr(DateDiff("s", "1970/1/1 0:0:0", Now)) & "＊" & "ON＊" & mara(5)
            Cnt_text = g_WebLicense.ProtectedString(Cnt_text)

            Dim writer As System.IO.StreamWriter
            writer = My.Computer.FileSystem.OpenTextFileWriter("NetKey.DAT", False, System.Text.Encoding.GetEncoding("shift_jis")) '書き込み用ファイルを開く
            '内容を書き込む
            writer.WriteLine(Cnt_text)
            writer.Close()
            NetKey_LCheck = 1

            Exit Function

        End If

    End Function

    ''' <summary>
    ''' Writes a fresh OFF entry holding the NIC text from Get_Nic, LMT as field 2, the current
    ''' second as field 3 and the shared LMDate as field 5, overwriting any existing file. No return
    ''' value is assigned, so it returns 0.
    ''' </summary>
    Public Function NetKey_Create(LMT As String) As Integer

        Dim Cnt_text As String
        Dim MACA As String = ""
        Dim NIC As String = ""              'NIC表示用

        '   認証用ファイルの存在を確認する
        '   期限とカウント


        g_WebLicense.Get_Nic(MACA, NIC)

        Cnt_text = CStr(ProgramNum) & "＊" & NIC & "＊" & LMT & "＊" & CStr(DateDiff("s", "1970/1/1 0:0:0", Now)) & "＊" & "OFF＊" & LMDate
        Cnt_text = g_WebLicense.ProtectedString(Cnt_text)

        Dim writer As System.IO.StreamWriter
        writer = My.Computer.FileSystem.OpenTextFileWriter("NetKey.DAT", False, System.Text.Encoding.GetEncoding("shift_jis")) '書き込み用ファイルを開く
        '内容を書き込む
        writer.WriteLine(Cnt_text)
        writer.Close()

    End Function

    ''' <summary>
    ''' Avoid is written only when field 4 is exactly ON or OFF; otherwise the caller's value
    ''' decides whether checking goes on. An empty decode returns the current SP_MODE unchanged and
    ''' keeps the file.
    ''' </summary>
    Public Function NetKey_Check(ByRef Avoid As Boolean) As Integer

        Dim reader As System.IO.StreamReader
        Dim Cnt_text As String
        Dim mara() As String
        Dim LTime, TDTime As Long
        Dim NetNIC As String
        Dim ProgNum As Integer
        Dim i, InbrFlg, iRet As Integer
        Dim nic As String

        reader = My.Computer.FileSystem.OpenTextFileReader("NetKey.DAT", System.Text.Encoding.GetEncoding("shift_jis"))

        Cnt_text = reader.ReadLine
        reader.Close()

        Cnt_text = g_WebLicense.UnProtectedString(Cnt_text)    '＊区切り

        If Cnt_text = "" Then
            NetKey_Check = SP_MODE
            Exit Function
        End If
        mara = Split(Cnt_text, "＊")
        ProgNum = CInt(mara(0))
        NetNIC = mara(1)
        TDTime = mara(2)            '当日日付の１日後を最終期間とする
        LTime = mara(3)             '起動時刻は暗号化のために５秒加算

        LMDate = mara(5)            '直前の初期化時点

        If mara(4) = "ON" Then      'チェックを初期化時に使用
            Avoid = True
        End If

        If mara(4) = "OFF" Then     '初期化時にチェックを使用していない
            Avoid = False
        End If


        If Avoid = False Then
            MsgBox("通信回線は正常です。認証回避の処理は停止しました。", MsgBoxStyle.OkOnly Or MsgBoxStyle.Information, "ステータス")
            NetKey_Check = SP_MODE
            Exit Function

        End If

        '   期間最終日付（登録時日付＋延長期間の翌日）チェック

        If TDTime = 0 Then

            ' A zero limit becomes one day from now, capped at 23:59:59 of LMDate. For example, if
            ' LMDate is today, the cap is tonight and it wins over now + 86,400.
            TDTime = DateDiff("s", "1970/1/1 0:0:0", Now) + (24 * 60 * 60)  '翌日を取得
            If TDTime > DateDiff("s", "1970/1/1 0:0:0", LMDate & " 23:59:59") Then
                TDTime = DateDiff("s", "1970/1/1 0:0:0", LMDate & " 23:59:59")
            End If


        End If

        ' SP_MODE starts at 1, and each failed check below lowers it to -2. The value -3 marks a
        ' NIC mismatch while Get_Nic itself returned a negative result.
        SP_MODE = 1 'ここで1

        '   通信チェック
        If (DateDiff("s", "1970/1/1 0:0:0", Now) - LTime) > (24 * 60 * 60 * 30) Then
            SP_MODE = -2
        End If

        '   プログラム番号チェック
        If ProgramNum <> ProgNum Then SP_MODE = -2

        '   NICチェック
        nic = ""
        NetNIC = ""
        iRet = g_WebLicense.Get_Nic(NetNIC, nic)
        Dim NICA() As String
        ' The current NIC text is split on ':', and the machine passes if any piece occurs
        ' anywhere in the stored field 1.
        NICA = Split(nic, ":")
        InbrFlg = 0
        For i = 0 To UBound(NICA)
            If InStr(1, mara(1), NICA(i)) <> 0 Then
                InbrFlg = 1
                Exit For
            End If
        Next i

        If InbrFlg = 0 Then
            SP_MODE = -2
        End If

        If InbrFlg = 0 And iRet < 0 Then
            SP_MODE = -3
        End If

        If LTime > DateDiff("s", "1970/1/1 0:0:0", Now) Then
            SP_MODE = -2
        End If

        If TDTime < DateDiff("s", "1970/1/1 0:0:0", Now) Then
            SP_MODE = -2
        End If

        If SP_MODE = 1 Then
            ' NetNIC is reused as the output line. The TDTime written here includes any limit
            ' computed above, so a zero limit is fixed on the first success. NetMode 99 then sends
            ' the parameterless Chk_Protect_Attest to NetKey_LCheck.
            NetNIC = CStr(ProgramNum) & "＊" & mara(1) & "＊" & CStr(TDTime) & "＊" & CStr(DateDiff("s", "1970/1/1 0:0:0", Now)) & "＊" & "ON＊" & mara(5)
            NetNIC = g_WebLicense.ProtectedString(NetNIC)
            Dim writer As System.IO.StreamWriter
            writer = My.Computer.FileSystem.OpenTextFileWriter("NetKey.DAT", False, System.Text.Encoding.GetEncoding("shift_jis")) '書き込み用ファイルを開く
            '内容を書き込む
            writer.WriteLine(NetNIC)

            writer.Close()
            NetMode = 99
            MsgBox("認証サーバーに障害があるとして認証を回避しました。", MsgBoxStyle.OkOnly Or MsgBoxStyle.Information, "認証回避")
        Else
            '   認証情報の異常ならファイル消去
            If SP_MODE = -3 Then
                ' A -3 failure keeps NetKey.DAT, while every other failure deletes it below; both
                ' end with SP_MODE -1.
                SP_MODE = -1
                MsgBox("ネットワークが有効ではありません。回避処理を中止します。", MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical, "認証エラー")
            Else
                Kill("NetKey.DAT")
                SP_MODE = -1

                MsgBox("登録情報に異常があるか利用期限を超過しました。回避処理を中止します。", MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical, "認証エラー")
            End If
        End If

        NetKey_Check = SP_MODE

    End Function

    ''' <summary>
    ''' Returns True only when NetKey.DAT exists, decodes to non-empty text and has a non-zero field
    ''' 2. CLng raises an exception if field 2 is not numeric.
    ''' </summary>
    Public Function NetKey_Avoid() As Boolean
        Dim reader As System.IO.StreamReader
        Dim Cnt_text As String
        Dim mara() As String

        NetKey_Avoid = True

        '   ネットワークキーがない場合
        If My.Computer.FileSystem.FileExists("NetKey.DAT") = False Then
            NetKey_Avoid = False
            Exit Function
        End If

        reader = My.Computer.FileSystem.OpenTextFileReader("NetKey.DAT", System.Text.Encoding.GetEncoding("shift_jis"))
        Cnt_text = reader.ReadLine
        reader.Close()

        Cnt_text = g_WebLicense.UnProtectedString(Cnt_text)    '＊区切り

        If Cnt_text = "" Then
            NetKey_Avoid = False
            Exit Function
        End If

        mara = Split(Cnt_text, "＊")
        If CLng(mara(2)) = 0 Then
            NetKey_Avoid = False
        End If

    End Function

End Module
End Namespace
