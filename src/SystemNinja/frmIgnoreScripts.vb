Imports System.IO
''' <summary>
''' Lists programs whose rule file has a Detect entry matching an existing path or registry key,
''' leaving out titles already in the ignore list.
''' </summary>
Public Class frmIgnoreScripts
    Private Sub frmIgnoreScripts_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lvScripts.Items.Clear()
        ' Without a scripts folder the list stays empty.
        If Directory.Exists(ApplicationDirectory & "\scripts") = False Then Exit Sub
        ' Now proceed to grab the data.
        Dim s As String, strHeader As String = Nothing, line As String
        Dim strLine As String
        Dim lv As ListViewItem
        Dim strArray(0) As String
        For Each s In Directory.GetFiles(ApplicationDirectory & "\scripts", "*.ini", SearchOption.AllDirectories)
            Dim r As StreamReader = New StreamReader(s)
            ' read each line of the file until the end 
            While (r.Peek() > -1)
                ' read out each line from the textfile 
                line = r.ReadLine()
                ' Section Header?
                If line.EndsWith("*]") = True Then
                    ' A header ending in "*]" names the program, so "[Foo*]" gives "Foo"; that
                    ' title holds for later Detect lines until the next header.
                    strHeader = line
                    strHeader = strHeader.Replace("*]", "")
                    strHeader = strHeader.Replace("[", "")
                End If
                ' begin to add information regarding this program.
                If line.StartsWith("Detect") = True Then
                    ' The registry key is tried only when no file or folder matches.
                    strLine = get_proper_path(line)
                    If FileOrPathExists(strLine) = True Then
                        ' Since a detection path is found, go ahead and added
                        ' Find the Titles
                        strArray(0) = strHeader
                        lv = New ListViewItem(strArray)
                        ' Only the ignore list is checked, so a title matched by several Detect
                        ' lines is added once per match.
                        If UI.lbIgnore.Items.Contains(strArray(0)) = False Then
                            lvScripts.Items.Add(lv)
                        End If
                    ElseIf API.RegKeyExists(strLine) = True Then
                        strArray(0) = strHeader
                        lv = New ListViewItem(strArray)
                        If UI.lbIgnore.Items.Contains(strArray(0)) = False Then
                            lvScripts.Items.Add(lv)
                        End If
                    End If
                End If
            End While

            ' close the file 
            r.Close()
        Next
    End Sub

    ''' <summary>
    ''' Checked titles go straight into the main ignore list; unchecked ones are dropped when the
    ''' form closes.
    ''' </summary>
    Private Sub btnProgramIgnore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProgramIgnore.Click
        For Each lvITM As ListViewItem In lvScripts.Items
            If lvITM.Checked = True Then
                ' Add to Ignore List
                UI.lbIgnore.Items.Add(lvITM.SubItems(0).Text)
            End If
        Next
        Me.Close()
    End Sub
End Class
