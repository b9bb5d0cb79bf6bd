Public Class Manuel

    Private Sub Manuel_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Overwrites the local copy on every load, with no progress dialog and a 100000 ms (100 s)
        ' timeout. The download goes to a file of its own, which deletes it when it fails, and
        ' replaces the local copy only once complete, so a failed download leaves the last copy to
        ' be shown. Mono's DownloadFile does not create the help folder, so it is made first.
        IO.Directory.CreateDirectory(My.Application.Info.DirectoryPath & "\help")
        Try
            My.Computer.Network.DownloadFile _
            ( _
            "https://downloads.example/pfrequency/manuelpfrequency.htm", _
            My.Application.Info.DirectoryPath & "\help\manuelpfrequency.tmp", _
            "", _
            "", _
            False, _
            100000, _
            True _
            )
            IO.File.Copy(My.Application.Info.DirectoryPath & "\help\manuelpfrequency.tmp", My.Application.Info.DirectoryPath & "\help\manuelpfrequency.htm", True)
        Catch
        End Try


        Me.WebBrowser1.Navigate("file:///" & My.Application.Info.DirectoryPath & "\help\manuelpfrequency.htm")
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)

    End Sub

    Private Sub retour_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles retour.Click
        ' Same local file as on load, the manual's start page.
        Me.WebBrowser1.Navigate("file:///" & My.Application.Info.DirectoryPath & "\help\manuelpfrequency.htm")
    End Sub
End Class
