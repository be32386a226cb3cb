' Reads and writes load-combination (.cmb) files, records a TIMEDATE note of the current file,
' checks for and copies result files, and opens import (.iyk) files. File_Open_KMWS and
' File_Save_KMWS get a file name from frmMain's dialogs and pass it to Open_File_KMWS or
' Save_File_KMWS. Those two use the same fixed-width Shift-JIS layout: a header holding the
' structure code, then, for each of four directions, ultimate and serviceability rows of 18
' five-character values. The import path goes from File_Open_Import to File_Import_SetFMenu, which
' updates the shared import folder, the window title and the import MRU list.
Option Explicit On
Imports Microsoft.VisualBasic.FileIO
Imports Microsoft.VisualBasic.ApplicationServices
Imports System.IO
Imports System.Text
Imports System.IO.Compression
Imports System.IO.Compression.ZipFile
Namespace GALDEREN_SI
Partial Module FILE_IO

    ''' <summary>
    ''' Writes four lines: the date as yy/MM/dd, the time, the current file title and
    ''' GALDEREN_FPath. Any exception is swallowed, so a failed write leaves no trace and no
    ''' message.
    ''' </summary>
    Public Sub Save_TIME()
        ' TIMEDATE is a relative name, so it is written into GALDEREN_PATH.
        ChDrive(GALDEREN_PATH)
        ' ChDir changes the working directory for the whole process, not only for this method.
        ChDir(GALDEREN_PATH)
        Try
            ' False truncates any existing TIMEDATE rather than appending to it.
            Using sw As New System.IO.StreamWriter("TIMEDATE", False, Encoding.GetEncoding("Shift-JIS"))
                sw.WriteLine(Format(Now, "yy/MM/dd"))
                ' "HH" gives the 24-hour clock.
                sw.WriteLine(Format(Now, "HH:mm:ss"))
                ' Drops the extension, e.g. "abc.galderen" becomes "abc", as File_Open_SetFMenu does.
                sw.WriteLine(Left(GALDEREN_FTitle, InStrRev(GALDEREN_FTitle, ".") - 1))
                sw.WriteLine(GALDEREN_FPath)
                sw.Close()
            End Using
        Catch ex As Exception

        End Try

    End Sub
    '********************************************************
    '*　　組み合わせファイルを開く
    '********************************************************
    Public Function File_Open_KMWS(ByVal GALDEREN As GALDEREN_data)

        ' Returns 0 once a file is chosen and -1 on cancel. Open_File_KMWS's result is not passed
        ' on, and it shows its own messages for read errors.
        Dim sFname As String
        'OK受領フラグの初期化
        File_Open_KMWS = 0
        With frmMain.OpenFileDialog1
            .FileName = ""      'ファイル名を初期化
            .Filter = "荷重の組み合わせ(*.cmb)|*.cmb"
            .InitialDirectory = GALDEREN_FPath
        End With
        'ファイル名の入手
        If frmMain.OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            sFname = frmMain.OpenFileDialog1.FileName
            File_Open_KMWS = 0
        Else
            sFname = ""
            File_Open_KMWS = -1
            Exit Function
        End If

        'ファイルを開く
        Call Open_File_KMWS(sFname, GALDEREN)

    End Function
    '********************************************************
    '*　組み合わせファイルに保存する
    '********************************************************
    Public Function File_Save_KMWS(ByVal GALDEREN As GALDEREN_data) As Object

        ' ans drives the loop below: 0 means ask for a name again, and 1 means a name is accepted.
        Dim ans As Integer
        Dim sFname, sFpath, sFtitle As String
        'OK受領フラグの初期化
        File_Save_KMWS = 0
        ans = 0
        sFname = ""
        sFpath = ""
        sFtitle = ""

STT_KScode:
        While ans = 0
            With frmMain.SaveFileDialog1
                .AddExtension = True
                .FileName = ""
                .Filter = "荷重の組み合わせ(*.cmb)|*.cmb"
                .InitialDirectory = GALDEREN_FPath
                ' Overwriting is confirmed by the loop's own Yes/No/Cancel box, so the dialog's
                ' prompt is off.
                .OverwritePrompt = False
            End With
            'ファイル名の入手
            If frmMain.SaveFileDialog1.ShowDialog() = DialogResult.OK Then
                sFname = frmMain.SaveFileDialog1.FileName
            Else
                sFname = ""
                File_Save_KMWS = 1
                Exit Function
            End If

            ' Only sFtitle is used afterwards, for the overwrite message.
            Call GetFilePath(sFname, sFpath, sFtitle)

            ' Dir returns a non-empty name only when the file already exists; a new file is
            ' accepted at once.
            If Dir(sFname, FileAttribute.Normal) <> "" Then
                ans = AS_MSG_BOX.AS_MSG("既存のファイル[" & sFtitle & "]に上書きしますか", MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Information, "CHECK")
                If ans = 6 Then
                    'Yesボタンをクリックされた場合
                    ans = 1
                ElseIf ans = 7 Then
                    'Noボタンをクリックされた場合
                    sFname = ""
                    ' Clearing the answer to 0 reopens the save dialog, so No lets the user pick
                    ' another name.
                    ans = 0
                ElseIf ans = 2 Then
                    'Cancelボタンをクリックされた場合
                    File_Save_KMWS = 1
                    Exit Function
                End If
            Else
                ans = 1
            End If
        End While

        'ファイルに保存
        Call Save_File_KMWS(sFname, GALDEREN)

    End Function
    '********************************************************
    '*　　組み合わせファイルを開く— 全組み合わせ
    '********************************************************
    Public Function Open_File_KMWS(ByVal FileName As String, ByRef GALDEREN As GALDEREN_data)

        Dim SceneNo%, iChr$

        Dim ArrWD() As String
        Dim ii%, jj%, kk%, ll%

        Open_File_KMWS = 0

        ' A read error is reported and -1 returned, but a short or malformed file can leave KMWS
        ' partly overwritten.
        Try
            'open file
            Using cmb_file As New System.IO.StreamReader _
                (FileName, Encoding.GetEncoding("Shift-JIS"))

                ' Expected layout is 57 lines. There is one header, then four blocks of 14 lines:
                ' a direction label, an ultimate label with 7 rows, and a serviceability label
                ' with 4 rows.
                iChr = cmb_file.ReadLine    '1行読み込み
                ' The first 11 characters hold the structure type code written by Save_File_KMWS,
                ' and only a file whose code equals GALDEREN.khn.sww is loaded.
                SceneNo = Val(Mid(iChr, 1, 11))
                ' ArrWD(1) is the structure name written after "$". A header with no "$" makes
                ' ArrWD(1) throw in the mismatch branch, and the Catch then reports a read
                ' failure.
                ArrWD = iChr.Split("$"c)

                ' On a mismatch the file is closed, but the function still returns 0, not -1.
                If SceneNo <> GALDEREN.khn.sww Then
                    Moji = "選択したファイルは" & ArrWD(1) & "で現在、選択している構造物の組み合わせとは異なるデータなので開けません"
                    Call AS_MSG_BOX.AS_MSG(Moji, MsgBoxStyle.OkOnly, "読込エラー")
                    cmb_file.Close()
                    Exit Function
                End If


                For ii = 0 To 3
                    ' The direction label line is read and skipped; blocks are matched by
                    ' position, not by their text.
                    iChr = cmb_file.ReadLine    '1行読み込み
                    For jj = 0 To 1
                        ' Skips the "$終局限界" or "$使用限界" label that precedes each group of rows.
                        iChr = cmb_file.ReadLine    '1行読み込み

                        Select Case jj
                            Case 0
                                For kk = 0 To 6
                                    iChr = cmb_file.ReadLine    '1行読み込み
                                    For ll = 0 To 17
                                        ' Field ll starts at column 1+5*ll; for ll=3 that is
                                        ' characters 16–20. Val gives 0 for a blank or non-numeric
                                        ' field.
                                        GALDEREN.KMWS(SceneNo, ii).Kke(kk, ll) = Val(Mid(iChr, 1 + 5 * (ll), 5))
                                    Next ll
                                Next kk
                            Case 1
                                For kk = 0 To 3
                                    iChr = cmb_file.ReadLine    '1行読み込み
                                    For ll = 0 To 17
                                        ' Serviceability rows go into Kss with the same
                                        ' 18×5-character layout, but there are 4 rows instead of
                                        ' 7.
                                        GALDEREN.KMWS(SceneNo, ii).Kss(kk, ll) = Val(Mid(iChr, 1 + 5 * (ll), 5))
                                    Next ll
                                Next kk
                        End Select
                    Next jj
                Next ii
            End Using
        Catch ex As Exception
            Call AS_MSG_BOX.AS_MSG("ファイルの読み込みに失敗しました" & vbCrLf & ex.Message, MsgBoxStyle.OkOnly, "読込エラー")
            Open_File_KMWS = -1
        End Try

    End Function
    '********************************************************
    '*    組み合わせファイルに保存する
    '********************************************************
    Public Function Save_File_KMWS(ByVal FileName As String, ByVal GALDEREN As GALDEREN_data)

        ' SceneNo is the current structure code and is also the first index into KMWS, so only
        ' that structure's combinations are written.
        Dim SceneNo%, ii%, jj%, kk%, ll%
        Dim WC$


        Save_File_KMWS = 0
        WC = ""

        Try
            'ファイルへの書き込み
            Using cmb_file As New System.IO.StreamWriter _
                (FileName, False, Encoding.GetEncoding("Shift-JIS"))

                '基本項目
                Select Case GALDEREN.khn.sww
                    Case 0
                        ' The width of 11 matches the 11 characters that Open_File_KMWS reads back
                        ' as the code. The text after "$" is the name that the reader shows on a
                        ' mismatch.
                        WC = ValToStr(GALDEREN.khn.sww, "0", 11) & "     $任意構造物"
                    Case 1
                        WC = ValToStr(GALDEREN.khn.sww, "0", 11) & "     $自立矢板・控え矢板－前面矢板"
                    Case 2
                        WC = ValToStr(GALDEREN.khn.sww, "0", 11) & "     $控え矢板－控え工（鋼矢板・鋼管矢板）"
                    Case 3
                        WC = ValToStr(GALDEREN.khn.sww, "0", 11) & "     $控え矢板－控え工（鋼管杭）"
                    Case 4
                        WC = ValToStr(GALDEREN.khn.sww, "0", 11) & "     $棚式"
                    Case 5
                        WC = ValToStr(GALDEREN.khn.sww, "0", 11) & "     $カーテン式・自立式（鋼管杭）"
                    Case 6
                        WC = ValToStr(GALDEREN.khn.sww, "0", 11) & "     $自立式（鋼矢板・鋼管矢板）"
                    Case 7
                        WC = ValToStr(GALDEREN.khn.sww, "0", 11) & "     $胸壁・防潮堤"

                End Select

                ' If sww is outside 0–7, no case matches and an empty first line is written.
                cmb_file.WriteLine(WC)


                SceneNo = GALDEREN.khn.sww
                ' Index ii selects one of four directions: perpendicular to the face line
                ' horizontal and vertical, then parallel horizontal and vertical. The reader
                ' depends on this order.
                For ii = 0 To 3
                    Select Case ii
                        Case 0
                            WC = "$法線直角方向－水平"
                        Case 1
                            WC = "$法線直角方向－鉛直"
                        Case 2
                            WC = "$法線平行方向－水平"
                        Case 3
                            WC = "$法線平行方向－鉛直"
                    End Select

                    cmb_file.WriteLine(WC)
                    For jj = 0 To 1
                        Select Case jj
                            Case 0
                                WC = "$終局限界"
                                cmb_file.WriteLine(WC)
                                For kk = 0 To 6
                                    WC = ""
                                    For ll = 0 To 17
                                        ' Each row is the 18 values concatenated with no
                                        ' separator, so every value must fit the 5-character field
                                        ' that the reader slices.
                                        WC = WC & ValToStr(GALDEREN.KMWS(SceneNo, ii).Kke(kk, ll), "0", 5)
                                    Next ll
                                    cmb_file.WriteLine(WC)
                                Next kk
                            Case 1
                                WC = "$使用限界"
                                cmb_file.WriteLine(WC)
                                For kk = 0 To 3
                                    WC = ""
                                    For ll = 0 To 17
                                        WC = WC & ValToStr(GALDEREN.KMWS(SceneNo, ii).Kss(kk, ll), "0", 5)
                                    Next ll
                                    cmb_file.WriteLine(WC)
                                Next kk
                        End Select  'Select Case jj


                    Next jj
                Next ii

                cmb_file.Close()
            End Using
        Catch ex As Exception
            ' On failure the message is shown and -1 is returned; a partly written file may
            ' remain.
            Call AS_MSG_BOX.AS_MSG("ファイルの保存に失敗しました" & vbCrLf & ex.Message, MsgBoxStyle.OkOnly, "保存エラー")
            Save_File_KMWS = -1
        End Try

    End Function
    '********************************************************
    '*　近接施工カバーの読込データ状態チェック
    '********************************************************
    Public Function Chk_ReadData_Exist( _
        ByVal FileName As String, _
        ByVal FldrName As String, _
        ByVal KCS As String) As Integer


        ' FldrName is joined directly to the name, so it must end with a separator: "dir\" & "abc"
        ' & "." & "txt" gives "dir\abc.txt". Returns 0 if the file exists and 1 if not.
        If System.IO.File.Exists(FldrName & FileName & "." & KCS) = True Then
            'ファイルが存在する
            Chk_ReadData_Exist = 0
        Else
            'ファイルが存在しない
            Chk_ReadData_Exist = 1
        End If


    End Function
    '********************************************************
    '*　計算結果値呼び出し用にファイルをコピー
    '********************************************************
    Public Function Read_And_Save_RsltFile( _
        ByVal rFileName As String, _
        ByVal rFldrName As String, _
        ByVal wFileNmae As String, _
        ByVal wFldrName As String, _
        ByVal KCS As String)

        Dim rFname, wFname As String

        rFname = rFldrName & rFileName & "." & KCS
        wFname = wFldrName & wFileNmae & "." & KCS

        ' True overwrites an existing target. There is no Try, so a missing source or a locked
        ' target raises to the caller and the 0 below is never set.
        System.IO.File.Copy(rFname, wFname, True)

        Read_And_Save_RsltFile = 0

    End Function
    '********************************************************
    '*　インポートファイルを開く
    '********************************************************
    Public Function File_Open_Import(ByVal SW As Integer, ByVal FileName As String)

        Dim StrOpenFileName As String

        '保存していないデータの警告
        If SP_MODE <> -1 Then
            ' Unless SP_MODE is -1, unsaved data is checked first; a result of 2 from SaveCheck
            ' abandons the import with -1.
            If CInt(SaveCheck()) = 2 Then Return -1
        End If

        StrOpenFileName = ""
        ' SW=0 asks the user for a file, starting in the last import folder. Any other SW uses the
        ' FileName given by the caller unchanged.
        If SW = 0 Then
            'ファイルオープン
            With frmMain.OpenFileDialog1
                .FileName = ""      'ファイル名を初期化
                .Filter = "インポート用データ(*.iyk)|*.iyk"
                .InitialDirectory = GALDEREN_FI_Pth
            End With
            If frmMain.OpenFileDialog1.ShowDialog() = DialogResult.OK Then
                StrOpenFileName = frmMain.OpenFileDialog1.FileName
            Else
                StrOpenFileName = ""
                Return -1
            End If
        Else
            StrOpenFileName = FileName
        End If

        'ファイルを開く
        Return File_Import_SetFMenu(StrOpenFileName)

    End Function
    '********************************************************
    '*　インポートファイルのチェック
    '********************************************************
    Public Function File_Import_Check(ByVal StrOpenFileName As String)

        Dim chk As Integer
        chk = 0
        '選択したファイルの拡張子はチェック
        If StrConv(Right(StrOpenFileName, 3), vbLowerCase) = "iyk" Then
            chk = 1
        End If
        If chk = 0 Then Return -1
        Return 0

    End Function
    '********************************************************
    '*　インポートファイルを開く　　FileMenu
    '********************************************************
    Public Function File_Import_SetFMenu(ByVal StrOpenFileName As String)


        'FileMenuの追加のためディレクトリ名、ファイル名を切り出す
        cmb_HR_n = -1
        ' Fills GALDEREN_FI_Pth and GALDEREN_FI_Ttl, so the next import dialog opens in this file's folder.
        GetFilePath(StrOpenFileName, GALDEREN_FI_Pth, GALDEREN_FI_Ttl)
        Dim YTit As String
        ' Strips the four-character ".iyk" suffix for the window title, e.g. "abc.iyk" becomes
        ' "abc".
        YTit = Left(GALDEREN_FI_Ttl, Len(GALDEREN_FI_Ttl) - 4)

        'ファイルの読み込み
        OpenFileAs_Import(StrOpenFileName, GALDERENData)

        'FormMainのタイトル変更
        frmMain.Text = frmMainName & YTit
        'ＭＲＵの更新
        UpdateFileMenu_Imp(StrOpenFileName)

        ' Returns 0 whatever OpenFileAs_Import did, since its result is not checked here.
        Return 0

    End Function


End Module
End Namespace
