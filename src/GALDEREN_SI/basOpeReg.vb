' Reads and writes string and integer values under HKEY_CURRENT_USER. Each function opens or
' creates the subkey, works on one named value and closes the key. Any exception becomes a fixed
' fallback: False for the setters, and an empty string or 0 for the getters. A caller therefore
' cannot tell a failure from a stored empty or zero value.
Option Strict Off
Option Explicit On

Imports Microsoft.Win32
Namespace GALDEREN_SI
Module basOpeReg
    '----------------------------------------------------------------------------------
    '機能：レジストリへ文字型の値を設定する関数
    '引数：strSubKey    ： サブキー
    '     strName      ： 項目名
    '     strValue     ： 値
    '戻値：処理結果    ： True  処理完了
    '                 ： False 処理失敗
    '備考：
    '----------------------------------------------------------------------------------
    Public Function SetRegValue(ByVal strSubKey As String, _
                               ByVal strName As String, _
                               ByVal strValue As String) As Object

        Dim regKey As RegistryKey

        Try
            ' CreateSubKey opens the key if it exists and creates any missing levels otherwise, so
            ' the key does not need to exist before writing.
            regKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(strSubKey)
            regKey.SetValue(strName, strValue)
            regKey.Close()

            ' The result is typed Object, so callers receive a boxed Boolean True or False.
            SetRegValue = True

        Catch ex As Exception
            SetRegValue = False

        End Try

    End Function

    '----------------------------------------------------------------------------------
    '機能：レジストリへ数値型の値を設定する関数
    '引数：strSubKey    ： サブキー
    '     strName      ： 項目名
    '     srcData      ： 値
    '戻値：処理結果    ： True  処理完了
    '                 ： False 処理失敗
    '備考：
    '----------------------------------------------------------------------------------
    Public Function SetRegWORD(ByVal strSubKey As String, _
                               ByVal strName As String, _
                               ByVal srcData As Integer) As Object

        Dim regKey As RegistryKey

        Try
            regKey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(strSubKey)
            ' Stored as a REG_DWORD, so GetRegWORD reads it back as a number, whereas SetRegValue
            ' stores text.
            regKey.SetValue(strName, srcData, RegistryValueKind.DWord)
            regKey.Close()

            SetRegWORD = True

        Catch ex As Exception
            SetRegWORD = False

        End Try

    End Function

    '----------------------------------------------------------------------------------
    '機能：レジストリから文字型の値を取得する関数
    '引数：strSubKey    ： サブキー
    '     strName      ： 項目名
    '戻値：処理結果    ： String 取得結果（取得失敗の場合、空文字）
    '備考：
    '----------------------------------------------------------------------------------
    Public Function GetRegValue(ByVal strSubKey As String, _
                               ByVal strName As String) As String
        Dim regKey As RegistryKey

        Try
            ' OpenSubKey returns Nothing for a missing key; the GetValue call on it then throws,
            ' and the Catch returns the empty string.
            regKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(strSubKey)
            GetRegValue = CStr(regKey.GetValue(strName))
            regKey.Close()

        Catch ex As Exception
            GetRegValue = ""

        End Try

    End Function

    '----------------------------------------------------------------------------------
    '機能：レジストリから数値型の値を取得する関数
    '引数：strSubKey    ： サブキー
    '     strName      ： 項目名
    '戻値：処理結果    ： Integer 取得結果（取得失敗の場合、0）
    '備考：
    '----------------------------------------------------------------------------------
    Public Function GetRegWORD(ByVal strSubKey As String, _
                               ByVal strName As String) As Integer
        Dim regKey As RegistryKey

        Try
            regKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(strSubKey)
            ' A missing value gives Nothing, which CInt turns into 0. Stored text that is not a
            ' number throws and also yields 0.
            GetRegWORD = CInt(regKey.GetValue(strName))
            regKey.Close()

        Catch ex As Exception
            GetRegWORD = 0

        End Try

    End Function
End Module
End Namespace
