Imports System.Reflection
Imports System.Threading

''' <summary>
''' Starts the program the way Program.Main does: the program folder is the folder of
''' GALDEREN_SI.exe (the test output), the work folder a fresh temporary one. All form work runs on
''' one UI thread (OnUI). Messages through AS_MSG are answered by Answer; other modal windows
''' (MsgBox, dialogs) are handed to OnModal when a test sets it, else closed with ModalAnswer. Each
''' one's text is recorded in Messages.
''' </summary>
Public Module TestStart
    Public Messages As New List(Of String)
    Public Answer As MsgBoxResult = MsgBoxResult.Ok
    Public ModalAnswer As DialogResult = DialogResult.OK
    Public OnModal As Func(Of Form, Boolean)
    Private host As Form
    Private closing As Boolean

    Private Sub EnsureStarted()
        If host IsNot Nothing Then Return
        Include.GALDEREN_PATH = Path.GetDirectoryName(GetType(frmMain).Assembly.Location)
        Include.GALDEREN_CPATH = Path.Combine(Path.GetTempPath(), "galderen_test_" & Process.GetCurrentProcess().Id) & "\"
        Directory.CreateDirectory(Include.GALDEREN_CPATH)
        Directory.CreateDirectory(Include.GALDEREN_PATH & "\DATA")
        AS_MSGBOX.AS_MsgBox.Responder = Function(p, b, title)
                                            Messages.Add(CStr(p))
                                            Return Answer
                                        End Function
        Dim ready As New ManualResetEvent(False)
        Dim t As New Thread(Sub()
                                host = New Form()
                                Dim h As IntPtr = host.Handle
                                Dim closer As New System.Windows.Forms.Timer With {.Interval = 150}
                                AddHandler closer.Tick, AddressOf CloseModals
                                closer.Start()
                                ready.Set()
                                Application.Run()
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.IsBackground = True
        t.Start()
        ready.WaitOne()
        ' The UI thread leaves its message loop before the test domain unloads or the run ends;
        ' aborting it inside the loop can hang the unload under Mono.
        Dim leave As EventHandler = Sub()
                                        host.BeginInvoke(New MethodInvoker(AddressOf Application.ExitThread))
                                        t.Join(5000)
                                    End Sub
        AddHandler AppDomain.CurrentDomain.DomainUnload, leave
        AddHandler AppDomain.CurrentDomain.ProcessExit, leave
    End Sub

    Private Sub CloseModals(sender As Object, e As EventArgs)
        If closing Then Return
        closing = True
        Try
            For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                If Not f.Modal OrElse Not f.Visible Then Continue For
                Dim fld As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                Messages.Add(If(fld IsNot Nothing, CStr(fld.GetValue(f)), f.Name))
                If OnModal IsNot Nothing AndAlso OnModal(f) Then Continue For
                f.DialogResult = ModalAnswer
                f.Close()
            Next
        Finally
            closing = False
        End Try
    End Sub

    ''' <summary>Runs work on the UI thread and returns its result.</summary>
    Public Function OnUI(Of T)(work As Func(Of T)) As T
        EnsureStarted()
        Dim result As T, err As Exception = Nothing
        host.Invoke(New MethodInvoker(Sub()
                                          Try
                                              result = work()
                                          Catch ex As Exception
                                              err = ex
                                          End Try
                                      End Sub))
        If err IsNot Nothing Then Throw New Exception("on the UI thread: " & err.ToString(), err)
        Return result
    End Function

    Public Sub OnUI(work As Action)
        OnUI(Function()
                 work()
                 Return 0
             End Function)
    End Sub

    ''' <summary>The main window, built and shown once per run as the start does.</summary>
    Public Function MainForm() As frmMain
        Return OnUI(Function()
                        Dim f As frmMain = Global.My.MyProject.Forms.frmMain
                        If Not f.Visible Then
                            f.Show()
                            Application.DoEvents()
                        End If
                        Return f
                    End Function)
    End Function

    ''' <summary>A temporary folder path for one test's files, with a trailing separator.</summary>
    Public Function TempDir() As String
        Dim d As String = Path.Combine(Path.GetTempPath(), "galderen_t_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(d)
        Return d & Path.DirectorySeparatorChar
    End Function
End Module
