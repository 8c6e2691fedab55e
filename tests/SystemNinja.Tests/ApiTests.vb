Imports System.Drawing
Imports System.IO
Imports Microsoft.Win32
Imports System_Ninja
Imports Xunit

''' <summary>
''' The API as an add-on calls it while the main window runs.
''' </summary>
Public Class ApiTests

    ''' <summary>
    ''' Three kinds of input share one settings list here: an entry of another add-on, a duplicate
    ''' add, and an add followed by its removal. Adding "x=1" twice must yield a single entry. "y=2"
    ''' must vanish after removeSetting. The first getAssemblySettings call returns only the calling
    ''' assembly's entries, and the second returns nothing, so reading them hands them back once.
    ''' The other add-on's bracketed entry must stay in plugin_settings untouched.
    ''' </summary>
    <Fact>
    Public Sub SettingsAreKeptForTheCallingAssemblyAndHandedBackOnce()
        OnUi(Sub()
                 NewWindow()
                 routines_UI_extensions.plugin_settings.Add("[OtherAddOn]a|b")
                 API.addSetting("x=1")
                 API.addSetting("x=1")
                 API.addSetting("y=2")
                 API.removeSetting("y=2")
                 Assert.Equal({"x=1"}, API.getAssemblySettings())
                 Assert.Empty(API.getAssemblySettings())
                 Assert.Equal({"[OtherAddOn]a|b"}, routines_UI_extensions.plugin_settings)
             End Sub)
    End Sub

    <Fact>
    Public Sub ExclusionsAndScanningSettings()
        OnUi(Sub()
                 Dim window As UI = NewWindow()
                 ' The same exclusion path is set twice, and the assert below expects one row in
                 ' lbIgnore, so duplicates are not added again.
                 API.exclusion_set("/data/keep")
                 API.exclusion_set("/data/keep")
                 Assert.Equal(1, window.lbIgnore.Items.Count)
                 ' exclusion_exists matches a path inside an excluded folder ("/data/keep/a.tmp")
                 ' but not a sibling path ("/data/other").
                 Assert.True(API.exclusion_exists("/data/keep/a.tmp"))
                 Assert.False(API.exclusion_exists("/data/other"))

                 ' The fourteen flags map by position onto the names array below; for example, the
                 ' third argument (True) is boxMac and the sixth (False) is boxFolderConfig.
                 API.set_scanning_settings(True, False, True, False, True, False, True, False, True, False, True, False, True, True)
                 Dim names As String() = {"boxTemp", "boxTorrent", "boxMac", "boxThumbs", "boxGames", "boxFolderConfig", "boxCookies", "boxCache", "boxHistory", "boxLogs", "boxDumps", "boxRecent", "boxMisc", "boxRegistry"}
                 Assert.Equal({True, False, True, False, True, False, True, False, True, False, True, False, True, True}, names.Select(Function(name) API.get_scanning_settings(name)))
                 ' boxRecycle is none of the fourteen parameters, yet it is expected to end
                 ' unchecked, and get_scanning_settings reports it as False.
                 Assert.False(window.boxRecycle.Checked)
                 Assert.False(API.get_scanning_settings("boxRecycle"))
             End Sub)
    End Sub

    <Fact>
    Public Sub ClipboardAlertProgressAndTheStartupTab()
        OnUi(Sub()
                 Dim window As UI = NewWindow()
                 ' Besides filling the clipboard, the copy opens a frmNotification whose first
                 ' control carries the message. Waiting until that form is disposed shows the
                 ' alert closes on its own.
                 API.copy_to_clipboard("copied text")
                 Assert.Equal("copied text", Clipboard.GetText())
                 Dim alert As frmNotification = Application.OpenForms.OfType(Of frmNotification)().Single(Function(form) form.Controls(0).Text = "The selected text was added to the clipboard")
                 WaitFor(Function() alert.IsDisposed)
                 Assert.True(alert.IsDisposed)

                 API.start_progress_marquee(True)
                 Assert.Equal(DevComponents.DotNetBar.eProgressItemType.Marquee, window.ProgressBar.ProgressType)
                 ' While in marquee mode, a progress of 150 switches the bar back to Standard, and
                 ' the value is expected to stop at 100.
                 API.ChangeProgress(150)
                 Assert.Equal(DevComponents.DotNetBar.eProgressItemType.Standard, window.ProgressBar.ProgressType)
                 Assert.Equal(100, window.ProgressBar.Value)

                 ' Switching to the startup tab must select both the outer System Tools tab and
                 ' the inner Startup tab.
                 API.switch_to_startup_tab()
                 Assert.True(window.tabSystemTools.IsSelected)
                 Assert.True(window.tabStartup.IsSelected)
             End Sub)
    End Sub

    <Fact>
    Public Sub WinappRegistryEntriesAreFoundUnlessIgnoredAndDeleted()
        OnUi(Sub()
                 Dim window As UI = NewWindow()
                 ' A random key name keeps runs apart and keeps this test away from real keys
                 ' under HKCU\Software.
                 Dim root As String = "Software\SystemNinjaTest" & Guid.NewGuid().ToString("N")
                 Registry.CurrentUser.CreateSubKey(root & "\Keep").Close()
                 Registry.CurrentUser.CreateSubKey(root & "\Ignored").Close()
                 Using key As RegistryKey = Registry.CurrentUser.CreateSubKey(root)
                     key.SetValue("Value", "x")
                 End Using
                 ' Four entries check four cases. Keep exists and is found. "|Value" names a value
                 ' inside the root key and is found. Missing does not exist and is skipped.
                 ' Ignored exists but is excluded just below. The section "[Test Keys *]" shows up
                 ' as "Test Keys " with its trailing space, because only the brackets and the
                 ' asterisk are dropped.
                 File.WriteAllLines(API.getWorkingDirectory() & "/scripts/winapp2.ini", {"[Test Keys *]", "RegKey1=HKCU\" & root & "\Keep", "RegKey2=HKCU\" & root & "|Value", "RegKey3=HKCU\" & root & "\Missing", "RegKey4=HKCU\" & root & "\Ignored"})
                 API.exclusion_set("HKCU\" & root & "\Ignored")
                 Dim found As List(Of ListViewItem) = API.GetWinappRegistryValues()
                 Assert.Equal({"Test Keys |HKCU\" & root & "\Keep", "Test Keys |HKCU\" & root & "|Value"}, found.Select(Function(item) item.Text & "|" & item.SubItems(1).Text))

                 ' A path with "|" deletes only that value: the Keep subkey is checked afterwards
                 ' and must still be there. A plain key path then deletes the key itself.
                 API.DeleteFromRegistry("HKCU\" & root & "|Value")
                 Assert.False(API.RegKeyExists("HKCU\" & root & "|Value"))
                 Assert.True(API.RegKeyExists("HKCU\" & root & "\Keep"))
                 API.DeleteFromRegistry("HKCU\" & root & "\Keep")
                 Assert.False(API.RegKeyExists("HKCU\" & root & "\Keep"))
                 ' Removes the whole random tree, including the Ignored key, which the API never
                 ' touched.
                 Registry.CurrentUser.DeleteSubKeyTree(root)
             End Sub)
    End Sub

    <Fact>
    Public Sub StartupItemsAreListedAndOnlyThoseSafeToRemoveAreDeletedAsJunk()
        OnUi(Sub()
                 NewWindow()
                 Using run As RegistryKey = Registry.CurrentUser.CreateSubKey("Software\Microsoft\Windows\CurrentVersion\Run")
                     ' The quoted command is expected to show up unquoted in the third column
                     ' below, as "/opt/adobe/arm.exe".
                     run.SetValue("Adobe ARM", """/opt/adobe/arm.exe""")
                     run.SetValue("NinjaTestApp", "/opt/myapp")
                 End Using
                 Dim link As String = Path.Combine(Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "/Microsoft/Windows/Start Menu/Programs/Startup").FullName, "EvernoteTray.lnk")
                 File.WriteAllText(link, "")
                 Dim evernote As System_Ninja.StartupItem = API.GetStartupItems().Single(Function(item) item.ItemName = "EvernoteTray.lnk")
                 ' The link is removed as soon as its item has been captured, so the later
                 ' listings and deletions below never see it.
                 File.Delete(link)
                 Assert.Equal("Automatically starts Evernote software.", evernote.ItemDetails)
                 ' A StartupItem built directly for "at1.job" already carries the trojan note, so
                 ' the detail comes from the item name alone.
                 Assert.Equal("This file is often associated with a trojan and should be removed", New System_Ninja.StartupItem("at1.job", "Scheduled Task", "").ItemDetails)
                 Dim rows As List(Of ListViewItem) = API.GetStartupItemsAsListViewItems()
                 Dim adobe As ListViewItem = rows.Single(Function(row) row.Text = "Adobe ARM")
                 Assert.Equal({"Adobe ARM", "HKCU:Run", "/opt/adobe/arm.exe"}, adobe.SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(cell) cell.Text))
                 Assert.EndsWith("Can be safely removed.", adobe.Tag.ToString())

                 ' With True, Adobe ARM is reported as junk but still listed afterwards. With
                 ' False, it is reported and removed, while NinjaTestApp, never counted as junk,
                 ' stays.
                 Dim junk As List(Of String) = API.DeleteJunkStartups(True)
                 Assert.Contains("Adobe ARM", junk)
                 Assert.DoesNotContain("NinjaTestApp", junk)
                 Assert.Contains("Adobe ARM", API.GetStartupItems().Select(Function(item) item.ItemName))
                 Assert.Contains("Adobe ARM", API.DeleteJunkStartups(False))
                 Dim names As List(Of String) = API.GetStartupItems().Select(Function(item) item.ItemName).ToList()
                 Assert.DoesNotContain("Adobe ARM", names)
                 Assert.Contains("NinjaTestApp", names)

                 ' An unknown location type returns False and deletes nothing. "HKCU:Run", the
                 ' type shown in the second column, returns True and removes the value.
                 Assert.False(API.DeleteStartupItem("No Such Type", "NinjaTestApp"))
                 Assert.True(API.DeleteStartupItem("HKCU:Run", "NinjaTestApp"))
                 Assert.DoesNotContain("NinjaTestApp", API.GetStartupItems().Select(Function(item) item.ItemName))
             End Sub)
    End Sub

    <Fact>
    Public Sub ContentsSizeAndProcesses()
        Dim folder As String = NewFolder()
        ' New Byte(99) holds 100 bytes, since VB gives the upper bound. With the 50 bytes in sub,
        ' the recursive size is 150, and passing False counts only the top-level 100.
        File.WriteAllBytes(folder & "/a", New Byte(99) {})
        Directory.CreateDirectory(folder & "/sub")
        File.WriteAllBytes(folder & "/sub/b", New Byte(49) {})
        Assert.Equal(150.0, API.GetContentsSize(folder))
        Assert.Equal(100.0, API.GetContentsSize(folder, False))

        ' A copy of sleep under a distinct name gives a process that only this test owns; chmod
        ' makes the copy executable.
        File.Copy("/bin/sleep", folder & "/ninjasleeper")
        Process.Start("chmod", "+x " & folder & "/ninjasleeper").WaitForExit()
        Using sleeper As Process = Process.Start(folder & "/ninjasleeper", "60")
            Assert.True(Threading.SpinWait.SpinUntil(Function() API.ProcessRunning("ninjasleeper"), 5000))
            ' Ending by "ninjasleeper.exe" must stop the process that ProcessRunning found as
            ' "ninjasleeper"; the process then gets five seconds to exit.
            API.EndProcess("ninjasleeper.exe")
            Assert.True(sleeper.WaitForExit(5000))
        End Using
        Assert.False(API.ProcessRunning("ninjasleeper"))
    End Sub

    <Fact>
    Public Sub BrandingImageAndActiveLanguage()
        OnUi(Sub()
                 Dim window As UI = NewWindow()
                 Assert.Equal(New Size(16, 16), API.get_custom_background_image().Size)
                 Assert.Equal("English", API.get_active_language())

                 ' The second window is opened with a branding folder whose custom.ini names a
                 ' 32×8 PNG. The image the API returns afterwards must have that size instead of
                 ' the 16×16 default.
                 NewWindow(Sub(folder)
                               Directory.CreateDirectory(folder & "/branding")
                               Using panel As New Bitmap(32, 8)
                                   panel.Save(folder & "/branding/panel.png", Imaging.ImageFormat.Png)
                               End Using
                               File.WriteAllLines(folder & "/branding/custom.ini", {"panelMain='panel.png'"})
                           End Sub)
                 Assert.Equal(New Size(32, 8), API.get_custom_background_image().Size)
             End Sub)
    End Sub

End Class
