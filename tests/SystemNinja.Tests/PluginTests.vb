Imports System.IO
Imports System.Reflection
Imports Xunit

''' <summary>
''' Tests open the FileRenamer and FileAnalyzr plug-ins from System Tools › Additional Tools. Each
''' plug-in form is hosted inside lvTools and driven through its own controls. The helpers select
''' the plug-in's row and click the list, add replacement rules and read them back as
''' "original|replacement". The tests check the files on disk, the messages collected by Answering,
''' and the fields the analyzer fills in.
''' </summary>
Public Class PluginTests

    Private Shared Sub Click(ByVal control As Control)
        ' OnClick is protected, so it is invoked through reflection for controls that have no
        ' PerformClick, such as ListView and PictureBox.
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Clicks the plug-in listed under System Tools › Additional Tools and returns its form.
    ''' </summary>
    Private Shared Function OpenPlugin(ByVal window As System_Ninja.UI, ByVal name As String) As Form
        window.PrimaryTabControl.SelectedTab = window.tabSystemTools
        window.ToolsTabControl.SelectedTab = window.tabTools
        window.lvTools.Items.Cast(Of ListViewItem)().Single(Function(item) item.Text = name).Selected = True
        Click(window.lvTools)
        ' Opening a plug-in puts its form in lvTools as the first control, which is where it is
        ' read from here.
        Return DirectCast(window.lvTools.Controls(0), Form)
    End Function

    Private Shared Function NewPluginWindow() As System_Ninja.UI
        Dim window As System_Ninja.UI = NewWindow()
        System_Ninja.routines_UI_extensions.ApplicationDirectory = AppFolder()
        Return window
    End Function

    Private Shared Sub AddRule(ByVal renamer As FileRenamer.FileRenamer, ByVal original As String, ByVal replacement As String)
        renamer.txtOriginalString.Text = original
        renamer.txtNewString.Text = replacement
        renamer.btnAddRule.PerformClick()
    End Sub

    Private Shared Function Rules(ByVal renamer As FileRenamer.FileRenamer) As IEnumerable(Of String)
        ' Column 0 holds the original string and column 1 the replacement.
        Return renamer.lbStrings.Items.Cast(Of ListViewItem)().Select(Function(item) item.SubItems(0).Text & "|" & item.SubItems(1).Text)
    End Function

    <Fact>
    Public Sub FileRenamerRenamesThroughTheFolderTreeByItsRuleAndCountsTheFiles()
        Dim folder As String = NewFolder()
        Directory.CreateDirectory(folder & "/sub")
        File.WriteAllText(folder & "/a_a.txt", "")
        File.WriteAllText(folder & "/sub/a.log", "")
        OnUi(Sub()
                 Dim renamer As FileRenamer.FileRenamer = DirectCast(OpenPlugin(NewPluginWindow(), "FileRenamer"), FileRenamer.FileRenamer)
                 AddRule(renamer, "a", "b")
                 AddRule(renamer, "txt", "text")
                 renamer.txtPath.Text = folder
                 ' The count is 3 although only two files exist, so it is not one per file.
                 Assert.Equal({"3 files were renamed."}, Answering("", AddressOf renamer.btnScan.PerformClick))
             End Sub)
        ' Ordered by length: folder/b_b.text is one character shorter than folder/sub/b.log.
        Assert.Equal({folder & "/b_b.text", folder & "/sub/b.log"}, Directory.GetFiles(folder, "*", SearchOption.AllDirectories).OrderBy(Function(file) file.Length))
    End Sub

    <Fact>
    Public Sub FileRenamerCountsARenameThatFailsAndRenamesTheRestOfTheFolder()
        Dim folder As String = NewFolder()
        For Each name As String In {"a.txt", "b.txt", "xa.txt", "ya.txt"}
            File.WriteAllText(Path.Combine(folder, name), "")
        Next
        OnUi(Sub()
                 Dim renamer As FileRenamer.FileRenamer = DirectCast(OpenPlugin(NewPluginWindow(), "FileRenamer"), FileRenamer.FileRenamer)
                 AddRule(renamer, "a", "b")
                 renamer.txtPath.Text = folder
                 ' a.txt would become b.txt, which already exists, so that rename fails; xa.txt
                 ' and ya.txt are renamed, and b.txt has no a to replace.
                 Assert.Equal({"2 files were renamed.", "1 files could not be renamed."}, Answering("", AddressOf renamer.btnScan.PerformClick))
             End Sub)
        Assert.Equal({"a.txt", "b.txt", "xb.txt", "yb.txt"}, Directory.GetFiles(folder).Select(AddressOf Path.GetFileName).OrderBy(Function(file) file))
    End Sub

    <Fact>
    Public Sub FileRenamerRefusesABadOrDuplicateRuleAndAScanWithoutAFolderOrARule()
        OnUi(Sub()
                 Dim renamer As FileRenamer.FileRenamer = DirectCast(OpenPlugin(NewPluginWindow(), "FileRenamer"), FileRenamer.FileRenamer)
                 Dim messages As List(Of String) = Answering("", Sub()
                                                                     renamer.txtPath.Text = NewFolder() & "/missing"
                                                                     renamer.btnScan.PerformClick()
                                                                     renamer.txtPath.Text = NewFolder()
                                                                     renamer.btnScan.PerformClick()
                                                                     AddRule(renamer, "c/", "d")
                                                                     AddRule(renamer, "c", "d")
                                                                     AddRule(renamer, "c", "d")
                                                                 End Sub)
                 ' The refusals come in the order of the steps: a missing folder, an existing
                 ' folder with no rule, a "/" in the rule, and a repeated rule.
                 Assert.Equal({"You must select a valid directory", "Please create a replacement rule.", "Your replacement rule contains invalid characters.", "A matching replacement rule already exists."}, messages)
                 ' Only the first valid rule is kept; the invalid rule and the duplicate add
                 ' nothing.
                 Assert.Equal({"c|d"}, Rules(renamer))
             End Sub)
    End Sub

    <Fact>
    Public Sub FileRenamerReopenedBringsBackItsRulesButNotARemovedOne()
        OnUi(Sub()
                 Dim window As System_Ninja.UI = NewPluginWindow()
                 Dim renamer As FileRenamer.FileRenamer = DirectCast(OpenPlugin(window, "FileRenamer"), FileRenamer.FileRenamer)
                 AddRule(renamer, "e", "f")
                 AddRule(renamer, "g", "h")
                 ' The close image is fully opaque at pixel (12, 12).
                 Assert.Equal(255, DirectCast(window.picClosePlugin.Image, Drawing.Bitmap).GetPixel(12, 12).A)
                 Click(window.picClosePlugin)
                 ' Closing the plug-in removes its form from lvTools.
                 Assert.Equal(0, window.lvTools.Controls.Count)
                 renamer = DirectCast(OpenPlugin(window, "FileRenamer"), FileRenamer.FileRenamer)
                 ' Reopening shows the rules added before the close, in the same order.
                 Assert.Equal({"e|f", "g|h"}, Rules(renamer))

                 renamer.lbStrings.Items(0).Selected = True
                 renamer.RemoveToolStripMenuItem.PerformClick()
                 Click(window.picClosePlugin)
                 renamer = DirectCast(OpenPlugin(window, "FileRenamer"), FileRenamer.FileRenamer)
                 Assert.Equal({"g|h"}, Rules(renamer))
                 ' The list is emptied before the last close, so the rules added here are not
                 ' expected at a later opening.
                 renamer.lbStrings.Items.Clear()
                 Click(window.picClosePlugin)
             End Sub)
    End Sub

    <Fact>
    Public Sub FileAnalyzrShowsAChosenFilesHashesSizeAttributeAndDates()
        ' Longer than the 4 KiB that the CRC32 reads at a time. The expected values are those of
        ' md5sum, sha1sum, sha256sum and Python's zlib.crc32 for the same bytes.
        Dim file As String = Path.Combine(NewFolder(), "sample.txt")
        ' The 700 lines take 9×6 + 90×7 + 601×8 = 5492 bytes, plus 699 line feeds, which makes
        ' 6191 bytes; 6191 / 1024 = 6.0458984375 KiB.
        IO.File.WriteAllText(file, String.Join(vbLf, Enumerable.Range(1, 700).Select(Function(i) "line " & i)))
        OnUi(Sub()
                 Dim analyzr As FileAnalyzr.FileAnalyzr = DirectCast(OpenPlugin(NewPluginWindow(), "FileAnalyzr"), FileAnalyzr.FileAnalyzr)
                 Answering(file, AddressOf analyzr.Button1.PerformClick)
                 Assert.Equal({file, "88c3555a06c90134432212a4c042dee8", "de5040a657b3c9bdb8226e756533187fbe3153a4",
                               "f20fafa666aef2d91184d91e86762ce9f7bd77a8f9a1ddccf4f0a1356ff043ca", "E15BBBF0", "6191", "6.0458984375", "Normal"},
                              {analyzr.txtPath.Text, analyzr.txtMD5.Text, analyzr.txtShA1.Text, analyzr.txtSHA256.Text, analyzr.txtCRC32.Text, analyzr.txtSize.Text, analyzr.txtSizeKB.Text, analyzr.txtAttribute.Text})
                 ' Each date is expected in its CStr form.
                 Assert.Equal({CStr(IO.File.GetLastAccessTime(file)), CStr(IO.File.GetCreationTime(file)), CStr(IO.File.GetLastWriteTime(file))},
                              {analyzr.txtAccess.Text, analyzr.txtCreate.Text, analyzr.txtWritten.Text})
             End Sub)
    End Sub

    <Fact>
    Public Sub FileAnalyzrReportsAFileItCannotReadAndRestoresTheCursor()
        Dim file As String = Path.Combine(NewFolder(), "locked.txt")
        IO.File.WriteAllText(file, "x")
        ' FileShare.None keeps the analyzer from opening the file while the lock is held.
        Using lock As New FileStream(file, FileMode.Open, FileAccess.Read, FileShare.None)
            OnUi(Sub()
                     Dim analyzr As FileAnalyzr.FileAnalyzr = DirectCast(OpenPlugin(NewPluginWindow(), "FileAnalyzr"), FileAnalyzr.FileAnalyzr)
                     ' The single message must name the file that could not be read.
                     Assert.Contains(file, Assert.Single(Answering(file, AddressOf analyzr.Button1.PerformClick)))
                     ' The cursor must be back to the default after the failure.
                     Assert.Equal(Cursors.Default, analyzr.Cursor)
                 End Sub)
        End Using
    End Sub

End Class
