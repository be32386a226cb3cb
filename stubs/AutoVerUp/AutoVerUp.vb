' Stand-in for AutoVerUp.exe, the maker's update checker (not available here). The real program
' asks the maker's server for a newer version, installs it, and ends with exit code 3 when the
' new version is to be started (frmMain.MenuItem_Update_Click then ends this program). There is
' no server here, so it always answers "no newer version": exit code 0, the code the caller reads
' as "carry on". Each check is logged to AutoVerUp.log in the folder it is started in (the
' program folder).
Namespace AutoVerUp
    Module Program
        Function Main() As Integer
            System.IO.File.AppendAllText("AutoVerUp.log", "no newer version" & Environment.NewLine)
            Return 0
        End Function
    End Module
End Namespace
