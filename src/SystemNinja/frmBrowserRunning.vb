' Warns the user which web browsers are running before cleaning and lets them either end those
' browsers or skip cleaning them. On load, the list view gets one row per detected browser
' process, showing a display name and an executable name. The close button ends a fixed set of
' browser processes by name. The skip button records each running browser under a short key in
' UI.cross_thread_data and then closes the form, which disposes itself as it closes.
Imports System.Drawing
Imports DevComponents.DotNetBar
Imports System.Windows.Forms

Public Class frmBrowserRunning

    ''' <summary>
    ''' Shared buffer for the name and process columns, refilled before each row is built from it.
    ''' </summary>
    Private str(1) As String
    Private itm As ListViewItem


    ''' <summary>
    ''' The running browsers are recorded before closing, so the skip list matches the processes
    ''' present when the button is pressed.
    ''' </summary>
    Private Sub btnSkip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSkip.Click
        SkipBrowserCleaning()
        Me.Close()
    End Sub


    Private Sub frmBrowserRunning_FormClosing() Handles MyBase.FormClosing
        Me.Dispose()
    End Sub

    Private Sub BrowserRunning_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        'Title

        lb.Columns.Add(get_string("Browser Name:", ""), CInt(lb.Width * 0.45), HorizontalAlignment.Left)
        ' Each of the two columns takes 45% of the list width, so a 400-pixel list gives two
        ' 180-pixel columns.
        lb.Columns.Add(get_string("Process Name:", ""), CInt(lb.Width * 0.45), HorizontalAlignment.Left)
        lb.BackColor = Color.White


        Me.Text = get_string("Please close running web browsers before cleaning", "")

        'Icons

        lb.LargeImageList = UI.JunkIcons
        lb.SmallImageList = UI.JunkIcons

        If API.ProcessRunning("chrome") Then
            str(0) = "Google Chrome"
            str(1) = "chrome.exe"
            itm = New ListViewItem(str)
            itm.ImageIndex = 2
            lb.Items.Add(itm)
        End If

        If API.ProcessRunning("opera") Then
            str(0) = "Opera"
            str(1) = "opera.exe"
            itm = New ListViewItem(str)
            itm.ImageIndex = 4
            lb.Items.Add(itm)
        End If

        If API.ProcessRunning("iexplore") Then
            str(0) = "Internet Explorer"
            str(1) = "iexplore.exe"
            itm = New ListViewItem(str)
            itm.ImageIndex = 5
            lb.Items.Add(itm)
        End If

        If API.ProcessRunning("firefox") Then
            str(0) = "Mozilla Firefox"
            str(1) = "firefox.exe"
            itm = New ListViewItem(str)
            itm.ImageIndex = 3
            lb.Items.Add(itm)
        End If

        If API.ProcessRunning("palemoon") Then
            str(0) = "Palemoon"
            str(1) = "palemoon.exe"
            itm = New ListViewItem(str)
            itm.ImageIndex = 8
            lb.Items.Add(itm)
        End If

        ' Legacy Edge is detected by either of its two process names but listed once.
        ' Chromium-based Edge below gets its own row, so two rows with the same display name can
        ' appear.
        If API.ProcessRunning("MicrosoftEdge") Or API.ProcessRunning("MicrosoftEdgeCP") Then
            str(0) = "Microsoft Edge"
            str(1) = "MicrosoftEdge.exe"
            itm = New ListViewItem(str)
            itm.ImageIndex = 7
            lb.Items.Add(itm)
        End If


        If API.ProcessRunning("msedge") Then
            str(0) = "Microsoft Edge"
            str(1) = "msedge.exe"
            itm = New ListViewItem(str)
            itm.ImageIndex = 7
            lb.Items.Add(itm)
        End If

        'Fokus = avbryt
        btnSkip.Select()
    End Sub

    ''' <summary>
    ''' Ends processes by name whatever the list shows, including names that are never checked on
    ''' load.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        API.EndProcess("firefox")
        API.EndProcess("palemoon")
        API.EndProcess("opera")
        API.EndProcess("iexplore")
        API.EndProcess("chrome")
        API.EndProcess("Safari")
        API.EndProcess("webkit2webprocess")
        API.EndProcess("plugin-container")
        API.EndProcess("msedge")
        Me.Close()
    End Sub

    ''' <summary>
    ''' Checks each process again at call time rather than reading the list, and maps process names
    ''' to skip keys. Both Edge process names map to the same key, so that key can be added twice.
    ''' </summary>
    Public Sub SkipBrowserCleaning()
        If API.ProcessRunning("chrome") Then
            UI.cross_thread_data.add_browser_to_skip("Chrome")
        End If
        If API.ProcessRunning("firefox") Then
            UI.cross_thread_data.add_browser_to_skip("Firefox")
        End If
        If API.ProcessRunning("palemoon") Then
            UI.cross_thread_data.add_browser_to_skip("Firefox")
        End If
        If API.ProcessRunning("opera") Then
            UI.cross_thread_data.add_browser_to_skip("Opera")
        End If
        If API.ProcessRunning("iexplore") Then
            UI.cross_thread_data.add_browser_to_skip("IE")
        End If
        If API.ProcessRunning("MicrosoftEdge") Then
            UI.cross_thread_data.add_browser_to_skip("EDGE")
        End If
        If API.ProcessRunning("msedge") Then
            UI.cross_thread_data.add_browser_to_skip("EDGE")
        End If

    End Sub
End Class
