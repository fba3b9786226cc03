' Stand-in for the Shoutcast directory, which can't be reached from here. It answers the two
' requests Form1 makes, newxml.phtml?genre=G and tunein-station.pls?id=N, from stations.xml
' beside it, reached on 127.0.0.1 at the port given as its argument, until it is stopped.
Module Program

    Sub Main(args As String())
        Dim stations = XElement.Load(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "stations.xml")).Elements("station").ToList()
        Dim listener As New Net.HttpListener()
        ' Mono's listener matches a prefix against the request's host, the directory's own in the
        ' proxy-form requests sent here: only the wildcard host takes them.
        listener.Prefixes.Add("http://*:" & args(0) & "/")
        listener.Start()
        Do
            Dim context = listener.GetContext()
            Dim query = context.Request.QueryString
            Dim reply As String = Nothing
            Select Case context.Request.Url.AbsolutePath
                Case "/sbin/newxml.phtml"
                    Dim genre As String = If(query("genre"), "")
                    Dim list As New XElement("stationlist", New XElement("tunein", New XAttribute("base", "/sbin/tunein-station.pls")))
                    For Each station In stations.Where(Function(s) s.@genre.IndexOf(genre, StringComparison.OrdinalIgnoreCase) >= 0)
                        list.Add(New XElement("station", station.Attributes()))
                    Next
                    reply = list.ToString()
                Case "/sbin/tunein-station.pls"
                    Dim station = stations.FirstOrDefault(Function(s) s.@id = query("id"))
                    If station IsNot Nothing Then
                        Dim playlist As New Text.StringBuilder("[playlist]" & vbLf)
                        Dim k As Integer = 0
                        For Each stream In station.Elements("stream")
                            k += 1
                            playlist.Append("File" & k & "=" & stream.Value & vbLf & "Title" & k & "=" & station.@name & vbLf & "Length" & k & "=-1" & vbLf)
                        Next
                        reply = playlist.Append("NumberOfEntries=" & k & vbLf & "Version=2" & vbLf).ToString()
                    End If
            End Select
            If reply Is Nothing Then
                context.Response.StatusCode = 404
            Else
                Dim bytes = Text.Encoding.UTF8.GetBytes(reply)
                context.Response.OutputStream.Write(bytes, 0, bytes.Length)
            End If
            context.Response.Close()
        Loop
    End Sub

End Module
