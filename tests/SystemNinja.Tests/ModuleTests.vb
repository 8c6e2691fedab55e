Imports System.IO
Imports Microsoft.Win32
Imports Xunit

''' <summary>
''' Tests drive the Process Manager and Startup Manager modules through their real controls, with
''' every UI step run through OnUi. The process tests start copies of sleep under a name made for
''' this run and find each copy's row by its process id. They wait with WaitOnUi until the module's
''' list shows those rows, then click buttons or menu items and check the processes' exits or the
''' messages that Answering returns. The startup tests write Run and RunOnce values under HKCU, plus
''' a file in the user's Startup folder. They check how the module and System_Ninja.API list and
''' delete these, and they clear their own values in Finally blocks.
''' </summary>
Public Class ModuleTests

    ''' <summary>
    ''' A copy of sleep under a name of this run's own, so that killing every instance of that name
    ''' ends only processes these tests started.
    ''' </summary>
    Private Shared ReadOnly name As String = "ninja" & Guid.NewGuid().ToString("N").Substring(0, 8)
    ''' <summary>
    ''' Set once per run, so every StartSleeper call launches the same copied file, and all the
    ''' processes share one name that no other process has.
    ''' </summary>
    Private Shared ReadOnly sleeper As String = CopySleeper()

    Private Const RunKey As String = "Software\Microsoft\Windows\CurrentVersion\Run"

    ''' <summary>
    ''' The copy has no extension and gets a random eight-character name, so the processes it starts
    ''' can be killed by name without touching anything else.
    ''' </summary>
    Private Shared Function CopySleeper() As String
        Dim file As String = Path.Combine(NewFolder(), name)
        IO.File.Copy("/bin/sleep", file)
        Return file
    End Function

    Private Shared Function StartSleeper() As Process
        ' UseShellExecute is False so the file runs directly; the argument 600 keeps it alive long
        ' enough for the slowest assertions.
        Return Process.Start(New ProcessStartInfo(sleeper, "600") With {.UseShellExecute = False})
    End Function

    ''' <summary>
    ''' Opens System Tools › Process Manager in a new main window. The module's refresh loop then
    ''' holds the UI thread, so the tests wait with WaitOnUi.
    ''' </summary>
    Private Shared Function OpenProcessManager() As ProcessManager.ProcessManager
        ' Set inside the OnUi lambda and read after it, so this relies on OnUi running the lambda
        ' before it returns.
        Dim manager As ProcessManager.ProcessManager = Nothing
        OnUi(Sub()
                 Dim window As System_Ninja.UI = NewWindow()
                 ' Set after NewWindow on every opening; the plug-in tests do the same.
                 System_Ninja.routines_UI_extensions.ApplicationDirectory = AppFolder()
                 window.PrimaryTabControl.SelectedTab = window.tabSystemTools
                 window.ToolsTabControl.SelectedTab = window.tabProcess
                 manager = DirectCast(window.pnlProcess.Controls(0), ProcessManager.ProcessManager)
             End Sub)
        Return manager
    End Function

    Private Shared Function RowOf(ByVal manager As ProcessManager.ProcessManager, ByVal started As Process) As ListViewItem
        ' The third column holds the process id, which is unique even though all the copies share
        ' one name; Nothing means the list has not yet caught up.
        Return manager.lvProcess.Items.Cast(Of ListViewItem)().FirstOrDefault(Function(row) row.SubItems(2).Text = started.Id.ToString())
    End Function

    <Fact>
    Public Sub ProcessManagerListsAStartedProcessSavesTheListAndEndProcessEndsIt()
        Dim started As Process = StartSleeper()
        Dim manager As ProcessManager.ProcessManager = OpenProcessManager()
        Dim log As String = Path.Combine(NewFolder(), "processes.log")
        Try
            ' The row appears only after a refresh of the list, so the test waits for it before
            ' using the Export menu.
            WaitOnUi(Function() RowOf(manager, started) IsNot Nothing)
            Answering(log, AddressOf manager.ExportAsToolStripMenuItem.PerformClick)
            OnUi(Sub()
                     Dim row As ListViewItem = RowOf(manager, started)
                     ' The copied file has no extension, but the row text is expected to carry the
                     ' name with ".exe" added.
                     Assert.Contains(name & ".exe", row.Text)
                     Assert.Equal(sleeper, row.SubItems(1).Text)
                     Assert.EndsWith("KiB", row.SubItems(3).Text)
                     ' Each exported line is expected as the row text, two spaces, then the
                     ' executable path in braces.
                     Assert.Contains(row.Text & "  {" & sleeper & "}", File.ReadAllLines(log))
                     row.Selected = True
                     manager.btnEndProcess.PerformClick()
                 End Sub)
            ' End Process is asserted through the process's exit within ten seconds, not through
            ' the list.
            Assert.True(started.WaitForExit(10000))
        Finally
            OnUi(AddressOf manager.Close)
        End Try
    End Sub

    <Fact>
    Public Sub KillAllInstancesAndTheManualKillEndEveryInstanceOfTheNameButAnEmptyBoxOrTheHintKillsNothing()
        Dim first As Process = StartSleeper(), second As Process = StartSleeper()
        Dim manager As ProcessManager.ProcessManager = OpenProcessManager()
        Try
            WaitOnUi(Function() RowOf(manager, first) IsNot Nothing)
            ' An empty box and "example.exe", which matches no running copy, must both produce no
            ' message at all.
            Assert.Empty(Answering("", Sub()
                                           For Each text As String In {"", "example.exe"}
                                               manager.txtManualKill.Text = text
                                               manager.btnManualKill.PerformClick()
                                           Next
                                       End Sub))
            ' Confirms that the two refused manual kills left the sleepers running.
            Assert.False(first.HasExited)
            ' Both copies share one name, so killing all instances of the selected row's name ends
            ' both, and the count reads 2.
            Assert.Equal({"2 instances of " & name & ".exe were killed"}, Answering("", Sub()
                                                                                          RowOf(manager, first).Selected = True
                                                                                          manager.KillAllInstancesToolStripMenuItem.PerformClick()
                                                                                      End Sub))
            ' And rather than AndAlso, so both waits run even if the first one times out.
            Assert.True(first.WaitForExit(10000) And second.WaitForExit(10000))

            Dim third As Process = StartSleeper()
            ' A manual kill by the typed name ends the one copy still running, which gives the
            ' count 1.
            Assert.Equal({"1 instances of " & name & ".exe were killed"}, Answering("", Sub()
                                                                                          manager.txtManualKill.Text = name & ".exe"
                                                                                          manager.btnManualKill.PerformClick()
                                                                                      End Sub))
            Assert.True(third.WaitForExit(10000))
        Finally
            OnUi(AddressOf manager.Close)
        End Try
    End Sub

    <Fact>
    Public Sub EndProcessRefusesWhenEveryRowIsSelected()
        Dim first As Process = StartSleeper(), second As Process = StartSleeper()
        Dim manager As ProcessManager.ProcessManager = OpenProcessManager()
        Try
            WaitOnUi(Function() RowOf(manager, first) IsNot Nothing AndAlso RowOf(manager, second) IsNot Nothing)
            OnUi(Sub()
                     ' The list is cut down to the two rows, so that a failed refusal ends nothing else.
                     For Each row As ListViewItem In manager.lvProcess.Items.Cast(Of ListViewItem)().ToList()
                         row.Selected = True
                         ' Every row is selected, and then every row except the test's two is
                         ' removed, leaving exactly two rows, all of them selected.
                         If row IsNot RowOf(manager, first) AndAlso row IsNot RowOf(manager, second) Then row.Remove()
                     Next
                     manager.btnEndProcess.PerformClick()
                     ' The refusal appears in the newest frmNotification, with its text in the
                     ' first control.
                     Assert.Equal("No. Ending all processes at the same time will cause Windows to experience a critical error.", Application.OpenForms.OfType(Of System_Ninja.frmNotification)().Last().Controls(0).Text)
                 End Sub)
            ' Or evaluates both waits, about 500 ms each, and neither process may exit.
            Assert.False(first.WaitForExit(500) Or second.WaitForExit(500))
        Finally
            OnUi(AddressOf manager.Close)
            ' Both processes were refused, so they are ended here whatever the outcome.
            first.Kill()
            second.Kill()
        End Try
    End Sub

    <Fact>
    Public Sub EndProcessEndsEverySelectedRowAndPassesOverOneThatHasEnded()
        Dim first As Process = StartSleeper(), second As Process = StartSleeper(), third As Process = StartSleeper(), fourth As Process = StartSleeper()
        Dim manager As ProcessManager.ProcessManager = OpenProcessManager()
        Try
            WaitOnUi(Function() {first, second, third, fourth}.All(Function(started) RowOf(manager, started) IsNot Nothing))
            Dim messages As List(Of String) = Answering("", Sub()
                                                                 ' The third process ends before the click, so its
                                                                 ' row is stale when End Process reaches it.
                                                                 third.Kill()
                                                                 third.WaitForExit()
                                                                 For Each started As Process In {first, second, third}
                                                                     RowOf(manager, started).Selected = True
                                                                 Next
                                                                 manager.btnEndProcess.PerformClick()
                                                             End Sub)
            ' Only the stale row yields a message, and the two live selected rows are still ended.
            Assert.StartsWith("Could not kill process: " & name & ".exe - ", Assert.Single(messages))
            Assert.True(first.WaitForExit(10000) And second.WaitForExit(10000))

            ' The menu's End Process on a row whose process has just ended.
            WaitOnUi(Function() RowOf(manager, fourth) IsNot Nothing)
            ' No message is checked for the menu's End Process on a row that has already ended;
            ' the step only has to complete.
            OnUi(Sub()
                     fourth.Kill()
                     fourth.WaitForExit()
                     RowOf(manager, fourth).Selected = True
                     manager.EndProcessToolStripMenuItem.PerformClick()
                 End Sub)
        Finally
            OnUi(AddressOf manager.Close)
        End Try
    End Sub

    <Fact>
    Public Sub StartupManagerListsRunValuesShowsDetailsRemovesRefreshesAndSavesTheList()
        ' The Run value starts with a quoted path, so the data column shows how the module trims
        ' the quotes.
        Registry.CurrentUser.CreateSubKey(RunKey).SetValue("uTorrent", """C:\uTorrent\uTorrent.exe"" /minimized")
        Registry.CurrentUser.CreateSubKey(RunKey & "Once").SetValue("MyApp", "C:\MyApp\myapp.exe")
        Dim log As String = Path.Combine(NewFolder(), "startups.log")
        ' The folder is created if missing, so the .lnk file can be written into the user's
        ' Startup folder.
        Dim link As String = Path.Combine(Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "/Microsoft/Windows/Start Menu/Programs/Startup").FullName, "Dropbox.lnk")
        File.WriteAllText(link, "x")
        Try
            OnUi(Sub()
                     Dim window As System_Ninja.UI = NewWindow()
                     System_Ninja.routines_UI_extensions.ApplicationDirectory = AppFolder()
                     window.PrimaryTabControl.SelectedTab = window.tabSystemTools
                     Dim startup As StartupManager.Form1 = DirectCast(window.pnlStartup.Controls(0), StartupManager.Form1)
                     Dim rows As Dictionary(Of String, ListViewItem) = startup.lbStartup.Items.Cast(Of ListViewItem)().ToDictionary(Function(row) row.Text)
                     Assert.Equal({"HKCU:Run", "C:\uTorrent\uTorrent.exe"" /minimized"}, {rows("uTorrent").SubItems(1).Text, rows("uTorrent").SubItems(2).Text})
                     Assert.Equal({"HKCU:RunOnce", "C:\MyApp\myapp.exe"}, {rows("MyApp").SubItems(1).Text, rows("MyApp").SubItems(2).Text})
                     ' The row for the Startup folder file carries the details text in its Tag.
                     Assert.Equal(New System.Ninja.Utilities.Startup().GetDetails("Dropbox.lnk"), rows("Dropbox.lnk").Tag)

                     rows("uTorrent").Selected = True
                     startup.ShowDetailsToolStripMenuItem.PerformClick()
                     Dim details As StartupManager.frmStartup = Application.OpenForms.OfType(Of StartupManager.frmStartup)().Single()
                     ' The details window's text boxes are compared in order: title with location,
                     ' command, details, and name.
                     Assert.Equal({"uTorrent  (HKCU:Run)", "C:\uTorrent\uTorrent.exe"" /minimized", New System.Ninja.Utilities.Startup().GetDetails("uTorrent"), "uTorrent"},
                                  details.Controls(0).Controls.OfType(Of TextBox)().Select(Function(box) box.Text))
                     details.Close()

                     rows("MyApp").Selected = True
                     startup.strtRemove.PerformClick()
                     ' Remove deletes the value from the RunOnce key itself, not only the row.
                     Assert.Null(Registry.CurrentUser.OpenSubKey(RunKey & "Once").GetValue("MyApp"))

                     ' Steam is added after the list was filled, so only the Refresh click can
                     ' make it appear in the saved file.
                     Registry.CurrentUser.OpenSubKey(RunKey, True).SetValue("Steam", "C:\Steam\steam.exe")
                     startup.btnStartupRefresh.PerformClick()
                     Answering(log, AddressOf startup.SaveToFileToolStripMenuItem.PerformClick)
                     Dim lines As String() = File.ReadAllLines(log)
                     ' One line per row, and each line is the name followed by its location in
                     ' braces.
                     Assert.Equal(startup.lbStartup.Items.Count, lines.Length)
                     Assert.Contains("Steam  {HKCU:Run}", lines)
                     Assert.Contains("uTorrent  {HKCU:Run}", lines)
                     Assert.DoesNotContain(lines, Function(line) line.StartsWith("MyApp"))
                 End Sub)
        Finally
            ' MyApp is not deleted here because the test's Remove click already deleted it; the
            ' False argument means no error is raised for a missing value.
            Registry.CurrentUser.OpenSubKey(RunKey, True).DeleteValue("uTorrent", False)
            Registry.CurrentUser.OpenSubKey(RunKey, True).DeleteValue("Steam", False)
            File.Delete(link)
        End Try
    End Sub

    <Fact>
    Public Sub StartupItemsHoldTheWow6432NodeRunValuesThatDeleteStartupItemRemoves()
        ' Values under WOW6432Node are reported with the same plain HKCU:Run and HKCU:RunOnce
        ' types as the normal keys.
        Dim wow As String = "Software\WOW6432Node\Microsoft\Windows\CurrentVersion\"
        Registry.CurrentUser.CreateSubKey(wow & "Run").SetValue("NinjaWowRun", "C:\a.exe")
        ' Quotes around the whole command are removed, so the expected data is C:\b.exe.
        Registry.CurrentUser.CreateSubKey(wow & "RunOnce").SetValue("NinjaWowOnce", """C:\b.exe""")
        OnUi(Sub()
                 NewWindow()
                 Dim items As List(Of System_Ninja.StartupItem) = System_Ninja.API.GetStartupItems()
                 Dim run As System_Ninja.StartupItem = items.Single(Function(item) item.ItemName = "NinjaWowRun")
                 Dim once As System_Ninja.StartupItem = items.Single(Function(item) item.ItemName = "NinjaWowOnce")
                 Assert.Equal({"HKCU:Run", "C:\a.exe", "HKCU:RunOnce", "C:\b.exe"}, {run.RunType, run.ItemData, once.RunType, once.ItemData})
                 ' Given only the type HKCU:Run and the name, the delete still has to remove the
                 ' value from the WOW6432Node key, as the asserts after OnUi check.
                 System_Ninja.API.DeleteStartupItem(run.RunType, run.ItemName)
                 System_Ninja.API.DeleteStartupItem(once.RunType, once.ItemName)
             End Sub)
        Assert.Null(Registry.CurrentUser.OpenSubKey(wow & "Run").GetValue("NinjaWowRun"))
        Assert.Null(Registry.CurrentUser.OpenSubKey(wow & "RunOnce").GetValue("NinjaWowOnce"))
    End Sub

End Class
