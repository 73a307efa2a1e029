''' <summary>
''' xUnit tests that drive Form1 against the PortNumber value under the RDP-Tcp key. Each test seeds
''' or clears that value with StorePort, then calls Open so Form1's Load handler reads it. It finds
''' controls by name with Find, types or clicks, and then checks the box text or reads the value
''' back with StoredPort.
''' </summary>
Public Class Form1Tests
    ' CurrentControlSet: Windows maps it to the control set in use, whatever its number.
    Const Key As String = "HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\Terminal Server\WinStations\RDP-Tcp"

    Shared Sub New()
        ' Mono's file-backed registry in a fresh folder, never the machine's own store.
        Environment.SetEnvironmentVariable("MONO_REGISTRY_PATH", IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName()))
    End Sub

    Private Shared Sub StorePort(port As Object)
        If port Is Nothing Then
            ' Registry.LocalMachine is already the HKEY_LOCAL_MACHINE root, so the hive prefix up
            ' to the first backslash is cut off. CreateSubKey makes sure the key exists before
            ' DeleteValue runs, and False keeps an absent value from throwing.
            Registry.LocalMachine.CreateSubKey(Key.Substring(Key.IndexOf("\") + 1)).DeleteValue("PortNumber", False)
        Else
            ' SetValue creates the key if it is missing and stores an Integer as a DWORD.
            Registry.SetValue(Key, "PortNumber", port)
        End If
    End Sub

    Private Shared Function StoredPort() As Object
        ' This gives Nothing when either the key or the value is absent.
        Return Registry.GetValue(Key, "PortNumber", Nothing)
    End Function

    ' Creates and shows Form1 as the program does, so that its Load handler runs.
    Private Shared Function Open() As Form1
        Dim form As New Form1()
        form.Show()
        Return form
    End Function

    Private Shared Function Find(Of T As Control)(form As Form1, name As String) As T
        ' This only searches the form's direct child controls, and it yields Nothing when no
        ' control has that name.
        Return CType(form.Controls(name), T)
    End Function

    <Fact>
    Public Sub StartShowsBannerLabelBoxButtonsAndIcon()
        Using form = Open()
            Assert.Equal("RDP Changer", form.Text)
            Assert.NotNull(form.Icon)
            Assert.Equal(New Drawing.Size(303, 69), Find(Of PictureBox)(form, "PictureBox1").Image.Size)
            Assert.Equal("TCP Port", Find(Of Label)(form, "Label1").Text)
            Assert.NotNull(Find(Of TextBox)(form, "Portbox"))
            Assert.Equal("Change", Find(Of Button)(form, "Button1").Text)
            Assert.Equal("Default", Find(Of Button)(form, "Button2").Text)
        End Using
    End Sub

    <Fact>
    Public Sub LoadShowsStoredPort()
        StorePort(4455)
        Using form = Open()
            Assert.Equal("4455", Find(Of TextBox)(form, "Portbox").Text)
        End Using
    End Sub

    <Fact>
    Public Sub LoadLeavesBoxEmptyWhenPortIsAbsent()
        StorePort(Nothing)
        Using form = Open()
            Assert.Equal("", Find(Of TextBox)(form, "Portbox").Text)
        End Using
    End Sub

    <Fact>
    Public Sub ChangeWritesTypedPort()
        StorePort(3389)
        Using form = Open()
            Find(Of TextBox)(form, "Portbox").Text = "65535"
            Find(Of Button)(form, "Button1").PerformClick()
        End Using
        ' CObj boxes the expected Integer so that it compares equal to the DWORD that comes back
        ' boxed from GetValue.
        Assert.Equal(CObj(65535), StoredPort())
    End Sub

    <Fact>
    Public Sub ChangeIgnoresEntriesOutsideOneTo65535()
        ' The entries are empty text, non-numeric text, and the values just below and just above
        ' the range. Reseeding 4455 on each pass means one entry's write cannot hide another's.
        For Each entry In {"", "abc", "0", "65536"}
            StorePort(4455)
            Using form = Open()
                Find(Of TextBox)(form, "Portbox").Text = entry
                Find(Of Button)(form, "Button1").PerformClick()
            End Using
            Assert.Equal(CObj(4455), StoredPort())
        Next
    End Sub

    <Fact>
    Public Sub DefaultWrites3389AndShowsIt()
        StorePort(4455)
        Using form = Open()
            Find(Of Button)(form, "Button2").PerformClick()
            Assert.Equal("3389", Find(Of TextBox)(form, "Portbox").Text)
        End Using
        Assert.Equal(CObj(3389), StoredPort())
    End Sub
End Class
