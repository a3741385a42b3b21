Imports System.Windows.Forms
Imports Microsoft.Win32
Imports Right_Click_Extenderv2

<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs a test's steps as the program's UI thread. The program reaches its forms through VB default
''' instances, which belong to the thread, so each test gets a main of its own. Every run is bounded
''' in time, so a message box that nothing closes fails the test instead of hanging the run.
''' </summary>
Module Ui

    Public Const FileAdmin As String = "HKEY_CLASSES_ROOT\Directory\shell\runas"

    Sub Run(ByVal steps As Action, Optional ByVal seconds As Integer = 60)
        Dim failure As Exception = Nothing
        Dim thread As New Threading.Thread(Sub()
                                               Try
                                                   steps()
                                               Catch ex As Exception
                                                   failure = ex
                                               Finally
                                                   Right_Click_Extenderv2.My.MyProject.Forms.frmfirstrun = Nothing
                                                   Right_Click_Extenderv2.My.MyProject.Forms.main = Nothing
                                               End Try
                                           End Sub)
        thread.IsBackground = True
        thread.SetApartmentState(Threading.ApartmentState.STA)
        thread.Start()
        If Not thread.Join(seconds * 1000) Then Throw New TimeoutException("The test did not end within " & seconds & " s.")
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ''' <summary>Pumps the message loop, so timers tick, until the condition holds or time runs out.</summary>
    Function WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Integer = 30) As Boolean
        Dim deadline = Now.AddSeconds(seconds)
        Do Until condition()
            If Now > deadline Then Return False
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Return True
    End Function

    ''' <summary>
    ''' The program's message boxes are modal: the timer this starts ticks inside them, closes each one
    ''' and calls closed. Stop it when done.
    ''' </summary>
    Function CloseMessages(ByVal closed As Action) As Timer
        Dim closer As New Timer() With {.Interval = 200}
        AddHandler closer.Tick, Sub()
                                    For Each open In Application.OpenForms.Cast(Of Form)().ToArray()
                                        If open.GetType().Name = "MessageBoxForm" Then
                                            closed()
                                            open.Close()
                                        End If
                                    Next
                                End Sub
        closer.Start()
        Return closer
    End Function

    ''' <summary>
    ''' Starts main the way the program does, in a new working folder that holds the program's
    ''' RightClickFiles. Without firstRun, a Backups folder marks the first run as done. The registry
    ''' starts without the entries the tests write.
    ''' </summary>
    Function StartMain(Optional ByVal firstRun As Boolean = False) As main
        NewWorkingFolder(firstRun)
        Return ShowMain()
    End Function

    Sub NewWorkingFolder(ByVal firstRun As Boolean)
        ClearRegistry()
        Dim folder = IO.Path.Combine(IO.Path.GetTempPath(), "rce-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(folder)
        My.Computer.FileSystem.CopyDirectory(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "RightClickFiles"), IO.Path.Combine(folder, "RightClickFiles"))
        If Not firstRun Then IO.Directory.CreateDirectory(IO.Path.Combine(folder, "Backups"))
        Environment.CurrentDirectory = folder
    End Sub

    Function ShowMain() As main
        Dim form = Right_Click_Extenderv2.My.MyProject.Forms.main
        form.Show()
        Return form
    End Function

    Sub ClearRegistry()
        For Each name In Registry.ClassesRoot.GetSubKeyNames()
            Registry.ClassesRoot.DeleteSubKeyTree(name)
        Next
        Registry.LocalMachine.DeleteSubKeyTree("SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\CommandStore", False)
        Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Explorer\Advanced", True).DeleteValue("EncryptionContextMenu", False)
        Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Policies\Explorer", True).DeleteValue("NoDrivesInSendToMenu", False)
    End Sub

End Module
