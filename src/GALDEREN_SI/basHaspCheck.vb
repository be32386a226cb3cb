' Reads an encoded 12-character serial from AECPRO.KEY in the current directory and maps it
' through a 36-entry table into Srial_No. Only if funChkSrial accepts that serial does funLogin
' log in to the HASP key through AECHSP32.DLL. key_tbl and Srial_No are public; the web-license
' calls in basMenuCheck pass Srial_No on. funLogout calls the DLL's logout with SP_MODE as the
' login mode, and Chk_Protect_Attest calls it just before logging in again.
Option Strict Off
Option Explicit On 
Imports GALDEREN_SI

Namespace GALDEREN_SI
Module basHaspCheck
    ''' <summary>
    ''' Besides the HASP DLL calls here, the Sentinel, web-license and NetKey.DAT checks in the
    ''' other modules use this same program number.
    ''' </summary>
    Public Const ProgramNum As Integer = 218
    Public Const ProgramNum_old As Integer = 218
    Private Const pass1 As Integer = 4497
    Private Const pass2 As Integer = 2795
    Private Const SeedCode As Integer = 16220
    Private Const RetValue1 As Integer = 33517
    Private Const RetValue2 As Integer = 47607
    Private Const RetValue3 As Integer = 51736
    Private Const RetValue4 As Integer = 4100
    Public Srial_No As String       'シリアル番号
    Public key_tbl(35) As String    '暗号化テーブル
    Declare Function HaspLogIn Lib "AECHSP32.DLL" _
                               (ByVal SeedCode As Integer, _
                                ByVal ProgramNum As Integer, _
                                ByVal pass1 As Integer, _
                                ByVal pass2 As Integer, _
                                ByVal RetValue1 As Integer, _
                                ByVal RetValue2 As Integer, _
                                ByVal RetValue3 As Integer, _
                                ByVal RetValue4 As Integer) As Integer
    Declare Function HaspLogOut Lib "AECHSP32.DLL" _
                               (ByVal SeedCode As Integer, _
                                ByVal ProgramNum As Integer, _
                                ByVal pass1 As Integer, _
                                ByVal pass2 As Integer, _
                                ByVal RetValue1 As Integer, _
                                ByVal RetValue2 As Integer, _
                                ByVal RetValue3 As Integer, _
                                ByVal RetValue4 As Integer, _
                                ByVal LoginMode As Integer) As Integer
    '----------------------------------------------------------------------------------
    '機能：HASPキー認証関数
    '引数：なし
    '戻値：1 ： 認証成功
    '     -1： 認証失敗
    '備考：
    '----------------------------------------------------------------------------------
    Function funLogin() As Object
        Dim i As Integer
        Dim Ret As Object

        Dim Temp(12) As String
        Dim Temp2 As String
        Dim Srial(12) As String


        '   暗号化テーブルを作成する
        For i = 0 To 35
            key_tbl(i) = Mid("O46F1JIWX9CLE5G3ZTAVS28DH7NMPBRKU0QY", i + 1, 1)
        Next i


        Dim check_flg As Integer = 1 'この行を追加
        If check_flg = 0 Then '条件式のイコール=の数を二つから一つに変更
            Ret = 1
        Else
            ' With check_flg fixed at 1, this branch is the one taken, so funLogin returns -1
            ' unless HaspLogIn runs.
            Ret = -1
        End If

        '   暗号化シリアル番号を初期化する
        For i = 0 To 11
            Temp(i) = ""
        Next i

        '   シリアル番号を初期化する
        Srial_No = ""

        ' Dir returns an empty string when the file is not in the current directory; the read is
        ' then skipped and -1 is returned.
        Temp2 = Dir("AECPRO.KEY", FileAttribute.Normal)

        If Len(Temp2) <> 0 Then

            '   AECPRO.KEYファイルをオープンする
            Using reader As New System.IO.StreamReader("AECPRO.KEY")
                '   オープンしたファイルを１バイトずつ読込む
                For i = 0 To 11
                    ' Read returns -1 at end of file, and Convert.ToChar rejects that with an
                    ' OverflowException, so the file must hold at least 12 characters.
                    Temp(i) = Convert.ToChar(reader.Read())
                Next i
                'AECPRO.KEYファイルをクローズする
                reader.Close()
            End Using


            '   暗号化されたシリアル番号を変換する
            For i = 0 To 11
                ' Digits (codes 48–57) select entries 0–9 and upper-case letters (65–90) select
                ' entries 10–35. For example, '7' gives 55 - 48 = 7 and 'C' gives 67 - 55 = 12.
                ' Any other character leaves Srial(i) as Nothing, which adds nothing to Srial_No,
                ' so the serial can come out shorter than 12.
                If Asc(Temp(i)) >= 48 And Asc(Temp(i)) <= 57 Then
                    Srial(i) = key_tbl(Asc(Temp(i)) - 48)
                End If
                If Asc(Temp(i)) >= 65 And Asc(Temp(i)) <= 90 Then
                    Srial(i) = key_tbl(Asc(Temp(i)) - 55)
                End If
                If i = 0 Then
                    Srial_No = Srial(i)
                Else
                    Srial_No = Srial_No & Srial(i)
                End If
            Next i

            '   シリアルチェックを行う
            If funChkSrial(Srial_No) <> False Then
                ' Runs only when funChkSrial returns True. The DLL's return value then becomes
                ' funLogin's result and, through Chk_Protect_Attest, SP_MODE.
                Ret = HaspLogIn(SeedCode, ProgramNum, pass1, pass2, _
                                RetValue1, RetValue2, RetValue3, RetValue4)
            End If
        End If

        Return Ret
    End Function


    Function funLogout() As Object
        Dim Ret As Object

        Dim check_flg As Integer = 1 'この行を追加
        If check_flg = 0 Then '条件式のイコール=の数を二つから一つに変更
            Ret = 1
        Else
            Ret = -1
        End If

        ' The DLL's return value replaces the -1 set above and is what funLogout returns.
        Ret = HaspLogOut(SeedCode, ProgramNum, pass1, pass2, _
                        RetValue1, RetValue2, RetValue3, RetValue4, SP_MODE)
        Return Ret
    End Function

    '----------------------------------------------------------------------------------
    '機能：シリアル番号チェック関数
    '引数：s ： AECPRO.KEY から変換したシリアル番号
    '戻値：True  ： 発行済みのシリアル番号
    '     False ： それ以外
    '備考：発行済みシリアル番号の一覧はこのソースに無いため、どの番号も認めない。
    '     False の間は HASPキーに問い合わせず、funLogin は -1 を返す。
    '----------------------------------------------------------------------------------
    Function funChkSrial(ByVal s As String) As Boolean
        funChkSrial = False
    End Function
End Module
End Namespace
