''' <summary>
''' Shows and edits Remote Desktop's listening port, stored in the PortNumber value of the RDP-Tcp
''' registry key: loading fills the box, one button saves a valid port, the other restores 3389.
''' </summary>
Public Class Form1

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim port As Integer
        ' Text that isn't a number, or is 0 or above 65535, is ignored and nothing is written.
        If Integer.TryParse(Portbox.Text, port) AndAlso port > 0 AndAlso port <= 65535 Then
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\Terminal Server\WinStations\RDP-Tcp", "PortNumber", port)
        End If
    End Sub

    Private Sub Form1_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' When PortNumber is absent, GetValue returns Nothing and the box stays empty.
        Portbox.Text = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\Terminal Server\WinStations\RDP-Tcp", "PortNumber", Nothing)
    End Sub

    Private Sub Button2_Click(sender As Object, e As System.EventArgs) Handles Button2.Click
        My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\Terminal Server\WinStations\RDP-Tcp", "PortNumber", 3389)
        ' Set directly, since the registry isn't read again.
        Portbox.Text = "3389"
    End Sub
End Class
