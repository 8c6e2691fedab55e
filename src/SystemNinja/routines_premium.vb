' Applies optional branding and checks product keys. custom_skin reads custom.ini from the
' branding folder line by line. For each recognised prefix it changes the main form UI at once:
' the window title, the background bitmap, the style manager's theme and tab visibility.
' check_product_key rebuilds a fixed chain of derived keys through util's AES_Encrypt and reports
' whether the input equals one of them.
Imports DevComponents.DotNetBar

Module routines_premium
    ''' <summary>
    ''' Supplies AES_Encrypt for check_product_key.
    ''' </summary>
    Dim util As New System.Ninja.Utilities.UtilFunctions
    ''' <summary>
    ''' Default title, replaced when custom.ini has an AppName line.
    ''' </summary>
    Friend AppName As String = "System Ninja"
    ''' <summary>
    ''' The branding's main panel image (panelMain); Nothing until custom.ini names one.
    ''' </summary>
    Friend BackgroundImage As Bitmap
    Friend Simple_UI_Color As Color()
    Public Sub custom_skin()
        Dim InputFile As String
        Dim is_enabled As Boolean = True
        If Not is_enabled Then Exit Sub
        ' Branding files live in the branding folder under aPath. Without custom.ini, nothing is
        ' changed.
        InputFile = aPath & "\branding\custom.ini"
        If IO.File.Exists(InputFile) Then
            Dim FileReader As IO.StreamReader = Nothing
            Try
                FileReader = New IO.StreamReader(InputFile)
                ' Peek returns -1 at end of stream, so the loop stops after the last line.
                While FileReader.Peek() > -1
                    Dim Line As String = FileReader.ReadLine
                    If Line.StartsWith("AppName") Then
                        ' Replace drops "AppName=" and Trim(Chr(39)) strips surrounding single
                        ' quotes, so AppName='My Tool' yields My Tool.
                        Dim app_name As String = Line.Replace("AppName=", "")
                        app_name = app_name.Trim(Chr(39))
                        AppName = app_name
                        UI.Text = AppName
                    End If
                    If Line.StartsWith("panelMain") Then
                        Dim panelMain As String = Line.Replace("panelMain=", "")
                        panelMain = aPath & "\branding\" & panelMain.Trim(Chr(39))
                        ' Backslashes become the platform separator before loading. A missing or
                        ' unreadable image throws into the Catch, which ends the loop, so later
                        ' lines are not applied.
                        BackgroundImage = CType(Image.FromFile(panelMain.Replace("\", IO.Path.DirectorySeparatorChar)), Bitmap)
                    End If
                    If Line.StartsWith("AppIcon") Then
                        Dim app_icon As String = Line.Replace("AppIcon=", "")
                        app_icon = aPath & "\branding\" & app_icon.Trim(Chr(39))
                        Dim myIcon As Bitmap = CType(Image.FromFile(app_icon.Replace("\", IO.Path.DirectorySeparatorChar)), Bitmap)
                    End If
                    If Line.StartsWith("Theme") Then
                        ' Theme lines must match exactly, quotes included. Unknown names leave the
                        ' style unchanged, and 'Office2007Vista' selects Office2007VistaGlass.
                        If Line = "Theme='Office2010Black'" Then
                            UI.StyleManager1.ManagerStyle = eStyle.Office2010Black
                        End If
                        If Line = "Theme='Office2010Silver'" Then
                            UI.StyleManager1.ManagerStyle = eStyle.Office2010Silver
                        End If
                        If Line = "Theme='Office2010Blue'" Then
                            UI.StyleManager1.ManagerStyle = eStyle.Office2010Blue
                        End If
                        If Line = "Theme='Office2007Black'" Then
                            UI.StyleManager1.ManagerStyle = eStyle.Office2007Black
                        End If
                        If Line = "Theme='Office2007Silver'" Then
                            UI.StyleManager1.ManagerStyle = eStyle.Office2007Silver
                        End If
                        If Line = "Theme='Office2007Blue'" Then
                            UI.StyleManager1.ManagerStyle = eStyle.Office2007Blue
                        End If
                        If Line = "Theme='Office2007Vista'" Then
                            UI.StyleManager1.ManagerStyle = eStyle.Office2007VistaGlass
                        End If
                        If Line = "Theme='Windows7Blue'" Then
                            UI.StyleManager1.ManagerStyle = eStyle.Windows7Blue
                        End If
                    End If
                    If Line.StartsWith("HideTab") Then
                        ' HideTab lines use a colon, not an equals sign, and each line hides one
                        ' tab.
                        If Line = "HideTab:Cleaner" Then
                            UI.tabCleaner.Visible = False
                        ElseIf Line = "HideTab:Startup" Then
                            UI.tabStartup.Visible = False
                        ElseIf Line = "HideTab:Tools" Then
                            UI.tabTools.Visible = False
                        End If
                    End If
                End While
            Catch ex As Exception
                ' Errors are logged and swallowed, and Finally closes the reader whether or not
                ' reading failed.
                write_error(ex.Message)
            Finally
                If FileReader IsNot Nothing Then FileReader.Close()
            End Try
        End If
    End Sub

    Public Function check_product_key(ByVal input As String) As Boolean
        Dim counter As Integer = 0
        Dim jim As String = "KEY_SEED_PLACEHOLDER"
        Dim product_codes As New List(Of String)
        Try
            ' Up to 2500 candidates are built, and the first match returns True immediately.
            Do Until counter = 2500
                ' Each pass feeds the previous value back into two encryptions, so every candidate
                ' depends on all earlier ones and the sequence is the same on every run.
                jim = util.AES_Encrypt(util.AES_Encrypt("KEY_TEXT_PLACEHOLDER", jim), "KEY_PASSWORD_PLACEHOLDER")
                jim = jim.Replace("/", "Z")
                jim = jim.Replace("+", "Q")
                jim = jim.Substring(0, 24)
                ' Of the first 24 characters, groups of four are taken at offsets 0, 5, 10, 15 and
                ' 20, dropping the characters at 4, 9, 14 and 19. The groups are upper-cased and
                ' dash-joined into the 24-character form AAAA-BBBB-CCCC-DDDD-EEEE.
                Dim jim_one As String = jim.Substring(0, 4) & "-"
                Dim jim_two As String = jim.Substring(5, 4) & "-"
                Dim jim_three As String = jim.Substring(10, 4) & "-"
                Dim jim_four As String = jim.Substring(15, 4) & "-"
                Dim jim_five As String = jim.Substring(20, 4)
                Dim jim_key As String = jim_one.ToUpper & jim_two.ToUpper & jim_three.ToUpper & jim_four.ToUpper & jim_five.ToUpper
                ' A repeated key was already compared, so it skips the comparison, though it is
                ' still added to the list.
                If product_codes.Contains(jim_key) Then
                Else
                    ' The comparison is exact and case-sensitive, so the input must be upper-case,
                    ' dash-separated and without spaces.
                    If jim_key = input Then
                        Return True
                    End If
                End If
                counter += 1
                product_codes.Add(jim_key)
            Loop
        Catch ex As Exception
            ' Any exception, such as encryption output shorter than 24 characters making Substring
            ' throw, yields False.
            Return False
        End Try
        Return False
    End Function

End Module
