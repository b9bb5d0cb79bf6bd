Public NotInheritable Class APropos

    Private Sub About_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Set the title of the form.
        Dim tableau_version() As String = Split(Interface_principale.plateformes(0), ";")

        Dim version As String = tableau_version(0)

        Dim applicationTitle As String
        If My.Application.Info.Title <> "" Then
            applicationTitle = My.Application.Info.Title
        Else
            applicationTitle = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If
        Me.Text = String.Format("À propos de {0}", applicationTitle)
        ' Initialize all of the text displayed on the About Box.
        Me.lbl_version.Text = String.Format("Version {0}", My.Application.Info.Version.ToString)
        Me.lbl_moi.Text = My.Application.Info.Copyright
        Me.lbl_ver_bdd.Text = "Base de données " & version

        ' When maj is False it overrides ajour, which is only checked while updates are enabled.
        If My.Settings.maj = False Then
            Me.lbl_ver_bdd.Text = Me.lbl_ver_bdd.Text & " (m-à-j désactivée)"
        Else
            If My.Settings.ajour = True Then
                Me.lbl_ver_bdd.Text = Me.lbl_ver_bdd.Text & " (à jour)"
            ElseIf My.Settings.ajour = False Then
                Me.lbl_ver_bdd.Text = Me.lbl_ver_bdd.Text & " (obselète)"
            End If

        End If
    End Sub

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

End Class
