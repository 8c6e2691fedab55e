Imports System.IO
Imports System.Threading
Imports Xunit

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs test code on one thread with a message loop, the thread that owns the program's default
''' forms (they are kept per thread), so that the program's own Invoke calls and workers work.
''' </summary>
Public Module UiThread
    Private ReadOnly host As Form = StartHost()

    Private Function StartHost() As Form
        Dim ready As New ManualResetEvent(False)
        Dim form As Form = Nothing
        Dim thread As New Thread(Sub()
                                     form = New Form
                                     Dim handle As IntPtr = form.Handle
                                     ready.Set()
                                     Application.Run()
                                 End Sub)
        thread.SetApartmentState(ApartmentState.STA)
        thread.IsBackground = True
        thread.Start()
        ready.WaitOne()
        Return form
    End Function

    Public Sub OnUi(ByVal action As Action)
        host.Invoke(action)
    End Sub

    ''' <summary>
    ''' Pumps messages until the condition holds, for up to 30 seconds.
    ''' </summary>
    Public Sub WaitFor(ByVal condition As Func(Of Boolean))
        Dim deadline As Date = Date.Now.AddSeconds(30)
        Do Until condition() OrElse Date.Now > deadline
            Application.DoEvents()
            Thread.Sleep(20)
        Loop
    End Sub

    ''' <summary>
    ''' A fresh main window, shown, started from an empty folder as the working and program folder,
    ''' with errors logged there (debug mode).
    ''' </summary>
    Public Function NewWindow() As System_Ninja.UI
        Dim folder As String = NewFolder()
        System_Ninja.routines_UI_extensions.aPath = folder
        System_Ninja.routines_UI_extensions.ApplicationDirectory = folder
        System_Ninja.routines_UI_extensions.debug_mode = True
        System_Ninja.routines_premium.AppName = "System Ninja"
        System_Ninja.My.MyProject.Forms.UI = Nothing
        Dim window As System_Ninja.UI = System_Ninja.My.MyProject.Forms.UI
        window.Show()
        Return window
    End Function

    Public Function NewFolder() As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Return folder
    End Function

    ''' <summary>
    ''' What the program logged as errors since the window was made.
    ''' </summary>
    Public Function ErrorLog() As String
        Dim log As String = System_Ninja.routines_UI_extensions.aPath & "\debug-errors.log"
        Return If(File.Exists(log), File.ReadAllText(log), "")
    End Function
End Module
