Imports System.IO
Imports DevComponents.DotNetBar
Imports Xunit

Public Class MainWindowTests

    ''' <summary>
    ''' The primary tabs must come in this order. Selecting each one must show its attached panel,
    ''' and System Tools and Options must also show the panel of every inner tab. DoEvents lets the
    ''' selection handlers run before each visibility check, and the error log must stay empty.
    ''' </summary>
    <Fact>
    Public Sub StartOpensTheMainWindowAndEveryTabOpensWithoutAnError()
        OnUi(Sub()
                 Dim window As System_Ninja.UI = NewWindow()
                 Dim tabs As List(Of SuperTabItem) = window.PrimaryTabControl.Tabs.OfType(Of SuperTabItem)().ToList()
                 Assert.Equal({"Junk Scanner", "System Tools", "PC Analysis", "Options"}, tabs.Select(Function(tab) tab.Text))
                 Dim inner As New Dictionary(Of SuperTabItem, SuperTabControl) From {{window.tabSystemTools, window.ToolsTabControl}, {window.tabOptions, window.OptionsTabsControl}}
                 For Each tab As SuperTabItem In tabs
                     window.PrimaryTabControl.SelectedTab = tab
                     Assert.True(tab.AttachedControl.Visible)
                     If inner.ContainsKey(tab) Then
                         For Each innerTab As SuperTabItem In inner(tab).Tabs.OfType(Of SuperTabItem)()
                             inner(tab).SelectedTab = innerTab
                             Application.DoEvents()
                             Assert.True(innerTab.AttachedControl.Visible)
                         Next
                     End If
                 Next
                 Assert.Equal("", ErrorLog())
             End Sub)
    End Sub

    ''' <summary>
    ''' In custom.ini, AppName becomes the window title and HideTab:Tools hides tabTools while
    ''' tabStartup stays visible. A theme name that matches nothing leaves the Office2016 style in
    ''' place.
    ''' </summary>
    <Fact>
    Public Sub BrandingNamesTheWindowAndHidesATabButIgnoresAnUnknownTheme()
        OnUi(Sub()
                 Dim window As System_Ninja.UI = NewWindow(Sub(folder)
                                                               Directory.CreateDirectory(folder & "/branding")
                                                               File.WriteAllLines(folder & "/branding/custom.ini", {"AppName='Cleaner'", "HideTab:Tools", "Theme='NoSuchTheme'"})
                                                           End Sub)
                 Assert.Equal("Cleaner", window.Text)
                 Assert.False(window.tabTools.Visible)
                 Assert.True(window.tabStartup.Visible)
                 Assert.Equal(eStyle.Office2016, window.StyleManager1.ManagerStyle)
             End Sub)
    End Sub

End Class
