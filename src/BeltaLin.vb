' Hosts a form that sends hotkey actions to a remote API and mirrors channel data into local text
' files. A keyboard hook reports each released key to kbHook_KeyUp, which either records that key
' as a new binding or, when it matches a saved binding, POSTs the matching action URL built from
' api_url and the app key. ButtonGet_Click saves the key and starts a 5-second timer whose
' HandleTimer downloads channel XML and writes one file per table column under live_textes.
' IsInsideFolder keeps every table folder and file path inside live_textes. Option Compare Text
' makes every `=` string comparison here case-insensitive.
Option Compare Text
Imports System.Net
Imports System.IO
Imports System.Threading
Imports System.Timers
Imports System.Xml
Public Class BeltaLin
    Public objDataset As New DataSet
    ''' <summary>
    ''' Declared WithEvents so that kbHook_KeyUp can subscribe to its KeyUp event through a Handles
    ''' clause.
    ''' </summary>
    Private WithEvents kbHook As New KeyboardHook
    ''' <summary>
    ''' Stays Nothing until ButtonGet_Click runs for the first time; each later click replaces it
    ''' with a new timer.
    ''' </summary>
    Dim aTimer As Timers.Timer
    Private Sub ButtonClose_Click(sender As Object, e As EventArgs) Handles ButtonClose.Click
        Application.Exit()
    End Sub
    ''' <summary>
    ''' Shared binding state: a bind button's click handler sets all three fields, and the next key
    ''' released consumes them in kbHook_KeyUp.
    ''' </summary>
    Private BindKey As Boolean
    Private BindKeyButton As Button
    Private BindKeySetting As String

    ''' <summary>
    ''' Key-up handler with two modes. In bind mode, the released key is saved under BindKeySetting.
    ''' Otherwise, the key name is checked against every saved binding in turn. Each match sends its
    ''' own POST, so two actions bound to the same key both fire, in the order written. Any
    ''' exception, such as one of the 500 ms timeouts, leaves the handler silently and skips the
    ''' checks that remain.
    ''' </summary>
    Private Sub kbHook_KeyUp(Key As Keys) Handles kbHook.KeyUp
        Try
            Dim pressedKey = Key.ToString()

            ' Delete clears the binding instead of being bound. Both branches save the settings at
            ' once and drop out of bind mode, so only one key is captured per click.
            If BindKey = True Then

                ' bind our new key
                If pressedKey = "Delete" Then
                    BindKeyButton.Text = "Bind key"
                    My.Settings(BindKeySetting) = ""
                    My.Settings.Save()
                    BindKey = False
                Else
                    BindKeyButton.Text = Key.ToString()
                    My.Settings(BindKeySetting) = Key.ToString()
                    My.Settings.Save()
                    BindKey = False
                End If

            Else
                'Get bind key in settings.key

                If pressedKey = My.Settings.bind_sr_skip Then
                    ' Each action appends its query string to api_url plus the trimmed app key.
                    ' For example, an api_url ending in "/" and the key "abc" give
                    ' ".../abc/song_request?action=skip".
                    Dim url As String = My.Settings.api_url + Me.TextBoxAppKey.Text.Trim + "/song_request?action=skip"
                    Dim request As WebRequest = WebRequest.Create(url)
                    request.Method = "POST"
                    request.Timeout = 500
                    request.GetResponse()
                    request.Abort()
                End If
                If pressedKey = My.Settings.bind_sr_voldown Then
                    Dim url As String = My.Settings.api_url + Me.TextBoxAppKey.Text.Trim + "/song_request?action=decrease_volume"
                    Dim request As WebRequest = WebRequest.Create(url)
                    request.Method = "POST"
                    request.Timeout = 500
                    request.GetResponse()
                    request.Abort()
                End If
                If pressedKey = My.Settings.bind_sr_volup Then
                    Dim url As String = My.Settings.api_url + Me.TextBoxAppKey.Text.Trim + "/song_request?action=increase_volume"
                    Dim request As WebRequest = WebRequest.Create(url)
                    request.Method = "POST"
                    request.Timeout = 500
                    request.GetResponse()
                    request.Abort()

                End If
                If pressedKey = My.Settings.bind_sr_start Then
                    Dim url As String = My.Settings.api_url + Me.TextBoxAppKey.Text.Trim + "/song_request?action=start"
                    Dim request As WebRequest = WebRequest.Create(url)
                    request.Method = "POST"
                    request.Timeout = 500
                    request.GetResponse()
                    request.Abort()

                End If
                If pressedKey = My.Settings.bind_sr_stop Then
                    Dim url As String = My.Settings.api_url + Me.TextBoxAppKey.Text.Trim + "/song_request?action=stop"
                    Dim request As WebRequest = WebRequest.Create(url)
                    request.Method = "POST"
                    request.Timeout = 500
                    request.GetResponse()
                    request.Abort()

                End If
                ' The five custom bindings post to a different path from the song-request actions,
                ' but otherwise follow the same pattern.
                If pressedKey = My.Settings.bind_custom_1 Then
                    Dim url As String = My.Settings.api_url + Me.TextBoxAppKey.Text.Trim + "/daltalor_app?action=custom_1"
                    Dim request As WebRequest = WebRequest.Create(url)
                    request.Method = "POST"
                    request.Timeout = 500
                    request.GetResponse()
                    request.Abort()

                End If
                If pressedKey = My.Settings.bind_custom_2 Then
                    Dim url As String = My.Settings.api_url + Me.TextBoxAppKey.Text.Trim + "/daltalor_app?action=custom_2"
                    Dim request As WebRequest = WebRequest.Create(url)
                    request.Method = "POST"
                    request.Timeout = 500
                    request.GetResponse()
                    request.Abort()

                End If
                If pressedKey = My.Settings.bind_custom_3 Then
                    Dim url As String = My.Settings.api_url + Me.TextBoxAppKey.Text.Trim + "/daltalor_app?action=custom_3"
                    Dim request As WebRequest = WebRequest.Create(url)
                    request.Method = "POST"
                    request.Timeout = 500
                    request.GetResponse()
                    request.Abort()

                End If
                If pressedKey = My.Settings.bind_custom_4 Then
                    Dim url As String = My.Settings.api_url + Me.TextBoxAppKey.Text.Trim + "/daltalor_app?action=custom_4"
                    Dim request As WebRequest = WebRequest.Create(url)
                    request.Method = "POST"
                    request.Timeout = 500
                    request.GetResponse()
                    request.Abort()

                End If
                If pressedKey = My.Settings.bind_custom_5 Then
                    Dim url As String = My.Settings.api_url + Me.TextBoxAppKey.Text.Trim + "/daltalor_app?action=custom_5"
                    Dim request As WebRequest = WebRequest.Create(url)
                    request.Method = "POST"
                    request.Timeout = 500
                    request.GetResponse()
                    request.Abort()

                End If
            End If


        Catch ex As Exception
            ' Errors are swallowed, so a failed request does not surface to the user.
            Return
        End Try
    End Sub



    ''' <summary>
    ''' Connects with the key typed in the box. It saves the key to settings, restarts the polling
    ''' timer and loads the logged-in page in the embedded browser.
    ''' </summary>
    Private Sub ButtonGet_Click(sender As Object, e As EventArgs) Handles ButtonGet.Click


        Try
            ' On the first click aTimer is Nothing, and Stop throws; the empty Catch absorbs that
            ' case.
            aTimer.Stop()
        Catch ex As Exception
        End Try


        aTimer = New Timers.Timer(5000)


        AddHandler aTimer.Elapsed, AddressOf HandleTimer
        ' With SynchronizingObject set, Elapsed is raised on the form's thread, so HandleTimer can
        ' read the text box directly.
        aTimer.SynchronizingObject = Me


        aTimer.AutoReset = True
        aTimer.Enabled = True

        My.Settings.auth_key = TextBoxAppKey.Text
        My.Settings.Save()
        Me.GeckoWebBrowser1.Navigate("https://tools.daltalor.tv/app/loggin.php?key=" + Me.TextBoxAppKey.Text.Trim)
        Me.GeckoWebBrowser1.Refresh()


    End Sub
    ''' <summary>
    ''' Shows the logged-out page, restores the saved key and labels each bind button with its saved
    ''' key name.
    ''' </summary>
    Private Sub BeltaLin_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.GeckoWebBrowser1.Navigate("https://tools.daltalor.tv/app/unloggued.php?v=3.0")
        Me.GeckoWebBrowser1.Refresh()
        TextBoxAppKey.Text = My.Settings.auth_key

        ' Buttons whose binding has no saved key name keep their designer text.
        If My.Settings.bind_sr_start IsNot "" Then Button3.Text = My.Settings.bind_sr_start
        If My.Settings.bind_sr_stop IsNot "" Then Button4.Text = My.Settings.bind_sr_stop
        If My.Settings.bind_sr_volup IsNot "" Then Button6.Text = My.Settings.bind_sr_volup
        If My.Settings.bind_sr_voldown IsNot "" Then Button7.Text = My.Settings.bind_sr_voldown
        If My.Settings.bind_sr_skip IsNot "" Then Button8.Text = My.Settings.bind_sr_skip
        If My.Settings.bind_custom_1 IsNot "" Then Button5.Text = My.Settings.bind_custom_1
        If My.Settings.bind_custom_2 IsNot "" Then Button2.Text = My.Settings.bind_custom_2
        If My.Settings.bind_custom_3 IsNot "" Then Button9.Text = My.Settings.bind_custom_3
        If My.Settings.bind_custom_4 IsNot "" Then Button10.Text = My.Settings.bind_custom_4
        If My.Settings.bind_custom_5 IsNot "" Then Button11.Text = My.Settings.bind_custom_5

    End Sub

    ''' <summary>
    ''' Opens the live_textes folder in Explorer, resolved against the current directory, which is
    ''' the same base HandleTimer writes under.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Process.Start("explorer.exe", System.IO.Directory.GetCurrentDirectory + "\live_textes\")
    End Sub

    ''' <summary>
    ''' Each bind button arms bind mode for its own setting name; the next key released is stored by
    ''' kbHook_KeyUp.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        BindKeyButton = Button3
        BindKeySetting = "bind_sr_start"
        Button3.Text = "Press Key"
        BindKey = True
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        BindKeyButton = Button4
        BindKeySetting = "bind_sr_stop"
        Button4.Text = "Press Key"
        BindKey = True
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        BindKeyButton = Button6
        BindKeySetting = "bind_sr_volup"
        Button6.Text = "Press Key"
        BindKey = True
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        BindKeyButton = Button7
        BindKeySetting = "bind_sr_voldown"
        Button7.Text = "Press Key"
        BindKey = True
    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        BindKeyButton = Button8
        BindKeySetting = "bind_sr_skip"
        Button8.Text = "Press Key"
        BindKey = True
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        BindKeyButton = Button5
        BindKeySetting = "bind_custom_1"
        Button5.Text = "Press Key"
        BindKey = True
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        BindKeyButton = Button2
        BindKeySetting = "bind_custom_2"
        Button2.Text = "Press Key"
        BindKey = True
    End Sub

    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        BindKeyButton = Button9
        BindKeySetting = "bind_custom_3"
        Button9.Text = "Press Key"
        BindKey = True
    End Sub

    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        BindKeyButton = Button10
        BindKeySetting = "bind_custom_4"
        Button10.Text = "Press Key"
        BindKey = True
    End Sub

    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        BindKeyButton = Button11
        BindKeySetting = "bind_custom_5"
        Button11.Text = "Press Key"
        BindKey = True
    End Sub

    ''' <summary>
    ''' Runs every 5 seconds once connected. It downloads the channel data and writes one text file
    ''' per column under live_textes/&lt;table&gt;/.
    ''' </summary>
    Private Async Sub HandleTimer(ByVal sender As Object, ByVal e As EventArgs)
        ' The key is read on the UI thread before the work moves to a background task, because the
        ' task must not touch controls.
        Dim key As String = Me.TextBoxAppKey.Text.Trim
        Await Task.Run(Sub()
                           ' In VB, an empty String equals Nothing, so a blank key skips the
                           ' download entirely.
                           If key <> Nothing Then
                               Dim response As WebResponse = Nothing
                               Try
                                   Dim channelData As New DataSet
                                   Dim url As String = My.Settings.api_url + key + "/channel_datas.xml"
                                   Dim request As WebRequest = WebRequest.Create(url)
                                   request.Timeout = 3000
                                   response = request.GetResponse()
                                   Dim channelReader As XmlReader = XmlReader.Create(response.GetResponseStream)
                                   ' ReadXml turns the downloaded XML into one DataTable per
                                   ' repeated element. Each table then gets a folder named after
                                   ' it.
                                   channelData.ReadXml(channelReader)
                                   For Each T In channelData.Tables
                                       ' A table name such as ".." would resolve outside
                                       ' live_textes, so such a table is skipped.
                                       If Not IsInsideFolder("live_textes/", "live_textes/" + T.TableName + "/") Then
                                           Continue For
                                       End If
                                       If Not Directory.Exists("live_textes/" + T.TableName + "/") Then
                                           Directory.CreateDirectory("live_textes/" + T.TableName + "/")

                                       End If
                                       For Each R In T.Rows
                                           For Each C In T.Columns
                                               ' Every row writes over the same file for each
                                               ' column (append is False), so after a table with
                                               ' three rows each file holds the third row's value.
                                               ' The datas_Id column gets no file.
                                               If C.ToString <> "datas_Id" AndAlso IsInsideFolder("live_textes/" + T.TableName + "/", "live_textes/" + T.TableName + "/daltalor_" + C.ToString + ".txt") Then
                                                   Dim writer As System.IO.StreamWriter
                                                   writer = My.Computer.FileSystem.OpenTextFileWriter("live_textes/" + T.TableName + "/daltalor_" + C.ToString + ".txt", False)
                                                   writer.WriteLine(R(C).ToString)
                                                   writer.Close()
                                               End If
                                           Next
                                       Next

                                   Next
                                   request.Abort()
                               Catch ex As Exception
                                   ' A network or parse failure abandons this tick quietly; the
                                   ' timer tries again five seconds later.
                                   Return
                               Finally
                                   response?.Close()
                               End Try
                           End If
                       End Sub)

    End Sub

    ''' <summary>
    ''' Resolves both paths to absolute form and checks that the candidate lies strictly below the
    ''' base folder.
    ''' </summary>
    Private Shared Function IsInsideFolder(baseFolder As String, candidate As String) As Boolean
        Dim fullBase As String = Path.GetFullPath(baseFolder)
        ' The trailing separator stops a sibling such as "live_textes2" from matching the prefix
        ' "live_textes".
        If Not fullBase.EndsWith(Path.DirectorySeparatorChar.ToString()) Then
            fullBase += Path.DirectorySeparatorChar
        End If
        Dim fullCandidate As String = Path.GetFullPath(candidate)
        ' The length check rejects the base folder itself. For example, "live_textes/./" resolves
        ' to the base and returns False.
        Return fullCandidate.StartsWith(fullBase, StringComparison.OrdinalIgnoreCase) AndAlso fullCandidate.Length > fullBase.Length
    End Function
End Class
