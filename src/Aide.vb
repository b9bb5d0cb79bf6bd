' Shows a help window whose content depends on the request string placed in req before the form
' loads. Two requests only fill a label with fixed instructions. The flag request exports each
' image of the main window's image list into a flags folder beside the executable. It then builds
' an HTML table from that folder, pairing each flag with its code and the country name from
' nom_pays, writes it to flag.htm and shows it in the embedded browser. Closing the window hides
' the browser.
Imports System.IO
Public Class Aide
    ''' <summary>
    ''' Read once by Load, so it must be set before the form is shown; any value other than the
    ''' three handled cases leaves the window's default content unchanged.
    ''' </summary>
    Public req As String
    'Détermine le nom du pays en fonction de son code.
    Private Function nom_pays(ByVal code As String) As String
        ' Stays empty for any code not listed, so an unknown code yields an empty name rather than
        ' an error.
        Dim nom As String = ""

        ' Lowercasing makes the match ignore case: "FRA" and "fra" both select "france", returned
        ' as "FRANCE".
        Select Case code.ToLower
            Case "rus"
                nom = "russie"
            Case "fra"
                nom = "france"
            Case "arg"
                nom = "argentine"
            Case "aus"
                nom = "australie"
            Case "bra"
                nom = "brésil"
            Case "can"
                nom = "canada"
            Case "chl"
                nom = "chili"
            Case "chn"
                nom = "chine"
            Case "civ"
                nom = "civil"
            Case "deu"
                nom = "allemagne"
            Case "dza"
                nom = "algérie"
            Case "ecu"
                nom = "équateur"
            Case "egy"
                nom = "égypte"
            Case "esp"
                nom = "espagne"
            Case "gbr"
                nom = "grande-bretagne"
            Case "idn"
                nom = "indonésie"
            Case "ind"
                nom = "inde"
            Case "irn"
                nom = "iran"
            Case "isr"
                nom = "israël"
            Case "ita"
                nom = "italie"
            Case "jpn"
                nom = "japon"
            Case "kor"
                nom = "corée du sud"
            Case "lby"
                nom = "libie"
            Case "mys"
                nom = "malaisie"
            Case "nld"
                nom = "hollande"
            Case "nor"
                nom = "norvège"
            Case "nzl"
                nom = "nouvelle zélande"
            Case "pak"
                nom = "pakistan"
            Case "per"
                nom = "pérou"
            Case "pol"
                nom = "pologne"
            Case "prk"
                nom = "corée du nord"
            Case "sgp"
                nom = "singapour"
            Case "tha"
                nom = "thaïlande"
            Case "tur"
                nom = "turquie"
            Case "twn"
                nom = "taïwan"
            Case "usa"
                nom = "états-unis"
            Case "ven"
                nom = "vénézuella"
            Case "vnm"
                nom = "vietnam"
            Case "yug"
                nom = "yougoslavie"
            Case "col"
                nom = "colombie"
        End Select
        ' Uppercasing is done once here for every branch, accented letters included, so callers
        ' get capitals, or an empty string when no case matched.
        Return nom.ToUpper
    End Function
    Private Sub Aide_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        WebBrowser1.Visible = False
    End Sub
    Private Sub Aide_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Select Case req
            Case "modif"
                Label1.Text = "Pour modifier les propriétés d'une plateforme, sélectionnez le tracker n°1 en bas de l'interface puis double-cliquez sur la plateforme à modifier dans la liste. Quand les propriétés sont affichées dans le tracker n°1, rendez vous dans 'OPTIONS > Base de données > Modifier 'Nom_de_la_plateforme'. Une nouvelle fenêtre s'affiche. Modifier les paramètres désirés puis cliquez sur le bouton 'MODIFIER'. Les modifications seront effectives au prochain lancement de PFrequency."
            Case "supprime"
                Label1.Text = "Pour supprimer une plateforme, sélectionnez le tracker n°1 en bas de l'interface puis double-cliquez sur la plateforme à supprimer dans la liste. Quand le tracker n°1 est rempli, rendez vous dans 'OPTIONS > Base de données > Supprimer 'Nom_de_la_plateforme'. Une nouvelle fenêtre s'affiche. Cliquez sur 'SUPPRIMER' pour supprimer la plateforme. ATTENTION ! : La suppression est irreversible."
            Case "aide_flag"
                Dim lignes As String = "<tr ><td style=""border-bottom:solid 1px lime;"" width=""25%"">Drapeaux</td><td style=""border-bottom:solid 1px lime;"" width=""25%"">Codes OTAN</td><td style=""border-bottom:solid 1px lime;"" width=""40%"">Pays</td></tr>"
                ' Starts at -1 so the first increment gives index 0, keeping i in step with the
                ' key being visited.
                Dim i As Integer = -1

                ' Creating a folder that already exists does nothing, so files left there by
                ' earlier openings stay and are listed below too.
                IO.Directory.CreateDirectory(My.Application.Info.DirectoryPath + "\flags")

                For Each cle As String In Interface_principale.ImageList1.Images.Keys
                    i += 1
                    ' Each image is saved as a file named by its key, so that key comes back below
                    ' as the file name read as the country code.
                    PictureBox2.Image = Interface_principale.ImageList1.Images.Item(i)
                    PictureBox2.Image.Save(My.Application.Info.DirectoryPath + "/flags/" & cle)
                Next

                ' The table is built from the folder contents rather than from the image list, so
                ' every file present, older ones included, gets a row.
                Dim fichiers As String() = IO.Directory.GetFiles(My.Application.Info.DirectoryPath + "\flags\")

                For n As Integer = 0 To fichiers.Length - 1

                    ' The code column is the file name without its extension: a file named fra or
                    ' fra.png gives code "fra" and country "FRANCE", while an unlisted code leaves
                    ' the country cell empty. The image source is the file's full local path.
                    lignes = lignes + "<tr><td><img src=""" & fichiers(n) & """/ ></td><td>" & System.IO.Path.GetFileNameWithoutExtension(fichiers(n)) + "</td><td>" & (nom_pays(System.IO.Path.GetFileNameWithoutExtension(fichiers(n)))) + "</td></tr>"
                Next
                ' Opened once the flags are saved, so a failure there leaves no file open, and in
                ' the application folder, where the browser loads it. False overwrites any earlier
                ' page. ISO-8859-1 keeps the French accents readable in the generated HTML.
                Dim SW As New StreamWriter(My.Application.Info.DirectoryPath + "\flag.htm", False, System.Text.Encoding.GetEncoding("iso-8859-1"))
                SW.WriteLine("<html><body style=""border:1px solid lime; background-color:black; color:lime;""><head></head><p>Ci-dessous la liste des pays présents dans PFrequency avec leur code OTAN respectif et leur nom.<br> Aidez vous de cette liste pour assigner le code OTAN à votre nouvelle plateforme.</p><table style=""width:100%;"">")
                SW.WriteLine(lignes)
                SW.WriteLine("</table></body></html>")
                ' Flushing and closing before navigation makes the complete page available when
                ' the browser reads it.
                SW.Flush()
                SW.Close()
                SW.Dispose()

                ' Points the browser at the page just written, so it shows the table built during
                ' this load.
                WebBrowser1.Navigate("file:///" + My.Application.Info.DirectoryPath + "\flag.htm")
        End Select
    End Sub
    'Action du bouton fermer.
    Private Sub btn_fermer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_fermer.Click
        WebBrowser1.Visible = False
        ' Close raises FormClosing, which hides the browser again, so it ends hidden whichever way
        ' the window is closed.
        Me.Close()
    End Sub

End Class
