' Finds the program Windows associates with a file through shell32's FindExecutable, and builds
' file URLs to two PDF manuals plus a table of page-anchored links into the first. Set_HelpName
' fills the shared public fields, so it must run before anything reads HlpPathM, HlpPathN or
' HlpNm.
Imports System.Runtime.InteropServices
Imports System.Text

Namespace GALDEREN_SI
Module Msg_Lst

    Public HlpPathM As String
    Public HlpPathN As String
    ''' <summary>
    ''' Rows 0 to 5 hold up to six page links each; cells that Set_HelpName leaves unset stay
    ''' Nothing.
    ''' </summary>
    Public HlpNm(,) As String
    Public HlpEXE As String

    '
    '
    '   FindExecutable による関連付けアプリケーションの取得処理
    '
    '   lpFile      - 対象のファイル
    '   lpDirectory - 既定のディレクトリ
    '   lpResult    - 関連付けられた EXE ファイル名
    '
    ' 戻り値        ３２より大きい - 正常
    '               ３２以下       - エラー
    '
    <DllImport("shell32.dll", EntryPoint:="FindExecutable")>
    Private Function FindExecutable(ByVal lpFile As String,
                                    ByVal lpDirectory As String,
                                    ByVal lpResult As StringBuilder) As Integer
    End Function

    Public Function FindExecutableFile(ByVal fileName As String) As String
        ' The native call writes the path into this buffer, so its 255-character capacity bounds
        ' the returned name.
        Dim sb As New StringBuilder(255)
        Dim result As Integer = Msg_Lst.FindExecutable(fileName, Nothing, sb)
        ' Values of 32 or less are errors from the API, such as a file with no associated program;
        ' callers get an empty string rather than an exception.
        If result <= 32 Then
            Return String.Empty
        End If
        Return sb.ToString()
    End Function

    Public Sub Set_HelpName()
        HlpNm = New String(5, 5) {}
        ' 操作説明
        HlpPathM = "file:\\\" & Include.GALDEREN_PATH & "\操作説明.pdf"
        ' 商品概説
        HlpPathN = "file:\\\" & Include.GALDEREN_PATH & "\商品概説.pdf"
        ' Spaces in the install path would break the file URL, so they are percent-encoded before
        ' the page anchors are appended.
        HlpPathM = HlpPathM.Replace(" ", "%20")
        HlpPathN = HlpPathN.Replace(" ", "%20")
        Dim HlpNmx As Integer = 0
        HlpNm(HlpNmx, 0) = Msg_Lst.HlpPathM & "#page=22"
        HlpNm(HlpNmx, 1) = Msg_Lst.HlpPathM & "#page=25"
        HlpNmx = 1
        HlpNm(HlpNmx, 0) = Msg_Lst.HlpPathM & "#page=33"
        HlpNm(HlpNmx, 1) = Msg_Lst.HlpPathM & "#page=35"
        HlpNm(HlpNmx, 2) = Msg_Lst.HlpPathM & "#page=37"
        HlpNm(HlpNmx, 3) = Msg_Lst.HlpPathM & "#page=39"
        HlpNm(HlpNmx, 4) = Msg_Lst.HlpPathM & "#page=41"
        HlpNmx = 2
        ' Rows 1 and 2 receive the same five pages.
        HlpNm(HlpNmx, 0) = Msg_Lst.HlpPathM & "#page=33"
        HlpNm(HlpNmx, 1) = Msg_Lst.HlpPathM & "#page=35"
        HlpNm(HlpNmx, 2) = Msg_Lst.HlpPathM & "#page=37"
        HlpNm(HlpNmx, 3) = Msg_Lst.HlpPathM & "#page=39"
        HlpNm(HlpNmx, 4) = Msg_Lst.HlpPathM & "#page=41"
        HlpNmx = 3
        HlpNm(HlpNmx, 0) = Msg_Lst.HlpPathM & "#page=26"
        HlpNm(HlpNmx, 1) = Msg_Lst.HlpPathM & "#page=28"
        HlpNm(HlpNmx, 2) = Msg_Lst.HlpPathM & "#page=29"
        HlpNm(HlpNmx, 3) = Msg_Lst.HlpPathM & "#page=31"
        HlpNmx = 4
        HlpNm(HlpNmx, 0) = Msg_Lst.HlpPathM & "#page=43"
        HlpNm(HlpNmx, 1) = Msg_Lst.HlpPathM & "#page=45"
        HlpNmx = 5
        HlpNm(HlpNmx, 0) = Msg_Lst.HlpPathM & "#page=46"
        HlpNm(HlpNmx, 1) = Msg_Lst.HlpPathM & "#page=47"
        HlpNm(HlpNmx, 2) = Msg_Lst.HlpPathM & "#page=49"
        HlpNm(HlpNmx, 3) = Msg_Lst.HlpPathM & "#page=50"
        HlpNm(HlpNmx, 4) = Msg_Lst.HlpPathM & "#page=51"
    End Sub
End Module
End Namespace
