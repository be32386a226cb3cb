Namespace GALDEREN_SI
Module Program
    ''' <summary>
    ''' The start: sets the program folder and the work folder, shows the splash form and runs the
    ''' main window.
    ''' </summary>
    Public Sub Main()
        Application.EnableVisualStyles()
        GALDEREN_PATH = My.Application.Info.DirectoryPath
        GALDEREN_CPATH = GALDEREN_PATH & "\WORK\"
        System.IO.Directory.CreateDirectory(GALDEREN_CPATH)
        frmSplash.Show()
        Application.DoEvents()
        Application.Run(frmMain)
    End Sub
End Module
End Namespace
