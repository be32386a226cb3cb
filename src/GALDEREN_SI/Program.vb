Namespace GALDEREN_SI
Module Program
    ''' <summary>
    ''' The start: sets the program folder and the work folder, shows the splash form and runs the
    ''' main window.
    ''' </summary>
    Public Sub Main()
        Application.EnableVisualStyles()
        ' As Windows Forms does on Windows, an error left in an event handler is shown in the
        ' standard dialog and the program goes on (Mono would end the program).
        AddHandler Application.ThreadException, Sub(s, e) If New ThreadExceptionDialog(e.Exception).ShowDialog() = DialogResult.Abort Then Application.Exit()
        GALDEREN_PATH = My.Application.Info.DirectoryPath
        GALDEREN_CPATH = GALDEREN_PATH & "\WORK\"
        System.IO.Directory.CreateDirectory(GALDEREN_CPATH)
        frmSplash.Show()
        Application.DoEvents()
        Application.Run(frmMain)
    End Sub
End Module
End Namespace
