Public Class Manuel

    Private Sub Manuel_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Overwrites the local copy on every load, with no progress dialog and a 100000 ms (100 s)
        ' timeout; a failed download throws before the page is shown. Mono's DownloadFile does not
        ' create the help folder, so it is made first.
        IO.Directory.CreateDirectory(My.Application.Info.DirectoryPath & "\help")
        My.Computer.Network.DownloadFile _
        ( _
        "https://downloads.example/pfrequency/manuelpfrequency.htm", _
        My.Application.Info.DirectoryPath & "\help\manuelpfrequency.htm", _
        "", _
        "", _
        False, _
        100000, _
        True _
        )


        Me.WebBrowser1.Navigate("file:///" & My.Application.Info.DirectoryPath & "\help\manuelpfrequency.htm")
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)

    End Sub

    Private Sub retour_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles retour.Click
        ' Same local file as on load, the manual's start page.
        Me.WebBrowser1.Navigate("file:///" & My.Application.Info.DirectoryPath & "\help\manuelpfrequency.htm")
    End Sub
End Class
