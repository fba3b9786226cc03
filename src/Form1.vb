''' <summary>
''' Lists internet radio stations for the genre picked in the combo box and opens a chosen station's
''' playlist in the default player. Actualiser downloads the Shoutcast directory as XML, saves it as
''' podcast.xml beside the executable and binds its station table to the grid; it runs on every
''' genre change and on first showing while the grid is empty. Double-clicking a row downloads that
''' station's .pls file; with the checkbox ticked, LoadPlaylist fills sArray with stream addresses
''' and ConvertPls2Wpl writes them out as a .wpl file, so the load must come first. The other
''' handlers open fixed web addresses.
''' </summary>
Public Class Form1

    ''' <summary>
    ''' Stream addresses taken from the last loaded .pls; rebuilt by each LoadPlaylist call and read
    ''' by ConvertPls2Wpl.
    ''' </summary>
    Dim sArray As List(Of String)

    Private Sub Actualiser()

        Try

            ' The whole body is inside a Try with an empty Catch, so a network, XML or file
            ' failure leaves the grid as it was.
            Dim responseData As String = ""
            Dim charsRead As Integer

            'Adapt Genre to Shoutcast Format
            Dim url As String = "http://yp.shoutcast.com/sbin/newxml.phtml?genre=" + Uri.EscapeDataString(ComboGenre.Text)
            Dim userAgent As String = "Mozilla/5.0 (Macintosh; Intel Mac OS X 10_8_2) AppleWebKit/537.17 (KHTML, like Gecko) Chrome/24.0.1309.0 Safari/537.17"

            Dim request As System.Net.HttpWebRequest = System.Net.HttpWebRequest.Create(url)
            request.UserAgent = userAgent

            Dim response As System.Net.HttpWebResponse = request.GetResponse()

            Dim stream As System.IO.Stream = response.GetResponseStream()
            Dim streamReader As New System.IO.StreamReader(stream)
            Dim buffer(256) As Char

            ' Reads up to 256 characters at a time and appends each chunk until Read returns 0 at
            ' end of stream.
            charsRead = streamReader.Read(buffer, 0, 256)

            Do While charsRead > 0
                Dim out As New String(buffer, 0, charsRead)
                responseData = responseData + out
                charsRead = streamReader.Read(buffer, 0, 256)
            Loop

            streamReader.Close()
            stream.Close()
            response.Close()

            ' An empty reply stops here, leaving the previous grid contents bound.
            If responseData = "" Then
                Exit Sub
            End If

            Dim xml As System.Xml.XmlDocument

            xml = New System.Xml.XmlDocument()
            ' With no resolver, LoadXml does not fetch external DTDs or entities referenced by the
            ' reply.
            xml.XmlResolver = Nothing
            xml.LoadXml(responseData) 'Works with the downloaded XML.
            ' The old cache file is removed first so the saved copy holds only this genre's reply.
            If System.IO.File.Exists(Application.StartupPath & "\podcast.xml") = True Then
                System.IO.File.Delete(Application.StartupPath & "\podcast.xml")
            End If
            xml.Save(Application.StartupPath & "\podcast.xml")

            Dim ds As New DataSet

            ' ReadXml infers one table per repeated element name, so each station element becomes
            ' a row whose attributes, such as id, become columns.
            ds.ReadXml(Application.StartupPath + "\podcast.xml") ' Reading The XML

            ' If the reply has no station elements, the lookup returns Nothing and the grid is
            ' left with no data source.
            DataGrid.DataSource = ds.Tables("station")

        Catch ex As Exception

        End Try

    End Sub

    Private Sub ComboGenre_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboGenre.SelectedIndexChanged

        Actualiser()

    End Sub

    Private Sub DataGrid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGrid.DoubleClick

        ' Needs more than one row and a selected row that is not the grid's blank new-entry row.
        If DataGrid.RowCount > 1 AndAlso Not DataGrid.SelectedRows(0).IsNewRow Then

            Dim channelID As String = DataGrid.SelectedRows(0).Cells("id").Value.ToString()
            Dim streamsURL As String = "http://yp.shoutcast.com/sbin/tunein-station.pls?id=" & channelID

            ' For id 5 this gives "<startup>\Playlist5.pls".
            Dim streamFILE As String = Application.StartupPath & "\Playlist" & channelID & ".pls"

            ' Resolves both folders to full paths without trailing separators so they can be
            ' compared directly.
            Dim baseFolder As String = System.IO.Path.GetFullPath(Application.StartupPath).TrimEnd(System.IO.Path.DirectorySeparatorChar, System.IO.Path.AltDirectorySeparatorChar)
            Dim fileFolder As String = System.IO.Path.GetDirectoryName(System.IO.Path.GetFullPath(streamFILE))
            ' If the id contains separators or ".." that move the file out of the startup folder,
            ' the resolved folder differs and nothing is downloaded.
            If fileFolder Is Nothing OrElse Not String.Equals(fileFolder.TrimEnd(System.IO.Path.DirectorySeparatorChar, System.IO.Path.AltDirectorySeparatorChar), baseFolder, StringComparison.OrdinalIgnoreCase) Then
                Exit Sub
            End If

            If System.IO.File.Exists(streamFILE) = True Then
                System.IO.File.Delete(streamFILE)
            End If

            Try
                ' A failed download ends the handler silently, so no player is launched.
                My.Computer.Network.DownloadFile(streamsURL, streamFILE, "anonymous", "")
            Catch ex As Exception
                Exit Sub
            End Try

            If ChkWmp.CheckState = CheckState.Checked Then
                ' The .wpl is written next to the .pls with the extension appended, e.g.
                ' Playlist5.pls.wpl.
                ConvertPls2Wpl(streamFILE)
                If System.IO.File.Exists(streamFILE & ".wpl") = True Then
                    Dim forplayer As New ProcessStartInfo
                    With forplayer
                        .FileName = streamFILE & ".wpl"
                        ' Shell execution opens the file with whatever program the system links to
                        ' its extension.
                        .UseShellExecute = True
                    End With
                    Process.Start(forplayer)
                End If
            Else
                If System.IO.File.Exists(streamFILE) = True Then
                    Dim forplayer As New ProcessStartInfo
                    With forplayer
                        .FileName = streamFILE
                        .UseShellExecute = True
                    End With
                    Process.Start(forplayer)
                End If
            End If

        End If

    End Sub

    Private Sub Form1_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        If DataGrid.RowCount < 1 Then 'Avoid to anaylsze datagrid each time
            Actualiser()
        End If
    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub ConvertPls2Wpl(ByVal sFilename As String)

        'Load PlayList
        LoadPlaylist(sFilename)

        'Create the playlist
        Dim wMediaPlayerPlaylist As New System.IO.StreamWriter(sFilename & ".wpl", False)

        wMediaPlayerPlaylist.WriteLine("<?wpl version=""1.0""?>")
        wMediaPlayerPlaylist.WriteLine("<smil>")
        wMediaPlayerPlaylist.WriteLine(vbTab & "<head>")
        wMediaPlayerPlaylist.WriteLine(vbTab & vbTab & "<meta name=""Generator"" content=""Generated by google :: http://google.com""/>")
        wMediaPlayerPlaylist.WriteLine(vbTab & vbTab & "<title>My Playlist  format windows media player </title>")
        wMediaPlayerPlaylist.WriteLine(vbTab & "</head>")
        wMediaPlayerPlaylist.WriteLine(vbTab & "<body>")
        wMediaPlayerPlaylist.WriteLine(vbTab & vbTab & "<seq>")

        Dim laMusique As String
        For Each laMusique In sArray
            ' Escape turns characters such as & and quotes into XML entities so each address stays
            ' a valid attribute value.
            wMediaPlayerPlaylist.WriteLine(vbTab & vbTab & vbTab & "<media src=""" & System.Security.SecurityElement.Escape(laMusique) & """/>")
        Next

        wMediaPlayerPlaylist.WriteLine(vbTab & vbTab & "</seq>")
        wMediaPlayerPlaylist.WriteLine(vbTab & "</body>")
        wMediaPlayerPlaylist.WriteLine("</smil>")

        wMediaPlayerPlaylist.Close()

    End Sub

    Private Sub LoadPlaylist(ByVal laPlaylist As String)

        Dim fileEncoding As Text.Encoding = getFileEncoding(laPlaylist)
        Dim sr As IO.StreamReader
        Dim lnePlaylist As String
        Dim p As Integer

        ' The Is tests compare against the exact shared encoding objects getFileEncoding returns;
        ' Nothing from a failed check falls through to ASCII.
        If fileEncoding Is System.Text.Encoding.Unicode Then
            ' With BOM detection on, a byte-order mark at the start of the file overrides the
            ' encoding passed here.
            sr = New IO.StreamReader(laPlaylist, System.Text.Encoding.Unicode, True)
        ElseIf fileEncoding Is System.Text.Encoding.Default Then
            sr = New IO.StreamReader(laPlaylist, System.Text.Encoding.Default, True)
        Else
            sr = New IO.StreamReader(laPlaylist, System.Text.Encoding.ASCII, True)
        End If

        IO.TextReader.Synchronized(sr)
        lnePlaylist = sr.ReadLine
        sArray = New List(Of String)

        While Not lnePlaylist Is Nothing
            ' Only lines beginning with File are kept, so Title, Length and header lines are
            ' skipped.
            If lnePlaylist.StartsWith("File") Then
                p = lnePlaylist.IndexOf("=")
                sArray.Add(Mid(lnePlaylist, p + 2, lnePlaylist.Length - p + 2))
            End If
            lnePlaylist = sr.ReadLine
        End While

        sr.Close()
        lnePlaylist = Nothing
        fileEncoding = Nothing

    End Sub

    Private Function getFileEncoding(ByVal fichier As String) As Text.Encoding

        Dim fileEncoding As Text.Encoding = Nothing
        Dim testFS As New IO.FileStream(fichier, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.Read)

        Try
            If testFS.CanSeek Then
                ' Holds five bytes, though only the first four are read and tested.
                Dim bomTest(4) As Byte
                testFS.Read(bomTest, 0, 4)
                ' Any of the listed byte-order-mark patterns at the start of the file selects
                ' Unicode; a file without one is read with the system default code page.
                If (bomTest(0) = &HEF And bomTest(1) = &HBB And bomTest(2) = &HBF) Or (bomTest(0) = &HFF And bomTest(1) = &HFE) Or (bomTest(0) = &HFE And bomTest(1) = &HFF) Or (bomTest(0) = &H0 And bomTest(1) = &H0 And bomTest(2) = &HFE And bomTest(3) = &HFF) Then
                    fileEncoding = System.Text.Encoding.Unicode
                Else
                    fileEncoding = System.Text.Encoding.Default
                End If
                ' Rewinds the stream, though it is closed in Finally right after.
                testFS.Seek(0, IO.SeekOrigin.Begin)
            Else
                ' Used only when the stream cannot seek; an exception leaves the result as
                ' Nothing.
                fileEncoding = System.Text.Encoding.ASCII
            End If

        Catch ex As Exception
        Finally
            testFS.Close()
            testFS.Dispose()
            testFS = Nothing
        End Try
        Return fileEncoding

    End Function

    Private Sub DataGrid_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid.CellContentClick

    End Sub

    Private Sub PictureBox2_Click(sender As Object, e As EventArgs) Handles PictureBox2.Click
        ' Builds a sharing address whose query values are already percent-encoded, then opens it
        ' in the default browser.
        Dim FacebookLink As String = "http://www.facebook.com/sharer.php?u=" & "http%3A%2F%2Fradiocast.meltabex.net" & "&t=" & "RadioCast%20by%20MeltaBex" & "&src=sp"
        Process.Start(FacebookLink)
    End Sub

    Private Sub LinkLabel2_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        ' Process.Start with a web address opens it in the default browser.
        Dim NewUpdate As String = "http://radiocast.meltabex.net/"
        Process.Start(NewUpdate)
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Dim Meltabex As String = "http://meltabex.net/"
        Process.Start(Meltabex)
    End Sub

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        Dim Meltabex As String = "http://radiocast.meltabex.net/"
        Process.Start(Meltabex)
    End Sub

    Private Sub LinkLabel3_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        Dim Meltabex As String = "http://radiocast.meltabex.net/"
        Process.Start(Meltabex)
    End Sub

End Class
