''' <summary>
''' Drives the platform dialog, the help window and the about box through the main form's menus,
''' then checks what each one writes to the database file or shows. Each dialog gets a callback
''' through AuPremierAffichage before the click that opens it. That callback runs once the dialog is
''' on screen: it fills fields, presses buttons and reads labels, and the dialog is closed after it.
''' Base rereads the file, so a test can compare the database before and after an action.
''' </summary>
Public Class DialoguesTests
    Inherits Banc

    ''' <summary>
    ''' Reads the copy in the program folder, not the working directory. After Ailleurs it still
    ''' returns that folder's file, which lets the edit test show that the edit went elsewhere.
    ''' </summary>
    Private Function Base() As String()
        Return File.ReadAllLines(Path.Combine(dossier, "pfrequency.csv"))
    End Function

    ''' <summary>
    ''' Fills the twelve fields in the order of the database columns. valeurs needs at least twelve
    ''' entries, or the loop throws IndexOutOfRangeException.
    ''' </summary>
    Private Shared Sub Remplir(p As PFProperty, ParamArray valeurs() As String)
        Dim cases = {p.txb_plateforme, p.txb_type, p.txb_pays, p.txb_entity, p.txb_F1, p.Txb_F2, p.txb_F3, p.txb_F4, p.txb_F5, p.Txb_Pale, p.txb_tpk, p.txb_active_int}
        For i = 0 To cases.Length - 1
            cases(i).Text = valeurs(i)
        Next
    End Sub

    <Fact>
    Public Sub Ajouter_une_plateforme_l_ecrit_a_la_fin_de_la_base()
        Dim f = Demarrer()
        Dim p As PFProperty = Formulaires.PFProperty
        Dim avant = Base()
        ' The title and the "-" placeholder in F1 show that the dialog opened in add mode.
        AuPremierAffichage(p, Sub()
                                  Assert.Equal("Ajouter une plateforme", p.Text)
                                  Assert.Equal("-", p.txb_F1.Text)
                                  Remplir(p, "lafayette", "fregate", "fra", "N", "11", "140", "290", "1100", "2300", "5", "27", "6000")
                                  p.btn_add.PerformClick()
                              End Sub)
        f.ajout_pf.PerformClick()
        ' The new row goes last and its text is upper-cased: lafayette, fregate and fra become
        ' LAFAYETTE, FREGATE and FRA, while the numbers pass unchanged.
        Assert.Equal(avant.Concat({"LAFAYETTE;FREGATE;FRA;N;11;140;290;1100;2300;5;27;6000"}), Base())
    End Sub

    <Fact>
    Public Sub Les_champs_vides_non_numeriques_ou_d_entite_inconnue_sont_refuses()
        Demarrer()
        Dim p As PFProperty = Formulaires.PFProperty
        Dim avant = Base()
        Dim refus As New List(Of String)
        ' Add mode is set directly because this dialog is opened with ShowDialog rather than
        ' through the menu.
        p.action = "add"
        AuPremierAffichage(p, Sub()
                                  ' Each of the three fills breaks one rule of the valid row from
                                  ' the add test: an empty name, a word in F1, then a lower-case
                                  ' entity. MessageDe returns the text of the message box that
                                  ' each click raises.
                                  Remplir(p, "", "fregate", "fra", "N", "11", "140", "290", "1100", "2300", "5", "27", "6000")
                                  refus.Add(MessageDe(Sub() p.btn_add.PerformClick()))
                                  Remplir(p, "lafayette", "fregate", "fra", "N", "onze", "140", "290", "1100", "2300", "5", "27", "6000")
                                  refus.Add(MessageDe(Sub() p.btn_add.PerformClick()))
                                  Remplir(p, "lafayette", "fregate", "fra", "n", "11", "140", "290", "1100", "2300", "5", "27", "6000")
                                  refus.Add(MessageDe(Sub() p.btn_add.PerformClick()))
                                  ' The dialog stays open after every refusal, so the fields can
                                  ' be corrected.
                                  Assert.True(p.Visible)
                              End Sub)
        p.ShowDialog()
        Assert.StartsWith("Des champs ne sont pas remplis.", refus(0))
        Assert.StartsWith("Les fréquences de la plateforme doivent être au format numérique.", refus(1))
        Assert.StartsWith("L'entité de la plateforme doit être représentée par une lettre majuscule.", refus(2))
        ' None of the refused rows reached the file.
        Assert.Equal(avant, Base())
    End Sub

    <Fact>
    Public Sub Modifier_la_plateforme_du_tracker_1_la_reecrit_en_place()
        ' The working directory moves to a temporary folder whose copy gets an eleventh line. The
        ' edit must therefore land in that folder's file.
        Dim autre = Ailleurs()
        File.AppendAllLines(Path.Combine(autre, "pfrequency.csv"), {"EXTRA;X;FRA;N;1;2;3;4;5;6;7;8"})
        Dim avant = Base()
        Dim f = Demarrer()
        Dim p As PFProperty = Formulaires.PFProperty
        ' Item 4 is KILO in file order. Double-clicking it loads KILO into tracker 1, which the
        ' edit menu acts on.
        f.lstv_platform.Items(4).Selected = True
        Declencher(f.lstv_platform, "DoubleClick", EventArgs.Empty)
        AuPremierAffichage(p, Sub()
                                  Assert.Equal("Modifier une plateforme", p.Text)
                                  Assert.Equal("75", p.Txb_F2.Text)
                                  p.Txb_F2.Text = "77"
                                  p.btn_add.PerformClick()
                              End Sub)
        f.ModifierUnePlateformeToolStripMenuItem.PerformClick()
        Dim lignes = File.ReadAllLines(Path.Combine(autre, "pfrequency.csv"))
        Assert.Equal("KILO;SSK;RUS;S;10;77;120;1000;2000;6;18;0", lignes(4))
        Assert.Equal("EXTRA;X;FRA;N;1;2;3;4;5;6;7;8", lignes(10))
        ' The copy in the program folder is untouched.
        Assert.Equal(avant, Base())
    End Sub

    <Fact>
    Public Sub Supprimer_la_plateforme_du_tracker_1_retire_sa_ligne()
        Dim f = Demarrer()
        Dim p As PFProperty = Formulaires.PFProperty
        Dim avant = Base()
        f.lstv_platform.Items(4).Selected = True
        Declencher(f.lstv_platform, "DoubleClick", EventArgs.Empty)
        AuPremierAffichage(p, Sub()
                                  Assert.Equal("Supprimer une plateforme", p.Text)
                                  p.btn_add.PerformClick()
                              End Sub)
        f.Supprimer_plateforme.PerformClick()
        ' Only the KILO line is removed; the other lines keep their order.
        Assert.Equal(avant.Where(Function(l) Not l.StartsWith("KILO;")), Base())
    End Sub

    <Fact>
    Public Sub Sans_tracker_1_les_menus_modifier_et_supprimer_montrent_l_aide()
        Dim f = Demarrer()
        f.lstv_platform.Items(4).Selected = True
        Declencher(f.lstv_platform, "DoubleClick", EventArgs.Empty)
        ' PictureBox4 empties the tracker that was just filled. With no platform loaded, both
        ' menus open the help instead.
        Declencher(f.PictureBox4, "Click", EventArgs.Empty)
        Dim textes As New List(Of String)
        For Each menu In {f.ModifierUnePlateformeToolStripMenuItem, f.Supprimer_plateforme}
            ' Formulaires.Aide is read again on each round. The help text shows which menu opened
            ' it.
            Dim a As Aide = Formulaires.Aide
            AuPremierAffichage(a, Sub() textes.Add(a.Label1.Text))
            menu.PerformClick()
        Next
        Assert.StartsWith("Pour modifier les propriétés d'une plateforme", textes(0))
        Assert.StartsWith("Pour supprimer une plateforme", textes(1))
        ' The file still has ten lines, so nothing was edited or deleted.
        Assert.Equal(10, Base().Length)
    End Sub

    <Fact>
    Public Sub L_aide_des_codes_pays_ecrit_les_drapeaux_et_leur_table()
        ' flag.htm and the flags folder are removed from the program folder. This proves both are
        ' rewritten there, even though Ailleurs moved the working directory.
        File.Delete(Path.Combine(dossier, "flag.htm"))
        Ailleurs()
        Dim f = Demarrer()
        Dim p As PFProperty = Formulaires.PFProperty
        ' The empty action means the help window closes as soon as it is shown.
        AuPremierAffichage(Formulaires.Aide, Sub() Return)
        If Directory.Exists(Path.Combine(dossier, "flags")) Then Directory.Delete(Path.Combine(dossier, "flags"), True)
        ' Inside the add dialog, clicking PictureBox1 is what writes the flags and the page.
        AuPremierAffichage(p, Sub() Declencher(p.PictureBox1, "Click", EventArgs.Empty))
        f.ajout_pf.PerformClick()
        Dim drapeaux = Directory.GetFiles(Path.Combine(dossier, "flags")).Select(Function(d) Path.GetFileName(d)).ToList()
        ' The folder holds one file per image in the main form's ImageList1.
        Assert.Equal(f.ImageList1.Images.Count, drapeaux.Count)
        Assert.Contains("fra.png", drapeaux)
        ' The page is read as ISO-8859-1, which the É in the country names needs.
        Dim page = File.ReadAllText(Path.Combine(dossier, "flag.htm"), Text.Encoding.GetEncoding("iso-8859-1"))
        Assert.Contains("<td>fra</td><td>FRANCE</td>", page)
        Assert.Contains("<td>kor</td><td>CORÉE DU SUD</td>", page)
    End Sub

    <Fact>
    Public Sub A_propos_donne_la_version_et_l_etat_de_la_base()
        Dim f = Demarrer()
        Dim etats As New List(Of String)
        ' Three settings pairs are tried in turn: maj off; maj on with ajour; maj on without
        ' ajour. Each pair gives its own suffix, in that order.
        For Each etat In {(False, False), (True, True), (True, False)}
            Reglages.maj = etat.Item1
            Reglages.ajour = etat.Item2
            Dim apropos As APropos = Formulaires.APropos
            AuPremierAffichage(apropos, Sub()
                                            Assert.Equal("Version 4.0.1.0", apropos.lbl_version.Text)
                                            Assert.Equal("Copyleft © Selrelia 2011", apropos.lbl_moi.Text)
                                            etats.Add(apropos.lbl_ver_bdd.Text)
                                        End Sub)
            f.AProposDePFrequencyToolStripMenuItem.PerformClick()
        Next
        Assert.Equal({"Base de données 2026.12 (m-à-j désactivée)", "Base de données 2026.12 (à jour)", "Base de données 2026.12 (obselète)"}, etats)
    End Sub
End Class
