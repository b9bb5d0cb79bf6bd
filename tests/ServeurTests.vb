Imports System.Net.Sockets

''' <summary>
''' The update check, the links and the manual, through the stand-in of stubs/ started once as the
''' program's proxy.
''' </summary>
Public Class ServeurTests
    Inherits Banc

    ''' <summary>
    ''' Lazy, so the proxy starts once for the whole class, on the first construction.
    ''' </summary>
    Private Shared ReadOnly mandataire As New Lazy(Of Process)(AddressOf Lancer)
    ''' <summary>
    ''' Four folders up from the test assembly, where the stubs folder is.
    ''' </summary>
    Private Shared ReadOnly racine As String = Path.GetFullPath(Path.Combine(Path.GetDirectoryName(GetType(ServeurTests).Assembly.Location), "..", "..", "..", ".."))

    Private Shared Function Lancer() As Process
        ' Port 0 lets the system pick a free port. The listener is then stopped so the child
        ' process can bind that port.
        Dim ecoute As New TcpListener(Net.IPAddress.Loopback, 0)
        ecoute.Start()
        Dim port = CType(ecoute.LocalEndpoint, Net.IPEndPoint).Port
        ecoute.Stop()
        Dim info As New ProcessStartInfo("mono", """" & Path.Combine(racine, "stubs", "bin", "Debug", "net48", "Mandataire.exe") & """ " & port & " """ & Path.Combine(racine, "stubs", "sites") & """") With {
            .UseShellExecute = False, .RedirectStandardOutput = True}
        Dim p = Process.Start(info)
        ' Waits for the first output line, so the proxy is running before any test uses it.
        p.StandardOutput.ReadLine()
        ' The proxy process is killed when the test process exits.
        AddHandler AppDomain.CurrentDomain.ProcessExit, Sub() p.Kill()
        ' Both variables send the program's web requests through the proxy; child processes
        ' inherit them.
        Environment.SetEnvironmentVariable("http_proxy", "http://127.0.0.1:" & port)
        Environment.SetEnvironmentVariable("https_proxy", "http://127.0.0.1:" & port)
        Return p
    End Function

    Public Sub New()
        ' Every test of the class fails if the proxy has exited.
        Assert.False(mandataire.Value.HasExited)
    End Sub

    Private Sub Tourner(f As Interface_principale)
        ' One wheel notch down on the list (delta −120) is what triggers the update check.
        Declencher(f.lstv_platform, "MouseWheel", New MouseEventArgs(MouseButtons.None, 0, 30, 30, -120))
    End Sub

    Private Function EtatAPropos() As String
        Dim etat As String = Nothing
        Dim apropos As APropos = Formulaires.APropos
        ' Reads the about box's database label while the box is shown.
        AuPremierAffichage(apropos, Sub() etat = apropos.lbl_ver_bdd.Text)
        apropos.ShowDialog()
        Return etat
    End Function

    <Fact>
    Public Sub La_meme_version_en_ligne_marque_la_base_a_jour()
        Dim lignes = File.ReadAllLines("pfrequency.csv")
        ' The first row's name becomes 2027.01, the same version the server reports.
        lignes(0) = "2027.01" & lignes(0).Substring(lignes(0).IndexOf(";"c))
        File.WriteAllLines("pfrequency.csv", lignes)
        Dim f = Demarrer()
        Tourner(f)
        Assert.True(Reglages.ajour)
        ' When the versions match, no .maj file is written and no notice appears.
        Assert.False(File.Exists(Path.Combine(dossier, "ver_bdd_pfrequency_new.maj")))
        Assert.Equal("", f.lbl_notif.Text)
        Assert.EndsWith("(à jour)", EtatAPropos())
    End Sub

    <Fact>
    Public Sub Une_autre_version_en_ligne_s_annonce_une_seule_fois()
        Dim f = Demarrer()
        Tourner(f)
        Assert.False(Reglages.ajour)
        Assert.Equal("Une mise-à-jour est disponible... Cliquez pour la télécharger.", f.lbl_notif.Text)
        ' A different version writes the .maj file with that version on its second line and sets
        ' ajour to False.
        Assert.Equal("2027.01", File.ReadAllLines(Path.Combine(dossier, "ver_bdd_pfrequency_new.maj"))(1))
        Assert.EndsWith("(obselète)", EtatAPropos())
        File.Delete(Path.Combine(dossier, "ver_bdd_pfrequency_new.maj"))
        ' After the file is deleted, a second wheel turn does not write it again.
        Tourner(f)
        Assert.False(File.Exists(Path.Combine(dossier, "ver_bdd_pfrequency_new.maj")))
    End Sub

    <Fact>
    Public Sub Sans_mise_a_jour_automatique_la_molette_ne_telecharge_rien()
        Dim f = Demarrer()
        ' This click turns automatic updates off.
        f.itm_maj_auto.PerformClick()
        Tourner(f)
        Assert.False(File.Exists(Path.Combine(dossier, "ver_bdd_pfrequency_new.maj")))
        Assert.Equal("", f.lbl_notif.Text)
    End Sub

    <Fact>
    Public Sub Les_liens_ouvrent_les_pages_du_serveur_choisi()
        Dim journal = Path.Combine(dossier, "xdg-open.txt")
        Dim outils = Directory.CreateDirectory(Path.Combine(dossier, "outils")).FullName
        ' A fake xdg-open is placed first on the PATH. It appends its arguments to the log, so the
        ' opened URLs can be read back.
        File.WriteAllText(Path.Combine(outils, "xdg-open"), "#!/bin/sh" & vbLf & "echo ""$@"" >> '" & journal & "'" & vbLf)
        Process.Start("chmod", "+x """ & Path.Combine(outils, "xdg-open") & """").WaitForExit()
        Environment.SetEnvironmentVariable("PATH", outils & ":" & Environment.GetEnvironmentVariable("PATH"))
        File.Delete(journal)
        Dim f = Demarrer()
        ' Double-clicking the version label reveals the server box.
        Declencher(f.lbl_ver_bdd, "DoubleClick", EventArgs.Empty)
        Assert.True(f.txb_server.Visible)
        Assert.Equal("server.example", f.txb_server.Text)
        f.txb_server.Text = "pfrequency.test"
        f.btn_valide_sever.PerformClick()
        Assert.Equal("pfrequency.test", Reglages.serveur)
        Declencher(f.PictureBox1, "Click", EventArgs.Empty)
        ' Both links open the same download page on the chosen server. The loop waits up to about
        ' five seconds for the log to reach two lines.
        Declencher(f.lbl_notif, "LinkClicked", New LinkLabelLinkClickedEventArgs(New LinkLabel.Link()))
        For essai = 1 To 50
            If File.Exists(journal) AndAlso File.ReadAllLines(journal).Length = 2 Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Assert.Equal({"http://pfrequency.test/index.php?get=jeux&section=dw&article=PFrequency.htm",
                      "http://pfrequency.test/index.php?get=jeux&section=dw&article=PFrequency.htm"}, File.ReadAllLines(journal))
    End Sub

    <Fact>
    Public Sub Le_manuel_est_telecharge_dans_le_dossier_d_aide()
        Dim f = Demarrer()
        Dim manuel As Manuel = Formulaires.Manuel
        Dim copie = Path.Combine(dossier, "help", "manuelpfrequency.htm")
        If File.Exists(copie) Then File.Delete(copie)
        ' Once shown, the manual window closes itself through its retour button.
        AuPremierAffichage(manuel, Sub() manuel.retour.PerformClick())
        f.Aide_.PerformClick()
        Dim page = File.ReadAllText(Path.Combine(racine, "stubs", "sites", "downloads.example", "pfrequency", "manuelpfrequency.htm"))
        ' The downloaded copy matches the served page exactly.
        Assert.Equal(page, File.ReadAllText(copie))
        ' Offline, the window still opens, on the local copy.
        Formulaires.Manuel = Nothing
        manuel = Formulaires.Manuel
        Dim ouvert = False
        AuPremierAffichage(manuel, Sub() ouvert = True)
        Dim proxy = Net.WebRequest.DefaultWebProxy
        ' A proxy at port 1 makes the download fail. The original proxy is restored even if the
        ' click throws.
        Net.WebRequest.DefaultWebProxy = New Net.WebProxy("http://127.0.0.1:1")
        Try
            f.Aide_.PerformClick()
        Finally
            Net.WebRequest.DefaultWebProxy = proxy
        End Try
        Assert.True(ouvert)
        ' The failed download leaves the copy from the first download unchanged.
        Assert.Equal(page, File.ReadAllText(copie))
    End Sub
End Class
