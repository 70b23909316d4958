''' <summary>
''' Stand-in for the channel API (https://api.daltalor.tv:8030/v2/), a server that can't be had
''' here. Usage: ChannelApi.exe &lt;address to listen on, e.g. http://localhost:8030/&gt; &lt;app key&gt;...
''' Per key it keeps the channel's state, changed only by the requests it gets, and serves
'''   POST /v2/&lt;key&gt;/song_request?action=start|stop|skip|increase_volume|decrease_volume
'''   POST /v2/&lt;key&gt;/daltalor_app?action=custom_1 .. custom_5
'''   GET  /v2/&lt;key&gt;/channel_datas.xml
''' An unknown key answers 404, an unknown action 400. Each request is printed on standard output.
''' </summary>
Module ChannelApi
    Private Const VolumeStep As Integer = 10

    Private Class Channel
        Public Playing As Boolean
        Public Volume As Integer = 50
        Public Skipped As Integer
        ' How many times custom_1 .. custom_5 were sent; index 0 is not used.
        Public ReadOnly CustomSent(5) As Integer
    End Class

    Private ReadOnly Channels As New Dictionary(Of String, Channel)

    Sub Main(args As String())
        For Each key In args.Skip(1)
            Channels(key) = New Channel()
        Next
        ' A plain TCP listener: Mono's HttpListener refuses a POST that has no Content-Length (411),
        ' and that is how the program's HttpWebRequest sends its actions under Mono.
        Dim address As New Uri(args(0))
        Dim listener As New TcpListener(Dns.GetHostAddresses(address.Host).First(), address.Port)
        listener.Start()
        Console.WriteLine("Listening on " & args(0))
        Do
            Using client = listener.AcceptTcpClient(), stream = client.GetStream()
                ' "POST /v2/<key>/song_request?action=start HTTP/1.1", then headers up to a blank line.
                Dim reader As New StreamReader(stream)
                Dim requestLine = reader.ReadLine().Split(" "c)
                Do While reader.ReadLine() <> ""
                Loop
                Dim body As String = ""
                Dim status = Answer(requestLine(0), New Uri(address, requestLine(1)), body)
                Console.WriteLine(requestLine(0) & " " & requestLine(1) & " " & CInt(status))
                Dim writer As New StreamWriter(stream)
                writer.Write("HTTP/1.1 " & CInt(status) & " " & status.ToString() & vbCrLf &
                             "Content-Type: text/xml; charset=utf-8" & vbCrLf &
                             "Content-Length: " & Text.Encoding.UTF8.GetByteCount(body) & vbCrLf &
                             "Connection: close" & vbCrLf & vbCrLf & body)
                writer.Flush()
            End Using
        Loop
    End Sub

    ''' <summary>Changes the channel's state as the request asks, puts the answer in body and returns its status.</summary>
    Private Function Answer(method As String, url As Uri, ByRef body As String) As HttpStatusCode
        ' "/v2/<key>/<resource>" splits into "", "v2", key and resource.
        Dim parts = url.AbsolutePath.Split("/"c)
        Dim channel As Channel = Nothing
        If parts.Length <> 4 OrElse parts(1) <> "v2" OrElse Not Channels.TryGetValue(parts(2), channel) Then
            Return HttpStatusCode.NotFound
        End If
        Dim action = HttpUtility.ParseQueryString(url.Query)("action")
        Select Case method & " " & parts(3)
            Case "GET channel_datas.xml"
                body = ChannelDatas(parts(2), channel).ToString()
            Case "POST song_request"
                Select Case action
                    Case "start" : channel.Playing = True
                    Case "stop" : channel.Playing = False
                    Case "skip" : channel.Skipped += 1
                    Case "increase_volume" : channel.Volume = Math.Min(100, channel.Volume + VolumeStep)
                    Case "decrease_volume" : channel.Volume = Math.Max(0, channel.Volume - VolumeStep)
                    Case Else : Return HttpStatusCode.BadRequest
                End Select
            Case "POST daltalor_app"
                If action Is Nothing OrElse Not action Like "custom_[1-5]" Then Return HttpStatusCode.BadRequest
                channel.CustomSent(CInt(action.Substring("custom_".Length))) += 1
            Case Else
                Return HttpStatusCode.NotFound
        End Select
        Return HttpStatusCode.OK
    End Function

    ''' <summary>
    ''' The channel's state as DataSet.ReadXml reads it: the table datas (the key), and the tables
    ''' song_request and daltalor_app nested in it.
    ''' </summary>
    Private Function ChannelDatas(key As String, channel As Channel) As XElement
        Return <channel>
                   <datas>
                       <key><%= key %></key>
                       <song_request>
                           <playing><%= channel.Playing %></playing>
                           <volume><%= channel.Volume %></volume>
                           <skipped><%= channel.Skipped %></skipped>
                       </song_request>
                       <daltalor_app>
                           <custom_1><%= channel.CustomSent(1) %></custom_1>
                           <custom_2><%= channel.CustomSent(2) %></custom_2>
                           <custom_3><%= channel.CustomSent(3) %></custom_3>
                           <custom_4><%= channel.CustomSent(4) %></custom_4>
                           <custom_5><%= channel.CustomSent(5) %></custom_5>
                       </daltalor_app>
                   </datas>
               </channel>
    End Function
End Module
