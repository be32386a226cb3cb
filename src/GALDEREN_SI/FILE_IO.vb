' Saves, opens and creates the ".ykz" and ".galderen" files for frmMain, and keeps two four-slot
' recently-used menus in the per-user settings store. A save writes GALDERENData into the work
' folder GALDEREN_CPATH, packs it into the ".ykz", and then resets GALDEREN_FPath, GALDEREN_FTitle
' and the form title. An open unpacks a ".ykz" into that folder, or reads a ".galderen" with its
' sibling ".cal" directly. The form title doubles as the record of the current file: File_Save
' compares it with galderen_newName to detect an untitled file, or strips frmMainName from it to
' recover the bare name. ZIP_SW decides whether the next File_Save refreshes the recent menu.
Imports System.Runtime
Imports Microsoft.VisualBasic

Namespace GALDEREN_SI
Partial Module FILE_IO
    ''' <summary>
    ''' The shown code reads indices 1 to 4 only, so each array needs at least five elements.
    ''' </summary>
    Public RecentFile() As ToolStripMenuItem
    Public RecentImpFile() As ToolStripMenuItem
    ''' <summary>
    ''' FState.Dirty = -1 is the only value SaveCheck treats as unsaved changes.
    ''' </summary>
    Public FState As FormState
    ''' <summary>
    ''' ThisApp with ThisKey or ThisKey_Imp name the settings sections that GetSetting and
    ''' SaveSetting use for the two recent lists.
    ''' </summary>
    Public Const ThisApp As String = "GALDEREN_SI2X"
    Public Const ThisApp_Web As String = "GALDEREN_SI"
    Public Const ThisKey As String = "Recent Files"
    Public Const ThisKey_Imp As String = "Recent ImpFiles"

    ''' <summary>
    ''' Returns the chosen full path, or "" on cancel, which every caller treats as abort.
    ''' </summary>
    Public Function GetFileName(ByVal FileName As String)
        With frmMain.SaveFileDialog1
            .AddExtension = True
            .FileName = FileName
            .Filter = "鋼管式・矢板式上部工(*.ykz)|*.ykz"
            .InitialDirectory = GALDEREN_FPath
            ' No overwrite prompt here; File_SaveAs asks itself, and File_Save overwrites
            ' silently.
            .OverwritePrompt = False
        End With
        If frmMain.SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            GetFileName = frmMain.SaveFileDialog1.FileName
        Else
            GetFileName = ""
        End If
    End Function

    ''' <summary>
    ''' Splits at the last backslash or slash (Mono's file dialogs give "/"), and the path keeps it:
    ''' "C:\D\a.ykz" gives "C:\D\" and "a.ykz". With neither the loop ends at 0, so the path is
    ''' empty and the name is the whole string.
    ''' </summary>
    Public Sub GetFilePath(ByVal Moji As String, ByRef FPath As String, ByRef FName As String)
        Dim i As Integer

        If Len(Moji) <= 0 Then
            FPath = ""
            FName = ""
            Exit Sub
        End If
        For i = Len(Moji) To 1 Step -1
            If Mid(Moji, i, 1) = "\" Or Mid(Moji, i, 1) = "/" Then Exit For
        Next
        FPath = Mid(Moji, 1, i)
        FName = Mid(Moji, i + 1)
    End Sub

    Public Function File_Save() As Integer
        Dim StrFileName As String
        Dim FSW As Integer

        If frmMain.Text = galderen_newName Then
            StrFileName = "Untitled.ykz"
            StrFileName = GetFileName(StrFileName)
            ' FSW = 1 means StrFileName is already a full path from the dialog.
            FSW = 1
        Else
            ' The title minus the form name is the bare file name, with no folder or extension.
            ' FSW = 0 tells File_SaveData to add GALDEREN_FPath and ".ykz".
            StrFileName = Right(frmMain.Text, Len(frmMain.Text) - Len(frmMainName))
            FSW = 0
        End If
        ' A cancelled dialog leaves the title, paths and ZIP_SW unchanged.
        If StrFileName = "" Then Exit Function

        ' ZIP_SW goes in as the recent-menu switch, so only a file opened as ".galderen" or
        ' created new reaches the menu here; resetting it afterwards stops later saves of the same
        ' file from doing so again.
        File_SaveData(StrFileName, FSW, ZIP_SW)

        ZIP_SW = 0
    End Function

    Public Function File_SaveAs()
        Dim StrFileName As String
        Dim Yn As Integer
        Dim StrFName As String

        If frmMain.Text = galderen_newName Then
            StrFileName = "Untitled.ykz"
        Else
            StrFileName = Right(frmMain.Text, Len(frmMain.Text) - Len(frmMainName))
        End If
        ' Loops back to the dialog until the name is new, the overwrite is confirmed, or the user
        ' cancels.
        Do
            StrFileName = GetFileName(StrFileName)
            If StrFileName = "" Then
                File_SaveAs = False
                Exit Function
            End If
            ' Dir returns "" when no such file exists, so only an existing target raises the
            ' question.
            If Dir(StrFileName, vbNormal) <> "" Then
                Yn = AS_MSG("既存の［" + Left(frmMain.SaveFileDialog1.FileName, Len(frmMain.SaveFileDialog1.FileName) - 4) + "］に上書きしますか？", MsgBoxStyle.YesNoCancel + MsgBoxStyle.Exclamation, "CHECK")
                If Yn = vbYes Then
                    Yn = 1
                Else
                    If Yn = vbNo Then
                        ' On No, the dialog reopens seeded with the chosen name minus its last
                        ' four characters, e.g. "C:\D\a.ykz" becomes "C:\D\a".
                        StrFileName = Left(frmMain.SaveFileDialog1.FileName, Len(frmMain.SaveFileDialog1.FileName) - 4)
                        Yn = 0
                    Else
                        File_SaveAs = False
                        Exit Function
                    End If
                End If
            Else
                Yn = 1
            End If
        Loop While (Yn = 0)
        If StrFileName <> "" Then
            ' FSW = 1 passes the full dialog path, and sw = 1 always adds it to the recent menu.
            File_SaveData(StrFileName, 1, 1)
            ' File_SaveData has just set GALDEREN_FTitle to the new name with its extension. The new
            ' file packs the work folder, so the results are read from its Cal_Data.txt, as Open does.
            StrFName = Left(GALDEREN_FTitle, Len(GALDEREN_FTitle) - 4)
            ' A sw_CAL of 0 means results were read, and only then is MRE_SW copied from them.
            GALDEREN_Chk.sw_CAL = OpenFileAs(GALDEREN_CPATH & "Cal_Data.txt", 1, GALDEREN_Chk)
            If GALDEREN_Chk.sw_CAL = 0 Then
                MRE_SW = GALDEREN_Chk.Clj.Sw_Marume
            End If
        Else
            Return False
        End If

        Return True
    End Function

    Public Sub File_SaveData(ByVal StrFileName As String, ByVal FSW As Integer, ByVal sw As Integer)
        Dim StrFName As String

        ' Written before zipping so the archive holds the current data.
        SaveFileAs(GALDEREN_CPATH & "GALDEREN_Data.txt", 0, GALDERENData)
        If FSW = 0 Then
            ' e.g. FPath "C:\D\" and name "a" give "C:\D\a.ykz".
            StrFileName = GALDEREN_FPath + StrFileName + ".ykz"
        End If
        Zip_Process.File_to_Zip(GALDEREN_PATH, GALDEREN_CPATH, StrFileName)
        If sw Then UpdateFileMenu(StrFileName)
        ' The saved file becomes the current one: "C:\D\a.ykz" sets FPath "C:\D\" and FTitle
        ' "a.ykz", and the title ends with "a". Dropping four characters assumes a ".ykz" ending.
        GetFilePath(StrFileName, GALDEREN_FPath, GALDEREN_FTitle)
        StrFName = Left(GALDEREN_FTitle, Len(GALDEREN_FTitle) - 4)
        frmMain.Text = frmMainName & StrFName
    End Sub

    ''' <summary>
    ''' Returns -1 when the user cancels the save prompt or the dialog; otherwise 0 or 1 from
    ''' File_Open_SetFMenu. SW = 0 shows the dialog, while any other value opens FileName as given.
    ''' </summary>
    Public Function File_Open(ByVal SW As Integer, ByVal FileName As String)
        Dim StrOpenFileName As String

        ' With SP_MODE = -1 the unsaved-changes prompt is skipped entirely.
        If SP_MODE <> -1 Then

            If CInt(SaveCheck()) = 2 Then
                File_Open = -1
                Exit Function
            End If
        End If

        StrOpenFileName = ""
        If SW = 0 Then
            With frmMain.OpenFileDialog1
                .FileName = ""
                .Filter = "鋼管式・矢板式上部工(*.ykz)|*.ykz|鋼管式・矢板式上部工(*.galderen)|*.galderen"
                .InitialDirectory = GALDEREN_FPath
            End With
            If frmMain.OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                StrOpenFileName = frmMain.OpenFileDialog1.FileName
            Else
                StrOpenFileName = ""
                File_Open = -1
                Exit Function
            End If
        Else
            StrOpenFileName = FileName
        End If

        File_Open = File_Open_SetFMenu(StrOpenFileName)
    End Function

    Public Function File_Open_Check(ByVal StrOpenFileName As String)
        Dim ziji As Integer

        ziji = 0
        ' The extension check ignores case. It returns 0 for ykz or galderen and -1 for anything else.
        If StrConv(Right(StrOpenFileName, 3), vbLowerCase) = "ykz" Then
            ziji = 1
        Else
            If StrConv(Right(StrOpenFileName, 8), vbLowerCase) = "galderen" Then
                ziji = 1
            End If
        End If
        If ziji = 0 Then
            File_Open_Check = -1
        Else
            File_Open_Check = 0
        End If
    End Function

    ''' <summary>
    ''' Returns 1 if the data file cannot be read, before the title and menu change; GALDEREN_FPath
    ''' and GALDEREN_FTitle are already replaced by then. Returns 0 on success.
    ''' </summary>
    Public Function File_Open_SetFMenu(ByVal StrOpenFileName As String)
        Dim StrFName As String

        cmb_HR_n = -1

        ' Sets the folder that a later File_Save with FSW = 0 writes back to.
        GetFilePath(StrOpenFileName, GALDEREN_FPath, GALDEREN_FTitle)

        ' The name without its extension, ".ykz" or ".galderen".
        StrFName = Left(GALDEREN_FTitle, InStrRev(GALDEREN_FTitle, ".") - 1)
        If StrConv(Right(StrOpenFileName, 3), vbLowerCase) = "ykz" Then
            ' The work folder is cleared first so files left from the previous project are not
            ' mixed into this one.
            DeleteFolder(GALDEREN_CPATH)
            Zip_to_File(GALDEREN_PATH, GALDEREN_CPATH, StrOpenFileName)
            If OpenFileAs(GALDEREN_CPATH + "GALDEREN_Data.txt", 0, GALDERENData) <> 0 Then
                File_Open_SetFMenu = 1
                Exit Function
            Else
                ' Results are optional: a failed read only leaves sw_CAL nonzero and skips MRE_SW
                ' and TKK.Init.
                GALDEREN_Chk.sw_CAL = OpenFileAs(GALDEREN_CPATH + "Cal_Data.txt", 1, GALDEREN_Chk)
                If GALDEREN_Chk.sw_CAL = 0 Then
                    MRE_SW = GALDEREN_Chk.Clj.Sw_Marume
                    TKK.Init(GALDEREN_Chk.khn, GALDEREN_Chk.Gnk, GALDEREN_Chk.Clj.sw_Keta_TKK)
                End If
            End If
            ' The file is already a ".ykz" and is added to the menu below, so the next File_Save
            ' need not update the menu.
            ZIP_SW = 0
        Else
            DeleteFolder(GALDEREN_CPATH)
            If OpenFileAs(StrOpenFileName, 0, GALDERENData) <> 0 Then
                File_Open_SetFMenu = 1
                Exit Function
            Else
                ' Results sit beside the data file, e.g. "C:\D\a.galderen" reads "C:\D\a.cal".
                GALDEREN_Chk.sw_CAL = OpenFileAs(GALDEREN_FPath + StrFName + ".cal", 1, GALDEREN_Chk)
                If GALDEREN_Chk.sw_CAL = 0 Then
                    MRE_SW = GALDEREN_Chk.Clj.Sw_Marume
                    TKK.Init(GALDEREN_Chk.khn, GALDEREN_Chk.Gnk, GALDEREN_Chk.Clj.sw_Keta_TKK)
                End If
            End If
            FILE_IO_CK.Chk_And_Save_Rslt_File(StrFName, GALDEREN_FPath, "Cal_Data", GALDEREN_CPATH)
            ' The next File_Save takes the FSW = 0 path, so "C:\D\a.galderen" is saved as
            ' "C:\D\a.ykz" in the same folder and added to the recent menu.
            ZIP_SW = 1
        End If
        ' File_Save later recovers StrFName from this title.
        frmMain.Text = frmMainName & StrFName
        UpdateFileMenu(StrOpenFileName)
        File_Open_SetFMenu = 0
    End Function

    ''' <summary>
    ''' Returns 2 if the save prompt was cancelled and nothing changes; otherwise the SaveCheck
    ''' result, or 0 when SP_MODE is -1.
    ''' </summary>
    Public Function File_Open_New()
        File_Open_New = 0
        If SP_MODE <> -1 Then

            File_Open_New = SaveCheck()
            If File_Open_New = 2 Then Exit Function
        End If

        cmb_HR_n = -1
        DeleteFolder(GALDEREN_CPATH)
        GALDEREN_FTitle = "無題.galderen"
        ' クリエイトの引数
        OpenFileAs(GALDEREN_PATH + "\NewFile.galderen", 0, GALDERENData)
        ' This title marks the file as untitled, so the first File_Save goes through the dialog.
        frmMain.Text = galderen_newName

        GALDEREN_FPath = GALDEREN_PATH & "\DATA"
        ' Replaces the title set before the template was read.
        GALDEREN_FTitle = "UNTITLED.GALDEREN"
        GALDEREN_FI_Pth = GALDEREN_PATH & "\DATA"
        GALDEREN_FI_Ttl = ""
        ' 1 marks no results loaded, since 0 is the only value the open paths treat as read.
        GALDEREN_Chk.sw_CAL = 1
        ' The first save of a new file adds it to the recent menu.
        ZIP_SW = 1
    End Function

    ''' <summary>
    ''' Returns 0 when nothing is unsaved, 1 after Yes-and-save or No, and 2 on Cancel; callers
    ''' abort only on 2.
    ''' </summary>
    Public Function SaveCheck()
        Dim Yesno As Integer

        If FState.Dirty = -1 Then
            Yesno = AS_MSG("現在開いているデータは更新されています。" & Chr(13) & "保存しますか？", MsgBoxStyle.YesNoCancel + MsgBoxStyle.Exclamation, "保存確認")
            If Yesno = vbYes Then
                If (File_Save() = 0) Then
                    SaveCheck = 1
                Else
                    SaveCheck = 0
                End If
            ElseIf Yesno = vbNo Then
                SaveCheck = 1
            Else
                SaveCheck = 2
            End If
        Else
            SaveCheck = 0
        End If
    End Function

    Public Sub UpdateFileMenu(ByVal FileName As String)
        Dim nPos As Integer

        OnRecentFileList(FileName, nPos)
        WriteRecentFile(FileName, nPos)
        GetRecentFile()
    End Sub

    ''' <summary>
    ''' Compares full paths with the menu texts; a match returns its slot, otherwise slot 4, so the
    ''' oldest entry is dropped.
    ''' </summary>
    Public Function OnRecentFileList(ByVal FileName As String, ByRef nPos As Integer) As Integer
        For i As Integer = 1 To 4
            If RecentFile(i).Text = FileName Then
                OnRecentFileList = vbTrue
                nPos = i
                Exit Function
            End If
        Next
        OnRecentFileList = vbFalse
        nPos = 4
    End Function

    Public Sub WriteRecentFile(ByVal FileName As String, ByVal nPos As Integer)
        Dim FileTemp As String
        Dim KeyEntry As String

        ' Shifts from the bottom up so no slot is overwritten before it is copied. With A,B,C,D
        ' and C reopened (nPos 3): slot3=B, slot2=A, slot1=C gives C,A,B,D. A new E (nPos 4) gives
        ' E,A,B,C.
        For i As Integer = nPos - 1 To 1 Step -1
            KeyEntry = "RecentFile" & i
            FileTemp = GetSetting(ThisApp, ThisKey, KeyEntry, "")
            ' An empty slot is not copied down, so the slot below keeps its old value.
            If FileTemp <> "" Then
                KeyEntry = "RecentFile" & i + 1
                SaveSetting(ThisApp, ThisKey, KeyEntry, FileTemp)
            End If
        Next
        SaveSetting(ThisApp, ThisKey, "RecentFile1", FileName)
    End Sub

    Public Sub GetRecentFile()
        Dim MyArray As Object

        ' An empty string equals Nothing in this comparison, so a missing or empty first entry
        ' leaves the menu untouched.
        If GetSetting(ThisApp, ThisKey, "RecentFile1", "") <> Nothing Then
            ' The stored pairs give the count; each slot reads its own key, since the pairs come back
            ' in no fixed order (Mono returns them in hash order).
            MyArray = GetAllSettings(ThisApp, ThisKey)
            ' GetAllSettings gives one row per stored key, so UBound's first dimension is the
            ' count minus one. Only RecentFile1 to RecentFile4 are written, keeping i + 1 within 1
            ' to 4.
            For i As Integer = 0 To UBound(MyArray)
                RecentFile(i + 1).Text = GetSetting(ThisApp, ThisKey, "RecentFile" & i + 1, "")
                RecentFile(i + 1).Visible = True
            Next
        End If
    End Sub

    '-----------------------------------------------------------------------
    ' 機能     :「取り込んだファイル一覧」メニュー
    '
    ' 返り値   :なし
    '
    '-----------------------------------------------------------------------
    Public Sub UpdateFileMenu_Imp(ByVal FileName As String)
        Dim nPos As Integer

        OnRecentFileList_Imp(FileName, nPos)
        WriteRecentFile_Imp(FileName, nPos)
        GetRecentFile_Imp()
    End Sub

    ''' <summary>
    ''' Same slot rule as OnRecentFileList, applied to the import menu.
    ''' </summary>
    Public Function OnRecentFileList_Imp(ByVal FileName As String, ByRef nPos As Integer) As Integer
        For i As Integer = 1 To 4
            If RecentImpFile(i).Text = FileName Then
                OnRecentFileList_Imp = vbTrue
                nPos = i
                Exit Function
            End If
        Next
        OnRecentFileList_Imp = vbFalse
        nPos = 4
    End Function

    Public Sub WriteRecentFile_Imp(ByVal FileName As String, ByVal nPos As Integer)
        Dim FileTemp As String
        Dim KeyEntry As String

        ' Same bottom-up shift as WriteRecentFile, on the RecentImpFile keys.
        For i As Integer = nPos - 1 To 1 Step -1
            KeyEntry = "RecentImpFile" & i
            FileTemp = GetSetting(ThisApp, ThisKey_Imp, KeyEntry, "")
            If FileTemp <> "" Then
                KeyEntry = "RecentImpFile" & i + 1
                SaveSetting(ThisApp, ThisKey_Imp, KeyEntry, FileTemp)
            End If
        Next
        SaveSetting(ThisApp, ThisKey_Imp, "RecentImpFile1", FileName)
    End Sub

    Public Sub GetRecentFile_Imp()
        Dim MyArray As Object

        ' Mirrors GetRecentFile for the import section; nothing is hidden here, and slots stay as
        ' they were when the first entry is empty.
        If GetSetting(ThisApp, ThisKey_Imp, "RecentImpFile1", "") <> Nothing Then
            MyArray = GetAllSettings(ThisApp, ThisKey_Imp)
            For i As Integer = 0 To UBound(MyArray)
                RecentImpFile(i + 1).Text = GetSetting(ThisApp, ThisKey_Imp, "RecentImpFile" & i + 1, "")
                RecentImpFile(i + 1).Visible = True
            Next
        End If
    End Sub

End Module
End Namespace
