Imports System.Drawing

''' <summary>
''' Checks the main form's searches, filters, sorting, trackers, mirror bearing and options, by
''' setting text boxes or raising events and then reading the listed names. Setting a box's Text is
''' enough to rerun the search, so each assertion can follow straight after it. A search button
''' needs every box of its set, and the tolerance spin box reruns whichever search ran last. The
''' expected names come from the ten rows of the shipped database.
''' </summary>
Public Class FenetreTests
    Inherits Banc

    <Fact>
    Public Sub Toutes_les_plateformes_remet_les_cases_et_liste_tout()
        Dim f = Demarrer()
        f.txb_plateforme.Text = "kilo"
        ' The button resets every box to the "-" placeholder and lists all ten rows again.
        f.btn_all_pf.PerformClick()
        Assert.Equal(10, f.lstv_platform.Items.Count)
        Assert.Equal("-", f.txb_rem_F1.Text)
        Assert.Equal("-", f.txb_plateforme.Text)
    End Sub

    <Fact>
    Public Sub Recherche_par_nom_quelle_que_soit_la_casse()
        Dim f = Demarrer()
        f.txb_plateforme.Text = "gaul"
        ' The lower-case "gaul" matches CHARLES DE GAULLE. The count label is singular for 0 and 1
        ' and plural for 10.
        Assert.Equal({"CHARLES DE GAULLE"}, Noms(f))
        Assert.Equal("Unité (1)", f.PFName.Text)
    End Sub

    <Fact>
    Public Sub Chaque_case_de_frequence_cherche_dans_son_champ_avec_la_tolerance()
        Dim f = Demarrer()
        ' With tolerance 1, each box finds values one away from its entry. For example, 11 finds
        ' KILO, whose F1 is 10.
        f.tolerence.Value = 1
        Dim cas As New List(Of Tuple(Of TextBox, String, String())) From {
            Tuple.Create(f.txb_rem_F1, "11", {"CHARLES DE GAULLE", "KILO"}),
            Tuple.Create(f.Txb_rem_F2, "61", {"TRIOMPHANT"}),
            Tuple.Create(f.txb_rem_F3, "109", {"VIRGINIA"}),
            Tuple.Create(f.txb_coque_F2, "179", {"HORIZON"}),
            Tuple.Create(f.txb_coque_F3, "849", {"F21"}),
            Tuple.Create(f.txb_sph_F4, "3001", {"MK 48"}),
            Tuple.Create(f.txb_sph_F5, "199", {"AQUILA"}),
            Tuple.Create(f.txb_active_int, "7501", {"HORIZON"})}
        For Each c In cas
            c.Item1.Text = c.Item2
            Assert.Equal(c.Item3, Noms(f))
        Next
        ' A non-number matches nothing, not everything.
        f.txb_rem_F1.Text = "douze"
        Assert.Empty(Noms(f))
    End Sub

    <Fact>
    Public Sub Recherche_par_nombre_de_pales_exacte()
        Dim f = Demarrer()
        ' Tolerance is raised to 5 to show that the blade count still has to match exactly.
        f.tolerence.Value = 5
        f.Txb_Pale.Text = "7"
        Assert.Equal({"TRIOMPHANT", "VIRGINIA"}, Noms(f))
    End Sub

    <Fact>
    Public Sub Les_boutons_exigent_toutes_les_frequences_du_jeu()
        Dim f = Demarrer()
        ' Each button requires every box of its set to match within the tolerance. The sph pair
        ' 1000 and 1800 finds nothing, but changing F5 to 2001 finds KILO, whose F4 is 1000 and F5
        ' is 2000.
        f.tolerence.Value = 2
        f.txb_rem_F1.Text = "10" : f.Txb_rem_F2.Text = "72" : f.txb_rem_F3.Text = "111"
        f.btn_rem.PerformClick()
        Assert.Equal({"VIRGINIA"}, Noms(f))
        f.txb_coque_F2.Text = "151" : f.txb_coque_F3.Text = "301"
        f.btn_coque.PerformClick()
        Assert.Equal({"CHARLES DE GAULLE"}, Noms(f))
        f.txb_sph_F4.Text = "1000" : f.txb_sph_F5.Text = "1800"
        f.btn_sph.PerformClick()
        Assert.Empty(Noms(f))
        f.txb_sph_F5.Text = "2001"
        f.btn_sph.PerformClick()
        Assert.Equal({"KILO"}, Noms(f))
    End Sub

    <Fact>
    Public Sub La_tolerance_relance_la_derniere_recherche_case_ou_bouton()
        Dim f = Demarrer()
        ' At tolerance 0, 13 matches nothing. One step up reruns the F1 box search. After the
        ' coque button runs, the later steps rerun that button search instead.
        f.tolerence.Value = 0
        f.txb_rem_F1.Text = "13"
        Assert.Empty(Noms(f))
        f.tolerence.UpButton()
        Assert.Equal({"CHARLES DE GAULLE", "MISTRAL"}, Noms(f))
        f.txb_coque_F2.Text = "62" : f.txb_coque_F3.Text = "93"
        f.btn_coque.PerformClick()
        Assert.Empty(Noms(f))
        f.tolerence.UpButton()
        f.tolerence.UpButton()
        Assert.Equal({"TRIOMPHANT"}, Noms(f))
    End Sub

    <Fact>
    Public Sub Les_compteurs_par_entite_suivent_le_resultat()
        Dim f = Demarrer()
        ' Each entity box label ends with that entity's count in the list: 3 + 3 + 2 + 2 = 10.
        ' With no match, the full label reads 0.
        Assert.Equal("Unités (10)", f.PFName.Text)
        Assert.EndsWith(" 3", f.chx_surf.Text)
        Assert.EndsWith(" 3", f.chx_subs.Text)
        Assert.EndsWith(" 2", f.chx_torp.Text)
        Assert.EndsWith(" 2", f.chx_autr.Text)
        f.txb_plateforme.Text = "ZZZ"
        Assert.Equal("Unité (0)", f.PFName.Text)
        Assert.Equal("Surface (N) ..... 0", f.chx_surf.Text)
    End Sub

    <Fact>
    Public Sub Les_filtres_grisent_et_retablissent_leur_entite()
        Dim f = Demarrer()
        ' Unchecking an entity keeps its rows listed but draws them black instead of white, and
        ' turns its box red. Checking it again restores white.
        Dim couleur = Function(nom As String) f.lstv_platform.Items.Cast(Of ListViewItem)().First(Function(i) i.Text = nom).ForeColor
        f.chx_subs.Checked = False
        Assert.Equal(Color.Black, couleur("KILO"))
        Assert.Equal(Color.White, couleur("HORIZON"))
        Assert.Equal(Color.Red, f.chx_subs.ForeColor)
        f.chx_autr.Checked = False
        Assert.Equal(Color.Black, couleur("AQUILA"))
        Assert.Equal(Color.White, couleur("MK 48"))
        f.chx_subs.Checked = True
        Assert.Equal(Color.White, couleur("KILO"))
        Assert.Equal(Color.White, f.chx_subs.ForeColor)
    End Sub

    <Fact>
    Public Sub Un_clic_d_entete_trie_puis_inverse()
        Dim f = Demarrer()
        ' The list gets focus and pending messages are run before the header click is raised.
        f.lstv_platform.Focus()
        Application.DoEvents()
        Declencher(f.lstv_platform, "ColumnClick", New ColumnClickEventArgs(0))
        Dim tries = Noms(f)
        Assert.Equal(tries.OrderBy(Function(n) n, StringComparer.CurrentCulture), tries)
        ' Column 0 sorts the version row 2026.12 first. The first file line is listed like any
        ' other row, with the database version as its name.
        Assert.Equal("2026.12", tries(0))
        Declencher(f.lstv_platform, "ColumnClick", New ColumnClickEventArgs(0))
        ' A second click on the same column reverses the order.
        Assert.Equal(Enumerable.Reverse(tries), Noms(f))
    End Sub

    <Fact>
    Public Sub Le_double_clic_remplit_le_tracker_actif_et_l_icone_le_vide()
        Dim f = Demarrer()
        Dim kilo = f.lstv_platform.Items(4)
        kilo.Selected = True
        Declencher(f.lstv_platform, "DoubleClick", EventArgs.Empty)
        ' The tracker line is "=> " followed by the twelve fields, each followed by " | ", so it
        ' ends with a separator.
        Assert.Equal("=> KILO | SSK | RUS | S | 10 | 75 | 120 | 1000 | 2000 | 6 | 18 | 0 | ", f.T1.Text)
        Assert.True(kilo.Checked)
        Assert.Equal("Modifier 'KILO'", f.ModifierUnePlateformeToolStripMenuItem.Text)
        Assert.Equal("Supprimer 'KILO'", f.Supprimer_plateforme.Text)
        ' Loading into tracker 2 unchecks the item; tracker 1 loading checked it.
        f.RdB2.Checked = True
        Declencher(f.lstv_platform, "DoubleClick", EventArgs.Empty)
        Assert.StartsWith("=> KILO | ", f.T2.Text)
        Assert.False(kilo.Checked)
        ' PictureBox4 empties only the active tracker, here tracker 2.
        Declencher(f.PictureBox4, "Click", EventArgs.Empty)
        Assert.Equal("", f.T2.Text)
        Assert.NotEqual("", f.T1.Text)
    End Sub

    <Fact>
    Public Sub Le_drapeau_du_pays_suit_le_pointeur_tant_que_l_option_est_active()
        Dim f = Demarrer()
        Dim r = f.lstv_platform.Items(2).Bounds
        ' The pointer is 30 right and 3 down inside item 2's bounds. The flag goes 45 right and 18
        ' down from the item, moved by the list's own position on the form.
        Dim survol = New MouseEventArgs(MouseButtons.None, 0, r.X + 30, r.Y + 3, 0)
        Declencher(f.lstv_platform, "MouseMove", survol)
        Assert.True(f.PictureBox2.Visible)
        Assert.NotNull(f.PictureBox2.Image)
        Assert.Equal(New Point(f.lstv_platform.Left + r.X + 45, f.lstv_platform.Top + r.Y + 18), f.PictureBox2.Location)
        Declencher(f.lstv_platform, "MouseLeave", EventArgs.Empty)
        ' With the option off, the setting is saved as False and hovering no longer shows the
        ' flag.
        f.drapeau.PerformClick()
        Assert.False(Reglages.affiche_drapeau)
        Declencher(f.lstv_platform, "MouseMove", survol)
        Assert.False(f.PictureBox2.Visible)
    End Sub

    <Fact>
    Public Sub L_option_de_mise_a_jour_bascule_et_montre_son_icone_si_coupee()
        Dim f = Demarrer()
        ' The option's icon is set only while automatic updates are off.
        Assert.Null(f.itm_maj_auto.Image)
        f.itm_maj_auto.PerformClick()
        Assert.False(Reglages.maj)
        Assert.NotNull(f.itm_maj_auto.Image)
        f.itm_maj_auto.PerformClick()
        Assert.True(Reglages.maj)
    End Sub

    <Fact>
    Public Sub Le_relevement_miroir_quelle_que_soit_la_derniere_case()
        Dim f = Demarrer()
        ' The results fit (2·cap − azi) mod 360, padded to three digits: 200 − 130 = 70 gives 070,
        ' 600 − 10 = 590 gives 230, and 60 − 80 = −20 gives 340. An azi of 105 against a cap of
        ' 100 gives Ombre instead. Changing either box recomputes.
        f.txb_mir_azi.Text = "130"
        f.txb_mir_cap.Text = "100"
        Assert.Equal("070", f.lbl_mir.Text)
        f.txb_mir_azi.Text = "105"
        Assert.Equal("Ombre", f.lbl_mir.Text)
        f.txb_mir_azi.Text = "10"
        f.txb_mir_cap.Text = "300"
        Assert.Equal("230", f.lbl_mir.Text)
        f.txb_mir_cap.Text = "30"
        f.txb_mir_azi.Text = "80"
        Assert.Equal("340", f.lbl_mir.Text)
    End Sub

    <Fact>
    Public Sub Les_options_survivent_a_un_redemarrage()
        Dim f = Demarrer()
        f.drapeau.PerformClick()
        f.itm_maj_auto.PerformClick()
        f.Close()
        ' What the application framework does at shutdown.
        Assert.True(Global.PFrequency_v4T.My.MyProject.Application.SaveMySettingsOnExit)
        ' Save then Reload go through the settings store, so the options read back come from it
        ' rather than from memory.
        Reglages.Save()
        Reglages.Reload()
        f = Demarrer()
        Assert.False(f.drapeau.Checked)
        Assert.False(f.itm_maj_auto.Checked)
        ' Like itm_maj_auto, drapeau shows its image while its option is off.
        Assert.NotNull(f.drapeau.Image)
        ' Settings that were not touched keep their default server.
        Assert.Equal("server.example", Reglages.serveur)
    End Sub

    <Fact>
    Public Sub L_icone_de_redemarrage_relance_le_programme_et_ferme_celui_ci()
        ' Lists the ids of processes whose /proc cmdline names the program's executable.
        Dim instances = Function() Directory.GetDirectories("/proc").Where(
            Function(d) File.Exists(d & "/cmdline") AndAlso File.ReadAllText(d & "/cmdline").Contains("PFrequency v4T.exe")).Select(Function(d) Path.GetFileName(d)).ToList()
        ' Instances already running are set aside, so only the relaunch is counted.
        Dim avant = instances()
        Ailleurs()
        Dim f = Demarrer()
        Declencher(f.PictureBox3, "Click", EventArgs.Empty)
        Assert.True(f.IsDisposed)
        Dim relance As Process = Nothing
        ' Polls up to 50 times at 100 ms each, about five seconds.
        For essai = 1 To 50
            Dim nouvelle = instances().Except(avant).FirstOrDefault()
            If nouvelle IsNot Nothing Then relance = Process.GetProcessById(CInt(nouvelle)) : Exit For
            Threading.Thread.Sleep(100)
        Next
        Assert.NotNull(relance)
        ' The relaunched copy must still be running after three seconds; the test then kills it.
        Assert.False(relance.WaitForExit(3000))
        relance.Kill()
    End Sub
End Class
