Imports System.IO
Imports Xunit

''' <summary>
''' Tests use the Options tabs the way a user would, then run a system-drive scan on the Junk
''' Scanner tab to show that the edited lists take effect. Each test builds a window with NewWindow,
''' and some tests first write rule, program or locale files into its folder. The helpers switch
''' tabs, start a scan and wait for it to finish, or edit a list box as text and back. The remaining
''' tests cover the language setting and its warnings, debug logging of scan errors, and the email
''' check against a licensing server started locally.
''' </summary>
Public Class OptionsTests

    ''' <summary>
    ''' Opens Options and one of its tabs, as a user does before using its buttons.
    ''' </summary>
    Private Shared Sub Open(ByVal window As System_Ninja.UI, ByVal tab As DevComponents.DotNetBar.SuperTabItem)
        window.PrimaryTabControl.SelectedTab = window.tabOptions
        window.OptionsTabsControl.SelectedTab = tab
    End Sub

    Private Shared Sub ScanDrives(ByVal window As System_Ninja.UI)
        window.PrimaryTabControl.SelectedTab = window.tabCleaner
        ' The same drive mode is used for every scan, so the results depend only on the Options
        ' lists.
        window.cboDriveMode.Text = "Only scan the system drive"
        window.btnScan.PerformClick()
        ' The scan has finished only when the button reads Scan For Junk again and the worker is
        ' no longer busy; And evaluates both checks.
        WaitFor(Function() window.btnScan.Text = "Scan For Junk" And Not window.AnalysisWorker.IsBusy)
    End Sub

    ''' <summary>
    ''' Edits the list as text: keeps its lines and adds more.
    ''' </summary>
    Private Shared Sub EditAsText(ByVal list As ListBox, ByVal button As Button, ByVal ParamArray lines As String())
        ' The first click turns the list into a single text box and the second click writes the
        ' text back as items, so the two clicks must stay paired.
        button.PerformClick()
        Dim text As TextBox = list.Controls.OfType(Of TextBox)().Single()
        ' The existing lines stay in place and the new ones follow them, so the items keep their
        ' order with the additions last.
        text.Text = String.Join(Environment.NewLine, text.Lines.Concat(lines))
        button.PerformClick()
    End Sub

    <Fact>
    Public Sub IgnoreFilesAreEditedAndWhatTheListHoldsIsNotFoundByTheNextScan()
        OnUi(Sub()
                 Dim junk As String = NewFolder()
                 For Each name As String In {"one.tmp", "two.tmp", "sub/three.tmp", "other.log"}
                     Directory.CreateDirectory(Path.GetDirectoryName(junk & "/" & name))
                     File.WriteAllText(junk & "/" & name, "x")
                 Next
                 Dim window As System_Ninja.UI = NewWindow(Sub(folder)
                                                               ' Fake App's rule finds *.log files in the junk
                                                               ' folder, which is how other.log becomes junk.
                                                               File.WriteAllLines(folder & "/scripts/winapp2.rules", {"[Fake App *]", "Detect=" & junk, "FileKey1=" & junk & "|*.log", ""})
                                                               ' Absent App's Detect folder does not exist, so only
                                                               ' Fake App is offered in the ignore dialog.
                                                               File.WriteAllLines(folder & "/scripts/programs.ini", {"[Fake App *]", "Detect=" & junk, "[Absent App *]", "Detect=" & junk & "/absent"})
                                                           End Sub)
                 ' Recursive *.tmp inclusion of the junk folder makes one.tmp, two.tmp and
                 ' sub/three.tmp junk.
                 window.lbInclude.Items.Add("[DIR] " & junk & "|*.tmp|RECURSE")
                 Open(window, window.tabIgnore)
                 Answering(junk & "/one.tmp", AddressOf window.btnAdd.PerformClick)
                 ChooseFolder(junk & "/sub")
                 window.btnAddFolder.PerformClick()
                 Dim offered As New List(Of String)
                 WhenDialogOpens(Sub(dialog)
                                     Dim scripts As System_Ninja.frmIgnoreScripts = dialog
                                     offered.AddRange(scripts.lvScripts.Items.Cast(Of ListViewItem)().Select(Function(item) item.Text))
                                     scripts.lvScripts.Items(0).Checked = True
                                     scripts.btnProgramIgnore.PerformClick()
                                 End Sub)
                 window.btnProgramIgnore.PerformClick()
                 ' The asterisk is dropped from "[Fake App *]", which leaves a trailing space:
                 ' "Fake App ".
                 Assert.Equal({"Fake App "}, offered)
                 EditAsText(window.lbIgnore, window.btnTextEdit, junk & "/two.tmp", "removed later")
                 window.lbIgnore.SelectedItem = "removed later"
                 window.btnRemove.PerformClick()
                 Assert.Equal({junk & "/one.tmp", junk & "/sub", "Fake App ", junk & "/two.tmp"}, window.lbIgnore.Items.Cast(Of String)())

                 ScanDrives(window)
                 ' Each of the four junk files is covered: one.tmp and two.tmp by their entries,
                 ' three.tmp by the sub folder, and other.log by the Fake App entry.
                 Assert.Equal(0, window.lb.Items.Count)

                 Open(window, window.tabIgnore)
                 window.btnClearAll.PerformClick()
                 ScanDrives(window)
                 ' With the list cleared, the same four files are found again: three through the
                 ' inclusion and other.log through the Fake App rule.
                 Assert.Equal(4, window.lb.Items.Count)
             End Sub)
    End Sub

    <Fact>
    Public Sub ScanInclusionsAreEditedAndWhatTheListHoldsIsFoundByTheNextScan()
        OnUi(Sub()
                 Dim junk As String = NewFolder()
                 For Each name As String In {"a.bin", "b.bin", "whole/w.txt", "logs/x.log", "logs/x.txt", "deep/sub/y.log", "drive/Users/bob/AppData/Local/Opera/Opera/cache/page"}
                     Directory.CreateDirectory(Path.GetDirectoryName(junk & "/" & name))
                     File.WriteAllText(junk & "/" & name, "x")
                 Next
                 Dim window As System_Ninja.UI = NewWindow()
                 Open(window, window.tabInclusions)
                 Answering(junk & "/a.bin", AddressOf window.btnIncludeFile.PerformClick)
                 ' Each array holds a folder under junk, an extension filter, and a non-empty
                 ' third value meaning recurse.
                 For Each inclusion As String() In {({"whole", "", ""}), ({"logs", "*.log", ""}), ({"deep", "*.log", "RECURSE"})}
                     WhenDialogOpens(Sub(dialog)
                                         Dim include As System_Ninja.frmIncludeFolder = dialog
                                         include.txtDrive.Text = junk & "/" & inclusion(0)
                                         ' An extension is entered only after btnRecurseFiles is
                                         ' checked.
                                         If inclusion(1) <> "" Then include.btnRecurseFiles.Checked = True
                                         include.txtExtension.Text = inclusion(1)
                                         include.boxRecurse.Checked = inclusion(2) <> ""
                                         include.btnCreate.PerformClick()
                                     End Sub)
                     window.btnIncludeFolder.PerformClick()
                 Next
                 ChooseFolder(junk & "/drive")
                 ' The mount button's click is raised through Raise with OnClick rather than
                 ' through PerformClick.
                 Raise(window.btnMountDirectory, "OnClick", EventArgs.Empty)
                 EditAsText(window.lbInclude, window.btnEditInclusionText, "[FILE] " & junk & "/b.bin")
                 window.lbInclude.SelectedItem = "[FILE] " & junk & "/a.bin"
                 window.btnRemoveInclusion.PerformClick()
                 ' The expected entries show the formats: [DIR] folder|extension|RECURSE, [MOUNT]
                 ' with no space before the path, and [FILE] path.
                 Assert.Equal({"[DIR] " & junk & "/whole", "[DIR] " & junk & "/logs|*.log", "[DIR] " & junk & "/deep|*.log|RECURSE", "[MOUNT]" & junk & "/drive", "[FILE] " & junk & "/b.bin"}, window.lbInclude.Items.Cast(Of String)())

                 ScanDrives(window)
                 ' whole shows as one item; logs gives x.log but not x.txt; deep gives y.log
                 ' through recursion; and page comes from the Opera cache under the mounted drive.
                 Assert.Equal({"b.bin", "page", "whole", "x.log", "y.log"}, JunkScannerTests.Listed(window).Keys.OrderBy(Function(name) name))
                 window.lb.Items.Cast(Of ListViewItem)().First(Function(item) item.SubItems(2).Text = "Included Folder").Selected = True
                 JunkScannerTests.Delete(window)
                 ' Deleting the Included Folder item removes the folder from disk.
                 Assert.False(Directory.Exists(junk & "/whole"))

                 Open(window, window.tabInclusions)
                 window.btnClearInclusions.PerformClick()
                 ScanDrives(window)
                 Assert.Equal(0, window.lb.Items.Count)
             End Sub)
    End Sub

    <Fact>
    Public Sub ALanguageRelabelsTheWindowWarnsOfFolderConfigAndGoingBackAsksForARestart()
        OnUi(Sub()
                 Dim german As Action(Of String) = Sub(folder)
                                                       Directory.CreateDirectory(folder & "/localizations")
                                                       ' Each locale line maps an English label to its
                                                       ' translation, split at |.
                                                       File.WriteAllLines(folder & "/localizations/lang.German.locale", {"Junk Scanner|Müllscanner", "Options|Optionen"})
                                                   End Sub
                 Dim window As System_Ninja.UI = NewWindow(german)
                 Open(window, window.tabSettings)
                 Assert.Contains("German", window.cboLanguage.Items.Cast(Of String)())
                 window.cboLanguage.SelectedItem = "German"
                 Assert.True(window.btnSaveLang.Enabled)
                 window.btnSaveLang.PerformClick()
                 ' Saving applies the translation to the open window without a restart.
                 Assert.Equal("Müllscanner", window.tabCleaner.Text)
                 Assert.Equal("Optionen", window.tabOptions.Text)

                 ' Started again, the program reads the saved language.
                 window = NewWindow(Sub(folder)
                                        german(folder)
                                        System_Ninja.My.Settings.Reload()
                                    End Sub)
                 Assert.Equal("Müllscanner", window.tabCleaner.Text)

                 Dim shown As New List(Of String)
                 ' Cancel on the warning must leave the box unchecked.
                 AnswerMessageBox("Cancel", shown)
                 window.boxFolderConfig.Checked = True
                 Assert.Equal({"Cleaning folder configuration files will change some Windows folder names to English."}, shown)
                 Assert.False(window.boxFolderConfig.Checked)

                 Open(window, window.tabSettings)
                 window.cboLanguage.SelectedItem = "English"
                 AnswerMessageBox("OK", shown)
                 ' Going back to English is expected to raise NotSupportedException, after the
                 ' restart message has been shown and the setting saved.
                 Assert.Throws(Of NotSupportedException)(Sub() window.btnSaveLang.PerformClick())
                 Assert.Equal("Your changes will take effect when System Ninja is restarted.", shown.Last())
                 System_Ninja.My.Settings.Reload()
                 Assert.Equal("English", System_Ninja.My.Settings.language)

                 ' With none saved, the language is the system's, whose culture names a region.
                 Dim culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
                 Try
                     ' Both cultures name a region, yet each must map to a language name.
                     Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("zh-CN")
                     Assert.Equal("Chinese (Simplified)", System_Ninja.routines_language.get_system_language())
                     Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("et-EE")
                     Assert.Equal("Estonian", System_Ninja.routines_language.get_system_language())
                 Finally
                     ' The thread's culture is put back so that later tests keep the original one.
                     Threading.Thread.CurrentThread.CurrentCulture = culture
                 End Try
             End Sub)
    End Sub

    <Fact>
    Public Sub DebugModeWritesTheErrorsOfASystemDriveScanToTheLog()
        OnUi(Sub()
                 Dim window As System_Ninja.UI = NewWindow()
                 Open(window, window.tabSettings)
                 ' The box is turned on and then off, so the scan that follows must log nothing.
                 window.boxDebug.Checked = True
                 window.boxDebug.Checked = False
                 ScanDrives(window)
                 Assert.Equal("", ErrorLog())
                 window.boxDebug.Checked = True
                 ScanDrives(window)
                 ' The error log names the root of the system drive, with %SystemDrive% expanded.
                 Assert.Contains(Environment.ExpandEnvironmentVariables("%SystemDrive%\"), ErrorLog())
             End Sub)
    End Sub

    <Fact>
    Public Sub TheEmailCheckRefusesAMalformedAddressAndTheLicensingServerRefusesTheRest()
        Using server As Process = Process.Start("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "LicensingServer.exe") & """ http://127.0.0.1:8765/")
            ' Gives the server time to start listening before the window checks the address.
            Threading.Thread.Sleep(1500)
            OnUi(Sub()
                     Dim window As System_Ninja.UI = NewWindow()
                     Open(window, window.tabSettings)
                     ' An address without @ is refused before any request.
                     window.txtEmailAddress.Text = "nobody"
                     window.btnCheckEmail.PerformClick()
                     Assert.Equal("Invalid email address", window.lblConfirm.Text)
                     window.txtEmailAddress.Text = "someone@example.com"
                     window.btnCheckEmail.PerformClick()
                     Assert.Equal("Failed", window.lblConfirm.Text)
                     ' A refused address leaves the subscription address unset.
                     Assert.Null(window.subscription_email_address)
                 End Sub)
            server.Kill()
        End Using
        Assert.False(System_Ninja.routines_premium.check_product_key("ABCD-EFGH-IJKL-MNOP-QRST"))
    End Sub

End Class
