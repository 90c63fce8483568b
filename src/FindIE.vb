''' <summary>
''' Closes Internet Explorer windows listed by the shell and holds settings shared across the
''' program. Both routines walk the same ShellWindows collection, skip windows whose address
''' contains "file:", and catch errors per window so one failure does not stop the rest. Closeall
''' quits every other browser window; CloseIE quits only the windows its allow flags select, and can
''' log the address and time first.
''' </summary>
Module FindIE
    Public globalfirsttime As Boolean
    Public GlobalLogin As Boolean
    Public GlobalVirgin As Boolean
    Public GlobalLogLocation As String
    Public GlobalFailWrite As String
    Public GlobalWriteTime As String
    ''' <summary>
    ''' Text flags that CloseIE tests as Booleans: AllowAll closes windows matching the given
    ''' address, and AllowNone closes windows matching no listed site.
    ''' </summary>
    Public GlobalAllowAll As String
    Public GlobalAllowNone As String
    Public GlobalInfo As String
    Public GlobalTimeExpired As String
    Public GlobalCurrentTime As String
    Public GlobalAllowTime As String
    Public GlobalPassword As String
    Dim Encrypt As New SchoolMarm.Encrypt
    Dim logs As New SchoolMarm.Logs
    Private IE_Wins As New SHDocVw.ShellWindows
    Public Sub Closeall()
        'closes other IE windows
        Dim IE_Win As SHDocVw.InternetExplorer

        For Each IE_Win In IE_Wins
            Try
                If TypeOf IE_Win Is SHDocVw.InternetExplorer Then
                  ' InStr returns 0 when the text is absent, so windows with "file:" addresses are
                  ' left open.
                  If InStr(1, IE_Win.LocationURL.ToLower, "file:") = 0 Then
                    IE_Win.Quit()
                  End If
                End If
            Catch
            End Try
        Next IE_Win
    End Sub
    Public Sub CloseIE(ByVal StartOfAddress As String, ByVal Sitebox As ListBox)

        'closes other IE windows
        Dim IE_Win As SHDocVw.InternetExplorer
        Dim counter As Long
        Dim gotit As Boolean
        counter = 0
        gotit = False

        For Each IE_Win In IE_Wins
            Try
                If TypeOf IE_Win Is SHDocVw.InternetExplorer Then
                    If InStr(1, IE_Win.LocationURL.ToLower, "file:") <> 0 Then Continue For
                    ' The string flags are converted to Boolean and must hold "True" or "False";
                    ' anything else throws, and the empty Catch then skips this window only.
                    If GlobalAllowAll = True Then
                        If InStr(1, IE_Win.LocationURL.ToLower, StartOfAddress.ToLower()) <> 0 Then
                            ' closed window, write to failure log
                            If GlobalFailWrite = True Then
                                If GlobalWriteTime = True Then
                                    logs.WriteFailtoLog("Website: " & IE_Win.LocationURL, "Time:" & Now())
                                Else
                                    logs.WriteFailtoLog("Website: " & IE_Win.LocationURL, "")
                                End If
                            End If
                            IE_Win.Quit()
                        End If
                    End If
                    If GlobalAllowNone = True Then
                        ' Scans every list entry; an empty list leaves gotit False, so the window
                        ' is closed.
                        Do While counter <> Sitebox.Items.Count()
                            If InStr(1, IE_Win.LocationURL.ToLower, Sitebox.Items.Item(counter)) <> 0 Then
                                gotit = True
                            End If
                            counter = counter + 1
                        Loop
                        If gotit = False Then
                            ' closed window, write to failure log
                            If GlobalFailWrite = True Then
                                If GlobalWriteTime = True Then
                                    logs.WriteFailtoLog("Website: " & IE_Win.LocationURL, "Time:" & Now())
                                Else
                                    logs.WriteFailtoLog("Website: " & IE_Win.LocationURL, "")
                                End If
                            End If
                            IE_Win.Quit()
                        End If

                    End If
                End If
            Catch
            End Try
            ' These are reset after the Try, so the next window starts clean even if this one
            ' threw partway through the scan.
            gotit = False
            counter = 0
        Next IE_Win
    End Sub

End Module
