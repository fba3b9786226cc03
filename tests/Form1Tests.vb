' Needs the directory stand-in of stubs/ reached through http_proxy, and MONO_IOMAP=all (test.sh).
' Under Mono the hand-off to the desktop's player or browser throws Win32Exception: a job that
' reaches it lets exactly that through, and what it computed before is checked.
Public Class Form1Tests

    Private ReadOnly folder As String = Application.StartupPath

    Private Shared Function ShownForm() As Form1
        Dim form As New Form1()
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    Private Shared Function Ids(form As Form1) As String()
        Return form.DataGrid.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).Select(Function(r) r.Cells("id").Value.ToString()).ToArray()
    End Function

    ' Runs action with the directory unreachable: its requests go to a closed port here.
    Private Shared Sub WithoutDirectory(action As Action)
        Dim proxy = Net.WebRequest.DefaultWebProxy
        Net.WebRequest.DefaultWebProxy = New Net.WebProxy("http://127.0.0.1:1")
        Try
            action()
        Finally
            Net.WebRequest.DefaultWebProxy = proxy
        End Try
    End Sub

    ' Raises a control's event as a user's click would, through its protected On... method.
    Private Shared Sub Raise(control As Control, method As String, e As EventArgs)
        Try
            control.GetType().GetMethod(method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(control, {e})
        Catch ex As Reflection.TargetInvocationException
            Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(ex.InnerException).Throw()
        End Try
    End Sub

    <Fact>
    Sub StartListsTheDefaultGenre()
        ' The combo box's default genre already loads while Form1 is made; with the directory
        ' down then, the grid is still empty when the form is shown.
        Dim form As Form1 = Nothing
        WithoutDirectory(Sub() form = New Form1())
        Using form
            Assert.Empty(Ids(form))
            form.Show()
            Application.DoEvents()
            Assert.Equal({"1001", "1002"}, Ids(form))
        End Using
    End Sub

    <Fact>
    Sub BrowseGenre()
        Using form = ShownForm()
            Dim podcast = Path.Combine(folder, "podcast.xml")
            File.Delete(podcast)
            form.ComboGenre.SelectedItem = "Jazz"
            Assert.Equal({"2001"}, Ids(form))
            Assert.Contains("Smooth Jazz Lounge", File.ReadAllText(podcast))

            ' With the directory unreachable the grid keeps its rows.
            WithoutDirectory(Sub() form.ComboGenre.SelectedItem = "Blues")
            Assert.Equal({"2001"}, Ids(form))

            ' A genre with no station empties the grid; its whole name is asked for, not its first word.
            form.ComboGenre.SelectedItem = "Alternative Folk"
            Assert.Empty(Ids(form))
        End Using
    End Sub

    <Fact>
    Sub DoubleClickDownloadsThePlaylist()
        Using form = ShownForm()
            Dim pls = Path.Combine(folder, "Playlist1001.pls")
            File.Delete(pls)
            Assert.Throws(Of Win32Exception)(Sub() Raise(form.DataGrid, "OnDoubleClick", EventArgs.Empty))
            Dim playlist = File.ReadAllText(pls)
            Assert.Contains("File1=http://stream.example.org:8000/altnation", playlist)
            Assert.Contains("File2=http://backup.example.org:8000/altnation", playlist)

            ' With the directory unreachable nothing is written or started, and the program goes on.
            File.Delete(pls)
            WithoutDirectory(Sub() Raise(form.DataGrid, "OnDoubleClick", EventArgs.Empty))
            Assert.False(File.Exists(pls))

            ' An id that leaves the program's folder leaves the files where it points as they were.
            Dim outside = {Path.Combine(folder, "Playlistsub", "1001.pls"), Path.Combine(folder, "..", "1001.pls")}
            Directory.CreateDirectory(Path.GetDirectoryName(outside(0)))
            Array.ForEach(outside, Sub(f) File.WriteAllText(f, "kept"))
            Dim stations = CType(form.DataGrid.DataSource, DataTable)
            For Each id In {"sub/1001", "\..\..\1001"}
                stations.Rows(0)("id") = id
                Raise(form.DataGrid, "OnDoubleClick", EventArgs.Empty)
            Next
            Assert.All(outside, Sub(f) Assert.Equal("kept", File.ReadAllText(f)))

            ' A double-click on the grid's empty new row does nothing.
            form.DataGrid.CurrentCell = form.DataGrid.Rows(form.DataGrid.NewRowIndex).Cells(0)
            Raise(form.DataGrid, "OnDoubleClick", EventArgs.Empty)

            ' So does a double-click on an empty grid.
            form.ComboGenre.SelectedItem = "Zouk"
            Raise(form.DataGrid, "OnDoubleClick", EventArgs.Empty)
        End Using
    End Sub

    <Fact>
    Sub TickedBoxWritesTheWplPlaylist()
        Using form = ShownForm()
            Dim wplFile = Path.Combine(folder, "Playlist1001.pls.wpl")
            File.Delete(wplFile)
            form.ChkWmp.Checked = True
            Assert.Throws(Of Win32Exception)(Sub() Raise(form.DataGrid, "OnDoubleClick", EventArgs.Empty))
            Dim wpl = File.ReadAllText(wplFile)
            Dim sources = Regex.Matches(wpl, "<media src=""(.*)""/>").Cast(Of Match)().Select(Function(m) m.Groups(1).Value)
            Assert.Equal({"http://stream.example.org:8000/altnation", "http://backup.example.org:8000/altnation"}, sources)
        End Using
    End Sub

    <Fact>
    Sub LinksAndShareReachTheBrowser()
        Using form = ShownForm()
            For Each picture In {form.PictureBox1, form.PictureBox2}
                Assert.Throws(Of Win32Exception)(Sub() Raise(picture, "OnClick", EventArgs.Empty))
            Next
            For Each link In {form.LinkLabel1, form.LinkLabel2, form.LinkLabel3}
                Assert.Throws(Of Win32Exception)(Sub() Raise(link, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(link.Links(0))))
            Next
        End Using
    End Sub

End Class
