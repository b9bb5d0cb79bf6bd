' Event handlers for the main form, which works around a platform list. A double-click writes a
' list row into tracker T1 or T2 as "=> a | b | … | ", and the edit and delete commands split T1
' back into twelve fields for the PFProperty dialog. My.Settings holds the state these handlers
' share: affiche_drapeau gates the flag preview, maj gates the version check run from the mouse
' wheel, last_freq names the control the tolerance slider refreshes, and serveur builds page
' links. Many handlers end in empty Catch blocks, so input they cannot parse leaves the form as it
' was.
Imports System.IO
Imports System.Threading

Partial Public Class Interface_principale
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Selecting the whole text on click lets a new bearing replace the old one by just typing.
    ''' </summary>
    Private Sub txb_mir_azi_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
        Handles txb_mir_azi.MouseClick
        txb_mir_azi.SelectAll()
    End Sub

    ''' <summary>
    ''' Wired to the azimuth box's TextChanged, so the result is recomputed as the azimuth is typed.
    ''' </summary>
    Private Sub txb_mir_azi_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles txb_mir_azi.TextChanged

        ' Half-width of the shadow cone in degrees: with cap 90, any azimuth from 81 to 99 shows
        ' "Ombre". The comparison does not wrap at 0/360, so cap 5 with azi 358 is computed as a
        ' mirror bearing.
        Dim ombre As Integer = 10

        Try
            ' CInt raises on empty or non-numeric text, and the empty Catch then leaves lbl_mir
            ' unchanged.
            Dim cap As Integer = CInt(txb_mir_cap.Text)
            Dim azi As Integer = CInt(txb_mir_azi.Text)

            ' Out-of-range input is reset to "0" instead of being computed. Resetting txb_mir_azi
            ' changes its text, which raises this handler again, and the rerun computes with
            ' azimuth 0.
            If cap < 0 Or cap > 359 Then
                txb_mir_cap.Text = ("0")
            ElseIf azi < 0 Or azi > 359 Then
                txb_mir_azi.Text = ("0")
            ElseIf azi < cap + ombre And azi > cap - ombre Then
                lbl_mir.Text = ("Ombre")
            Else
                ' Mirror bearing is 2 × cap − azi, e.g. cap 90 and azi 40 give 140; cap 10 and azi
                ' 300 give −280, which wraps to 80. With both inputs in 0–359 one wrap is enough,
                ' so the result ends in 0–359.
                Dim cal As Integer = cap - azi
                Dim res As Integer = cap + cal

                If res < 0 Then
                    res = res + 360
                End If

                If res >= 360 Then
                    res = res - 360
                End If

                ' The bearing is always shown in three digits, so 80 shows as "080".
                lbl_mir.Text = res.ToString("000")

            End If

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The setting follows the check box: checked turns the list's flag preview on and clears the
    ''' button image; unchecked turns it off and puts a random flag on the button.
    ''' </summary>
    Private Sub drapeau_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles drapeau.CheckedChanged
        Dim max_index As Integer = ImageList1.Images.Count
        Dim randoms As New Random
        ' Random.Next excludes its upper bound, so the index runs from 0 to Count − 1.
        Dim drapeau_random As Integer = randoms.Next(0, max_index)

        If drapeau.Checked Then
            My.Settings.affiche_drapeau = True
            drapeau.Image = Nothing
        ElseIf drapeau.Checked = False Then
            My.Settings.affiche_drapeau = False
            drapeau.Image = ImageList1.Images(drapeau_random)
        End If
    End Sub

    ''' <summary>
    ''' Selects the row under the cursor and, when flags are on, moves PictureBox2 15 pixels right
    ''' of and below the cursor. The offset adds the list's Location, so a cursor at (40, 20) in a
    ''' list at (12, 100) puts the preview at (67, 135).
    ''' </summary>
    Private Sub lstv_platform_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
        Handles lstv_platform.MouseMove
        Try
            lstv_platform.Cursor = Cursors.Default
            Dim x_location As Integer = lstv_platform.Location.X
            Dim y_location As Integer = lstv_platform.Location.Y
            ' Over empty space GetItemAt returns Nothing, so .Index raises and the Catch ends the
            ' handler with the preview left where it was.
            Dim position_index As Integer = lstv_platform.GetItemAt(e.X, e.Y).Index
            ' Column 2 holds the country code, and the flag image is keyed "<code>.png" in
            ' ImageList1.
            Dim pays_code As String = lstv_platform.Items.Item(position_index).SubItems(2).Text
            Dim id As Integer = ImageList1.Images.IndexOfKey(pays_code + ".png")

            lstv_platform.Items(position_index).Selected = True

            If My.Settings.affiche_drapeau = True Then
                PictureBox2.Visible = True
                PictureBox2.Location = New Point(e.X + x_location + 15, e.Y + y_location + 15)
                ' IndexOfKey gives −1 for an unknown code, and indexing with it raises after
                ' Visible and Location are set, so the earlier flag stays shown at the new spot.
                PictureBox2.Image = ImageList1.Images(id)
            End If

        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Runs the version check first when maj is on, then updates the flag preview as MouseMove
    ''' does.
    ''' </summary>
    Private Sub lstv_platform_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
        Handles lstv_platform.MouseWheel

        If My.Settings.maj = True Then
            maj_mess()
        End If

        If My.Settings.affiche_drapeau = True Then
            Try
                ' Here visibility and position are set before the row lookup, so over empty space
                ' the preview moves but keeps its old image.
                PictureBox2.Visible = True

                Dim x_location As Integer = lstv_platform.Location.X
                Dim y_location As Integer = lstv_platform.Location.Y

                PictureBox2.Location = New Point(e.X + x_location + 15, e.Y + y_location + 15)

                Dim position_index As Integer = lstv_platform.GetItemAt(e.X, e.Y).Index()
                Dim pays_code As String = lstv_platform.Items.Item(position_index).SubItems(2).Text()
                Dim id As Integer = ImageList1.Images.IndexOfKey(pays_code + ".png")

                lstv_platform.Items(position_index).Selected = True
                PictureBox2.Image = ImageList1.Images(id)

            Catch : End Try
        End If
    End Sub

    Private Sub lstv_platform_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles lstv_platform.MouseEnter
        ' Wheel events go to the focused control, so taking focus on entry lets the wheel handler
        ' above receive them.
        lstv_platform.Focus()
    End Sub

    Private Sub lstv_platform_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles lstv_platform.MouseLeave
        ' Hides the preview and moves focus off the list when the cursor leaves it.
        PictureBox2.Visible = False
        Me.Label1.Focus()
    End Sub

    Private Sub Aide__Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Aide_.Click
        Manuel.ShowDialog()
    End Sub

    ''' <summary>
    ''' Copies the selected row into the active tracker: the item text, then columns 1 to 11, each
    ''' followed by " | ". The row must have at least 12 columns for SubItems(11) to exist.
    ''' </summary>
    Private Sub lstv_platform_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles lstv_platform.DoubleClick

        If lstv_platform.SelectedItems.Count > 0 Then

            If Rdb1.Checked Then
                T1.Text = ("=> " + lstv_platform.SelectedItems(0).Text + " | ")
                For i As Integer = 1 To 11
                    T1.Text = T1.Text + lstv_platform.SelectedItems(0).SubItems(i).Text + " | "
                Next

                ' Mid from position 4 drops the three-character "=> ", and field 0 is the platform
                ' name. A caption other than the default is what edit and delete later take as the
                ' sign that T1 holds a row.
                ModifierUnePlateformeToolStripMenuItem.Text = "Modifier '" _
                    + Split(Mid(T1.Text, 4), " | ")(0) + "'"

                Supprimer_plateforme.Text = "Supprimer '" _
                    + Split(Mid(T1.Text, 4), " | ")(0) + "'"

            Else
                ' Tracker 2 gets the same text, but the edit and delete captions stay as they are,
                ' so those commands read only T1.
                T2.Text = ("=> " + lstv_platform.SelectedItems(0).Text + " | ")
                For i As Integer = 1 To 11
                    T2.Text = T2.Text + lstv_platform.SelectedItems(0).SubItems(i).Text + " | "

                Next
            End If

            ' Each double-click also flips the row's check mark, so double-clicking the same row
            ' twice leaves it unchecked.
            lstv_platform.Items.Item(lstv_platform.SelectedIndices(0)).Checked = _
                Not lstv_platform.Items.Item(lstv_platform.SelectedIndices(0)).Checked

        End If
    End Sub

    ''' <summary>
    ''' Any column click flips the direction, including a click on a different column than before.
    ''' Assigning a new comparer re-sorts the list on the clicked column.
    ''' </summary>
    Private Sub lstv_platform_ColumnClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) _
        Handles lstv_platform.ColumnClick
        If lstv_platform.Sorting = SortOrder.Ascending Then
            lstv_platform.Sorting = SortOrder.Descending
        Else
            lstv_platform.Sorting = SortOrder.Ascending
        End If
        lstv_platform.ListViewItemSorter = New ListViewItemComparer(e.Column, lstv_platform.Sorting)
    End Sub

    ''' <summary>
    ''' CheckedChanged fires on both unchecking and checking, so only the newly checked radio
    ''' restyles: its tracker and label bold, the other pair italic.
    ''' </summary>
    Private Sub Rdb1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Rdb1.CheckedChanged

        If Rdb1.Checked = True Then
            RdB2.Font = New Font("Consolas", 9, FontStyle.Italic)
            T2.Font = New Font("Consolas", 9, FontStyle.Italic)

            Rdb1.Font = New Font("Consolas", 9, FontStyle.Bold)
            T1.Font = New Font("Consolas", 9, FontStyle.Bold)
        End If
    End Sub

    ''' <summary>
    ''' Mirror of Rdb1_CheckedChanged, with tracker 2 made bold.
    ''' </summary>
    Private Sub RdB2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles RdB2.CheckedChanged

        If RdB2.Checked = True Then
            Rdb1.Font = New Font("Consolas", 9, FontStyle.Italic)
            T1.Font = New Font("Consolas", 9, FontStyle.Italic)

            RdB2.Font = New Font("Consolas", 9, FontStyle.Bold)
            T2.Font = New Font("Consolas", 9, FontStyle.Bold)
        End If
    End Sub


#Region "Serveur et FTP"

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles PictureBox1.Click
        ' Opens the help page on the server named in settings.
        ouvrir_page("http://" + My.Settings.serveur +
        "/index.php?get=jeux&section=dw&article=PFrequency.htm")
    End Sub

    ' Ouvre la page dans le navigateur. Sous Mono, Process.Start refuse une adresse web : xdg-open
    ' prend alors le relais.
    Private Sub ouvrir_page(ByVal url As String)
        Try
            System.Diagnostics.Process.Start(url)
        Catch ex As System.ComponentModel.Win32Exception
            System.Diagnostics.Process.Start("xdg-open", url)
        End Try
    End Sub

    Private Sub btn_valide_sever_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles btn_valide_sever.Click
        ' Stores the typed server, which later builds the help, download and update links.
        My.Settings.serveur = txb_server.Text
    End Sub

    ''' <summary>
    ''' Reveals the server field prefilled with the current setting, together with its confirm
    ''' button.
    ''' </summary>
    Private Sub LblVersion_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs)


        txb_server.Visible = True


        txb_server.Text = My.Settings.serveur

        btn_valide_sever.Visible = True

    End Sub

    ''' <summary>
    ''' Only the first call with a network available reaches the download, because nbre_verif_maj
    ''' is counted before the check and never reset. Without a network it is not incremented, so the
    ''' next wheel event tries again.
    ''' </summary>
    Private Sub maj_mess()
        If My.Computer.Network.IsAvailable = True Then
            ' The local database version is the first ";"-separated field of plateformes(0).
            Dim bdd_ligne() As String = Split(plateformes(0), ";")
            Dim bdd_version As String = bdd_ligne(0)
            nbre_verif_maj = nbre_verif_maj + 1
            If nbre_verif_maj = 1 Then
                Try


                    ' Empty user name and password, no progress UI, a 100000 ms connection
                    ' timeout, and overwriting any earlier downloaded copy.
                    My.Computer.Network.DownloadFile _
                        ("http://files.example/pfrequency/bdd_pfrequency.txt" _
                         , My.Application.Info.DirectoryPath + "\ver_bdd_pfrequency_new.maj", "", "", False, 100000, True)

                    Dim bdd_v_new() As String =
                        File.ReadAllLines(My.Application.Info.DirectoryPath + "\ver_bdd_pfrequency_new.maj")
                    ' The latest version is read from the second line of the downloaded file, so a
                    ' file with fewer than two lines raises and ends in the empty Catch.
                    Dim bdd_v_last As String = bdd_v_new(1)

                    ' When versions match, ajour is set and the temporary file deleted; when they
                    ' differ, the file stays on disk and ajour is cleared.
                    If bdd_v_last = bdd_version Then
                        My.Settings.ajour = True
                        File.Delete(My.Application.Info.DirectoryPath + "\ver_bdd_pfrequency_new.maj")
                    Else


                        ' Typewriter effect on the UI thread: 62 characters at 40 ms each block
                        ' the form for about 2.5 seconds. Refresh repaints the label because no
                        ' messages are processed during Sleep. The text is appended to whatever
                        ' lbl_notif already shows.
                        Dim txt_notif As String = "Une mise-à-jour est disponible... Cliquez pour la télécharger."
                        ' The sound loops in the background for the whole animation and is stopped
                        ' right after it.
                        My.Computer.Audio.Play(My.Resources.message, AudioPlayMode.BackgroundLoop)
                        Dim le_text() As Char = txt_notif.ToCharArray
                        For i As Integer = 0 To le_text.Length - 1
                            lbl_notif.Text = lbl_notif.Text + le_text(i)
                            Thread.Sleep(40)
                            lbl_notif.Refresh()
                        Next
                        My.Computer.Audio.Stop()
                        My.Settings.ajour = False
                    End If
                Catch

                End Try
            End If
        End If
    End Sub

    Private Sub lbl_notif_LinkClicked(ByVal sender As System.Object, _
                                      ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lbl_notif.LinkClicked
        ' S'affiche uniquement la version est différente de celle en ligne
        ' Shown only when the online version differs; opens the download page on the configured
        ' server.
        ouvrir_page("http://" + My.Settings.serveur +
        "/index.php?get=jeux&section=dw&article=PFrequency.htm")
    End Sub

#End Region


    Private Sub PictureBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles PictureBox3.Click
        ' The executable is taken from the application folder, whatever the working directory. The
        ' "/" keeps the path whole under Mono, where the new instance then finds its .config.
        System.Diagnostics.Process.Start(My.Application.Info.DirectoryPath + "/PFrequency v4T.exe")
        ' Closing this form after starting the new process makes the click act as a restart.
        Me.Close()
    End Sub

    Private Sub PictureBox3_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles PictureBox3.MouseEnter
        PictureBox3.Image = My.Resources.activ_refresh
        ToolTip1.SetToolTip(PictureBox3, "Redémarrer")

    End Sub

    Private Sub PictureBox3_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles PictureBox3.MouseLeave
        PictureBox3.Image = My.Resources.inactiv_refresh
    End Sub

    Private Sub ajout_pf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles ajout_pf.Click
        ' The action is set before ShowDialog so the dialog opens in add mode. Dispose afterwards
        ' means the next use of PFProperty gets a freshly created default form.
        PFProperty.action = ("add")
        PFProperty.ShowDialog()
        PFProperty.Dispose()
    End Sub

    Private Sub ModifierUnePlateformeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles ModifierUnePlateformeToolStripMenuItem.Click

        ' The default caption means no row was double-clicked into T1, so the help dialog opens
        ' with request "modif" instead.
        If ModifierUnePlateformeToolStripMenuItem.Text = "Modifier un objet" Then
            Aide.req = "modif"
            Aide.ShowDialog()
            Aide.Dispose()
        Else
            ' "=> X | Y | … | " becomes "X | Y | … | ". Splitting gives fields 0 to 11 plus an
            ' empty 13th element from the trailing separator.
            Dim lignette As String = Mid(T1.Text, 4)
            Dim ligne_defaite() As String = Split(lignette, " | ")

            With PFProperty
                .txb_plateforme.Text = ligne_defaite(0)
                .txb_type.Text = ligne_defaite(1)
                .txb_pays.Text = ligne_defaite(2)
                .txb_entity.Text = ligne_defaite(3)
                .txb_F1.Text = ligne_defaite(4)
                .Txb_F2.Text = ligne_defaite(5)
                .txb_F3.Text = ligne_defaite(6)
                .txb_F4.Text = ligne_defaite(7)
                .txb_F5.Text = ligne_defaite(8)
                .Txb_Pale.Text = ligne_defaite(9)
                .txb_tpk.Text = ligne_defaite(10)
                .txb_active_int.Text = ligne_defaite(11)

                .action = ("edit")
                ' pf gets the whole row text, with the leading "=> " removed, alongside the
                ' separate field values.
                .pf = (lignette)
                .ShowDialog()
                .Dispose()
            End With

        End If
    End Sub

    Private Sub Supprimer_plateforme_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles Supprimer_plateforme.Click

        ' As for edit: the default caption sends the user to help with request "supprime".
        If Supprimer_plateforme.Text = "Supprimer un objet" Then
            Aide.req = "supprime"
            Aide.ShowDialog()
            Aide.Dispose()
        Else
            Dim lignette As String = Mid(T1.Text, 4)
            Dim ligne_defaite() As String = Split(lignette, " | ")

            With PFProperty
                .txb_plateforme.Text = ligne_defaite(0)
                .txb_type.Text = ligne_defaite(1)
                .txb_pays.Text = ligne_defaite(2)
                .txb_entity.Text = ligne_defaite(3)
                .txb_F1.Text = ligne_defaite(4)
                .Txb_F2.Text = ligne_defaite(5)
                .txb_F3.Text = ligne_defaite(6)
                .txb_F4.Text = ligne_defaite(7)
                .txb_F5.Text = ligne_defaite(8)
                .Txb_Pale.Text = ligne_defaite(9)
                .txb_tpk.Text = ligne_defaite(10)
                .txb_active_int.Text = ligne_defaite(11)

                ' Delete loads the same twelve fields and the row text, and changes only the
                ' action.
                .action = ("delete")
                .pf = (lignette)
                .ShowDialog()
                .Dispose()
            End With
        End If
    End Sub

    ''' <summary>
    ''' Runs on both MouseUp and ValueChanged. Each branch re-raises the work of the control named
    ''' in last_freq, so that control's output follows the new tolerance. An empty last_freq does
    ''' nothing.
    ''' </summary>
    Private Sub tolerence_MouseUp(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles tolerence.MouseUp, tolerence.ValueChanged
        If My.Settings.last_freq <> "" Then
            Dim last_f_txb As String = My.Settings.last_freq

            If last_f_txb = "txb_rem_F1" Then
                ' Appending a space and cutting it off sets Text twice, so TextChanged fires twice
                ' and the box ends with its original text: "1200" becomes "1200 " and then "1200"
                ' again.
                txb_rem_F1.Text = txb_rem_F1.Text + " "
                txb_rem_F1.Text = (Mid(txb_rem_F1.Text, 1, txb_rem_F1.Text.Length - 1))

            ElseIf last_f_txb = "txb_rem_F2" Then
                Txb_rem_F2.Text = Txb_rem_F2.Text + " "
                Txb_rem_F2.Text = (Mid(Txb_rem_F2.Text, 1, Txb_rem_F2.Text.Length - 1))


            ElseIf last_f_txb = "txb_rem_F3" Then
                txb_rem_F3.Text = txb_rem_F3.Text + " "
                txb_rem_F3.Text = (Mid(txb_rem_F3.Text, 1, txb_rem_F3.Text.Length - 1))

            ElseIf last_f_txb = "btn_rem" Then
                ' For the button entries, PerformClick reruns that button's Click handler.
                btn_rem.PerformClick()

            ElseIf last_f_txb = "txb_coque_F2" Then
                txb_coque_F2.Text = txb_coque_F2.Text + " "
                txb_coque_F2.Text = (Mid(txb_coque_F2.Text, 1, txb_coque_F2.Text.Length - 1))

            ElseIf last_f_txb = "txb_coque_F3" Then
                txb_coque_F3.Text = txb_coque_F3.Text + " "
                txb_coque_F3.Text = (Mid(txb_coque_F3.Text, 1, txb_coque_F3.Text.Length - 1))

            ElseIf last_f_txb = "btn_coque" Then
                btn_coque.PerformClick()

            ElseIf last_f_txb = "txb_sph_F4" Then
                txb_sph_F4.Text = txb_sph_F4.Text + " "
                txb_sph_F4.Text = (Mid(txb_sph_F4.Text, 1, txb_sph_F4.Text.Length - 1))

            ElseIf last_f_txb = "txb_sph_F5" Then
                txb_sph_F5.Text = txb_sph_F5.Text + " "
                txb_sph_F5.Text = (Mid(txb_sph_F5.Text, 1, txb_sph_F5.Text.Length - 1))

            ElseIf last_f_txb = "btn_sph" Then
                btn_sph.PerformClick()

            End If
        End If

    End Sub

    ''' <summary>
    ''' Column 3 holds the category letter: N here, S and A below, anything else in chx_autr. Rows
    ''' are recoloured, never removed. Unchecked turns matching rows black and the box red; checked
    ''' turns both white.
    ''' </summary>
    Private Sub chx_surf_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles chx_surf.CheckedChanged

        If chx_surf.Checked = False Then
            For i As Integer = lstv_platform.Items.Count - 1 To 0 Step -1
                If lstv_platform.Items(i).SubItems(3).Text = "N" Then
                    lstv_platform.Items(i).ForeColor = Color.Black
                End If
            Next
            chx_surf.ForeColor = Color.Red
        Else
            For i As Integer = (lstv_platform.Items.Count - 1) To 0 Step -1
                If lstv_platform.Items(i).SubItems(3).Text = "N" Then
                    lstv_platform.Items(i).ForeColor = Color.White
                End If
            Next
            chx_surf.ForeColor = Color.White
        End If
    End Sub

    Private Sub chx_subs_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles chx_subs.CheckedChanged

        If chx_subs.Checked = False Then
            For i As Integer = (lstv_platform.Items.Count - 1) To 0 Step -1
                If lstv_platform.Items(i).SubItems(3).Text = "S" Then
                    lstv_platform.Items(i).ForeColor = Color.Black
                End If
            Next
            chx_subs.ForeColor = Color.Red
        Else
            For i As Integer = (lstv_platform.Items.Count - 1) To 0 Step -1
                If lstv_platform.Items(i).SubItems(3).Text = "S" Then
                    lstv_platform.Items(i).ForeColor = Color.White
                End If
            Next
            chx_subs.ForeColor = Color.White
        End If
    End Sub

    Private Sub chx_torp_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles chx_torp.CheckedChanged

        If chx_torp.Checked = False Then
            For i As Integer = (lstv_platform.Items.Count - 1) To 0 Step -1
                If lstv_platform.Items(i).SubItems(3).Text = "A" Then
                    lstv_platform.Items(i).ForeColor = Color.Black
                End If
            Next
            chx_torp.ForeColor = Color.Red
        Else
            For i As Integer = (lstv_platform.Items.Count - 1) To 0 Step -1
                If lstv_platform.Items(i).SubItems(3).Text = "A" Then
                    lstv_platform.Items(i).ForeColor = Color.White
                End If
            Next
            chx_torp.ForeColor = Color.White
        End If
    End Sub

    ''' <summary>
    ''' "Other" means any category except A, S and N, including an empty column.
    ''' </summary>
    Private Sub chx_autr_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles chx_autr.CheckedChanged

        If chx_autr.Checked = False Then
            For i As Integer = (lstv_platform.Items.Count - 1) To 0 Step -1
                If (lstv_platform.Items(i).SubItems(3).Text <> "A") And
                   (lstv_platform.Items(i).SubItems(3).Text <> "S") And
                   (lstv_platform.Items(i).SubItems(3).Text <> "N") Then

                    lstv_platform.Items(i).ForeColor = Color.Black
                End If
            Next
            chx_autr.ForeColor = Color.Red
        Else
            For i As Integer = (lstv_platform.Items.Count - 1) To 0 Step -1

                If (lstv_platform.Items(i).SubItems(3).Text <> "A") And
                   (lstv_platform.Items(i).SubItems(3).Text <> "S") And
                   (lstv_platform.Items(i).SubItems(3).Text <> "N") Then

                    lstv_platform.Items(i).ForeColor = Color.White
                End If
            Next
            chx_autr.ForeColor = Color.White
        End If
    End Sub

    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles PictureBox4.Click

        ' Only the active tracker is cleared. An empty tracker 1 gives edit and delete their
        ' default captions back, so that they show help again.
        If Rdb1.Checked = True Then
            ' Resetting both captions makes the next edit or delete open the help dialog.
            T1.Text = ""
            ModifierUnePlateformeToolStripMenuItem.Text = "Modifier un objet"
            Supprimer_plateforme.Text = "Supprimer un objet"
        End If

        If RdB2.Checked = True Then
            T2.Text = ""
        End If

    End Sub

    Private Sub PictureBox4_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles PictureBox4.MouseEnter

        If Rdb1.Checked = True Then
            ' tracker holds the active tracker's number for the tooltip text below.
            tracker = ("1")
        Else
            tracker = ("2")
        End If

        PictureBox4.Image = My.Resources.clear
        ToolTip1.SetToolTip(PictureBox4, "Nettoyer le tracker n°" + tracker)

    End Sub

    Private Sub PictureBox1_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles PictureBox1.MouseEnter
        ToolTip1.SetToolTip(PictureBox1, "Accéder à l'aide")
        PictureBox1.Image = My.Resources.aide1
    End Sub

    Private Sub PictureBox4_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles PictureBox4.MouseLeave
        PictureBox4.Image = My.Resources.inactive_clear
    End Sub

    Private Sub OPTIONS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OPTIONS.Click


    End Sub


    Private Sub lbl_ver_bdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles lbl_ver_bdd.Click


    End Sub


    ''' <summary>
    ''' Double-clicking the database version label is the only shown way to reveal the server field.
    ''' </summary>
    Private Sub lbl_ver_bdd_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles lbl_ver_bdd.DoubleClick
        txb_server.Visible = True
        btn_valide_sever.Visible = True
        txb_server.Text = My.Settings.serveur
    End Sub

    Private Sub AProposDePFrequencyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles AProposDePFrequencyToolStripMenuItem.Click
        APropos.ShowDialog()
        ' Disposing after the modal dialog closes means the next open starts from a new default
        ' form.
        APropos.Dispose()
    End Sub

    Private Sub itm_maj_auto_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles itm_maj_auto.CheckedChanged
        ' The setting follows the menu check. The update icon shows only while automatic checking
        ' is off.
        If itm_maj_auto.Checked = True Then
            My.Settings.maj = True
            itm_maj_auto.Image = Nothing
        Else
            My.Settings.maj = False
            itm_maj_auto.Image = My.Resources.bdd_update
        End If
    End Sub

    Private Sub OPTIONSToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub AfficherLesDrapeauxToolStripMenuItem_Click(ByVal sender As System.Object,
                                                           ByVal e As System.EventArgs)
    End Sub

    Private Sub drapeau_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles drapeau.Click
    End Sub

    Private Sub itm_maj_auto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles itm_maj_auto.Click
    End Sub

    Private Sub PictureBox1_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles PictureBox1.MouseLeave
        PictureBox1.Image = My.Resources.inactive_aide
    End Sub

    Private Sub lstv_platform_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles lstv_platform.SelectedIndexChanged
    End Sub
End Class
