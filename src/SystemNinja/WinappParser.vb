''' <summary>
''' Parses WinApp2.ini content
''' </summary>
Public Class WinappParser
    ''' <summary>
    ''' Imports and parses the Winapp2.ini file
    ''' </summary>
    Private winapp_entries As New List(Of String)
    ''' <summary>
    ''' Splits the file into entries at blank lines: non-blank lines are joined with newlines, and
    ''' each blank line stores the gathered text trimmed, so two blank lines in a row store an empty
    ''' entry. A read error is logged and earlier entries are kept.
    ''' </summary>
    Public Sub New(ByVal winapp_path As String)
        Try
            Dim entry As String = ""
            Dim line As String
            Dim reader As IO.StreamReader = New IO.StreamReader(winapp_path)
            Do While reader.Peek > -1
                line = reader.ReadLine
                If line = "" Then
                    entry = entry.Trim
                    winapp_entries.Add(entry)
                    Application.DoEvents()
                    entry = ""
                Else
                    entry &= Environment.NewLine & line
                End If
            Loop
            reader.Close()
        Catch ex As Exception
            write_error(ex)
        End Try
    End Sub


    ''' <summary>
    ''' A Warning line always rejects; outside scanning, Games and the two LangSecRef sections also
    ''' need their UI box checked.
    ''' </summary>
    Private Function entry_detect_condition_met(ByVal entry As String, Optional ByVal currently_scanning As Boolean = True) As Boolean
        ' Each failed test returns False at once, so an entry that passes them all is accepted.
        Dim _return As Boolean = True
        ' Trim removes leading spaces and any line-break characters the split leaves on each
        ' piece.
        For Each line In entry.Split(Environment.NewLine)
            line = line.Trim
            If line.StartsWith("Warning=") Then Return False
            If Not currently_scanning Then
                If line = "Section=Games" Then
                    If UI.boxGames.Checked = False Then Return False
                ElseIf line = "LangSecRef=3025" Then
                    If UI.boxLogs.Checked = False Then Return False
                ElseIf line = "LangSecRef=3022" Then
                    If UI.boxHistory.Checked = False Then Return False
                End If
            End If
            If line.StartsWith("SpecialDetect") Then
            ElseIf line.StartsWith("Detect") Then
            End If
            If line.StartsWith("DetectOS") Then
                Try
                    ' The version test runs only when get_mounted_system_drives returns two or
                    ' fewer items; otherwise DetectOS lines never reject.
                    If get_mounted_system_drives().Count <= 2 Then
                        Dim os As String = System.Environment.OSVersion.Version.ToString
                        ' Keeps the first three characters of the version, so 6.1.7601.0 becomes
                        ' 6.1 and parses as 6.1.
                        os = os.Remove(3)
                        Dim version_str As String = line.Replace("DetectOS=", "")
                        ' Pipes set the test: |v| must equal the OS version, |v is an upper bound
                        ' and v| a lower one. With OS 6.1, |6.1| passes, |6.0 rejects and 6.2|
                        ' rejects; no pipe means no test.
                        If version_str.StartsWith("|") And version_str.EndsWith("|") Then
                            If Single.Parse(os.Trim("|"c), Globalization.CultureInfo.InvariantCulture) = Single.Parse(version_str.Trim("|"c), Globalization.CultureInfo.InvariantCulture) Then
                                'it matches
                            Else
                                Return False
                            End If
                        ElseIf version_str.StartsWith("|") Then
                            If Single.Parse(os.Trim("|"c), Globalization.CultureInfo.InvariantCulture) > Single.Parse(version_str.Trim("|"c), Globalization.CultureInfo.InvariantCulture) Then Return False
                        ElseIf version_str.EndsWith("|") Then
                            If Single.Parse(os.Trim("|"c), Globalization.CultureInfo.InvariantCulture) < Single.Parse(version_str.Trim("|"c), Globalization.CultureInfo.InvariantCulture) Then Return False
                        End If
                    End If
                Catch ex As Exception
                    ' A parse failure is logged and the loop continues, so that line does not
                    ' reject the entry.
                    write_error(ex)
                End Try
            End If
        Next
        Return _return
    End Function

    ''' <summary>
    ''' Gets a list of files (with wildcard strings) found in winapp files
    ''' </summary>
    Public Function winapp_get_files() As List(Of String)
        Dim _return As New List(Of String)

        For Each Item As String In winapp_entries
            If entry_detect_condition_met(Item) Then

                ' The default name is replaced by each section header with its [ and *] stripped,
                ' so [Foo *] gives Foo followed by a space.
                Dim appname As String = get_string("Unknown Junk File", "")
                For Each line As String In Item.Split(Environment.NewLine)
                    line = line.Trim
                    If line.StartsWith("[") Then
                        appname = line.Replace("[", "")
                        appname = appname.Replace("*]", "")
                    End If
                    If line.StartsWith("FileKey") Then
                        ' Takes everything after the first equals sign and moves a trailing
                        ' |RECURSE into the recurse flag: FileKey1=%Temp%|*.tmp|RECURSE gives
                        ' %Temp%|*.tmp with recurse True.
                        Dim value As String = line.Remove(0, line.IndexOf("=") + 1)
                        Dim recurse As Boolean = False
                        If value.EndsWith("|RECURSE") Then
                            recurse = True
                            value = value.Replace("|RECURSE", "")
                        End If
                    End If
                Next
            End If
        Next
        Return _return
    End Function

    Public Function GetWinappApplicationNames() As List(Of String)
        Dim _return As New List(Of String)
        For Each Item As String In winapp_entries
            ' Uses the scanning-mode check, so names of entries with a Warning line or a failed
            ' DetectOS test are left out.
            If entry_detect_condition_met(Item) Then

                Dim appname As String = get_string("Unknown Junk File", "")
                For Each line As String In Item.Split(Environment.NewLine)
                    line = line.Trim
                    If line.StartsWith("[") Then
                        appname = line.Replace("[", "")
                        appname = appname.Replace("*]", "")
                        ' One name is added per header line; a header without *] keeps its closing
                        ' bracket.
                        _return.Add(appname)
                    End If
                Next
            End If
        Next
        Return _return
    End Function
End Class
