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
        ' Closing every form before the test domain unloads ends the forms' own loops and the thread.
        AddHandler AppDomain.CurrentDomain.DomainUnload, Sub()
                                                             form.Invoke(New Action(AddressOf Application.Exit))
                                                             thread.Join(10000)
                                                         End Sub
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
    ''' with errors logged there (debug mode). prepare may put files into the folder first.
    ''' </summary>
    Public Function NewWindow(Optional ByVal prepare As Action(Of String) = Nothing) As System_Ninja.UI
        Dim folder As String = NewFolder()
        System_Ninja.routines_UI_extensions.aPath = folder
        System_Ninja.routines_UI_extensions.ApplicationDirectory = folder
        System_Ninja.routines_UI_extensions.ScriptsDir = Directory.CreateDirectory(folder & "/scripts").FullName
        System_Ninja.routines_UI_extensions.debug_mode = True
        System_Ninja.routines_premium.AppName = "System Ninja"
        System_Ninja.routines_premium.BackgroundImage = Nothing
        System_Ninja.routines_UI_extensions.plugin_settings.Clear()
        System_Ninja.routines_language.language = ""
        System_Ninja.My.Settings.language = ""
        If prepare IsNot Nothing Then prepare(folder)
        System_Ninja.My.MyProject.Forms.UI = Nothing
        Dim window As System_Ninja.UI = System_Ninja.My.MyProject.Forms.UI
        window.Show()
        Return window
    End Function

    ''' <summary>
    ''' Waits off the UI thread, for up to 30 seconds, until the condition holds on it: for forms whose
    ''' own loop keeps the UI thread busy, and only pumps messages between its passes.
    ''' </summary>
    Public Sub WaitOnUi(ByVal condition As Func(Of Boolean))
        Dim deadline As Date = Date.Now.AddSeconds(30)
        Do Until CBool(host.Invoke(condition)) OrElse Date.Now > deadline
            Thread.Sleep(100)
        Loop
    End Sub

    ''' <summary>
    ''' Runs the action on the UI thread, answering the file dialogs it opens with the file name and
    ''' closing its message boxes. Returns the texts of the message boxes.
    ''' </summary>
    Public Function Answering(ByVal fileName As String, ByVal action As Action) As List(Of String)
        Dim messages As New List(Of String)
        OnUi(Sub()
                 Dim timer As New System.Windows.Forms.Timer With {.Interval = 100}
                 AddHandler timer.Tick, Sub()
                                            For Each form As Form In Application.OpenForms.Cast(Of Form)().Where(Function(open) open.Visible).ToList()
                                                Dim text As Reflection.FieldInfo = form.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                                                If text IsNot Nothing Then
                                                    messages.Add(CStr(text.GetValue(form)))
                                                    form.Close()
                                                ElseIf form.Modal AndAlso TypeOf form.AcceptButton Is Button Then
                                                    form.Controls.OfType(Of ComboBox)().First(Function(box) box.DropDownStyle = ComboBoxStyle.DropDown).Text = fileName
                                                    DirectCast(form.AcceptButton, Button).PerformClick()
                                                End If
                                            Next
                                        End Sub
                 timer.Start()
                 action()
                 timer.Stop()
             End Sub)
        Return messages
    End Function

    ''' <summary>
    ''' The runnable folder the build puts together, with its modules and plug-ins.
    ''' </summary>
    Public Function AppFolder() As String
        Return Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "app"))
    End Function

    Public Function NewFolder() As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Return folder
    End Function

    ''' <summary>
    ''' A folder with one of each kind of junk the folder scan finds, and files that are not junk.
    ''' </summary>
    Public Function JunkFolder() As String
        Dim folder As String = NewFolder()
        For Each name As String In {"a.tmp", "Thumbs.db", "Desktop.ini", ".DS_Store", "file_id.diz", "notes.txt", "__MACOSX/meta", "cache/CACHEDIR.TAG", "cache/sub/c.bin", "docs/report.txt"}
            Directory.CreateDirectory(Path.GetDirectoryName(Path.Combine(folder, name)))
            File.WriteAllText(Path.Combine(folder, name), "x")
        Next
        File.WriteAllBytes(Path.Combine(folder, "x.dmp"), New Byte(2047) {})
        Directory.CreateDirectory(Path.Combine(folder, "empty"))
        Return folder
    End Function

    ''' <summary>
    ''' Raises a control's event the way a key press or a click on it would (On... is protected).
    ''' </summary>
    Public Sub Raise(ByVal control As Control, ByVal method As String, ByVal args As EventArgs)
        control.GetType().GetMethod(method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(control, {args})
    End Sub

    ''' <summary>
    ''' What the program logged as errors since the window was made.
    ''' </summary>
    Public Function ErrorLog() As String
        Dim log As String = System_Ninja.routines_UI_extensions.aPath & "\debug-errors.log"
        Return If(File.Exists(log), File.ReadAllText(log), "")
    End Function
End Module

''' <summary>
''' Answers the modal dialogs the program opens, as a user would, from a timer that runs inside the
''' dialog's own message loop.
''' </summary>
Public Module Dialogs
    ''' <summary>
    ''' Runs answer on the next modal form that opens.
    ''' </summary>
    Public Sub WhenDialogOpens(ByVal answer As Action(Of Form))
        Dim known As List(Of Form) = Application.OpenForms.Cast(Of Form)().ToList()
        Dim timer As New Windows.Forms.Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   Dim dialog As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(form) form.Modal AndAlso Not known.Contains(form))
                                   If dialog Is Nothing Then Exit Sub
                                   timer.Stop()
                                   answer(dialog)
                               End Sub
        timer.Start()
    End Sub

    ''' <summary>
    ''' The file or folder dialog that a dialog window belongs to (Mono's dialogs are forms).
    ''' </summary>
    Private Function Owner(ByVal dialog As Form) As CommonDialog
        Return dialog.GetType().GetField("owner", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(dialog)
    End Function

    Private Sub ClickButton(ByVal parent As Control, ByVal text As String)
        For Each child As Control In parent.Controls
            If TypeOf child Is Button AndAlso child.Text = text Then DirectCast(child, Button).PerformClick()
            ClickButton(child, text)
        Next
    End Sub

    ''' <summary>
    ''' Answers the next message box with the named button and keeps its text in shown.
    ''' </summary>
    Public Sub AnswerMessageBox(ByVal button As String, ByVal shown As List(Of String))
        WhenDialogOpens(Sub(dialog)
                            shown.Add(dialog.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(dialog))
                            ClickButton(dialog, button)
                        End Sub)
    End Sub

    ''' <summary>
    ''' Picks the folder in the next folder browser and presses OK.
    ''' </summary>
    Public Sub ChooseFolder(ByVal folder As String)
        WhenDialogOpens(Sub(dialog)
                            DirectCast(Owner(dialog), FolderBrowserDialog).SelectedPath = folder
                            dialog.DialogResult = DialogResult.OK
                        End Sub)
    End Sub
End Module
