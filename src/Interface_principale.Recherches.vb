' Filters a list of platforms and shows the matches in lstv_platform. Each platform is one
' semicolon-separated line in plateformes, and it matches when one or more frequency values typed
' into text boxes fall within the tolerance spinner's value. Every search clears the list, refills
' it with the matching rows and then calls result, which writes the total and a count per type
' letter into the labels. The single-field searches run on each text change, and most of them
' record their box name in My.Settings.last_freq. The grouped buttons first set the other boxes to
' "-", which makes those boxes' handlers stop silently, and then search on two or three fields
' together. A separate handler computes the bearing of an azimuth mirrored about a heading.
Partial Public Class Interface_principale
    Inherits System.Windows.Forms.Form

#Region "modification ID ET FREQUENCE"


    ''' <summary>
    ''' Lists every platform without filtering. Each "-" assignment that changes a box's text runs
    ''' that box's TextChanged handler, which clears the list and stops at CInt("-"). The list is
    ''' cleared again afterwards, so only the full listing below remains.
    ''' </summary>
    Private Sub btn_all_pf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_all_pf.Click
        txb_plateforme.Text = "-"
        txb_rem_F1.Text = "-"
        Txb_rem_F2.Text = "-"
        txb_rem_F3.Text = "-"
        txb_coque_F2.Text = "-"
        txb_coque_F3.Text = "-"
        txb_sph_F4.Text = "-"
        txb_sph_F5.Text = "-"
        Txb_Pale.Text = "-"
        txb_active_int.Text = "-"
        Me.lstv_platform.Items.Clear()

        Try
            ' Each line needs at least 12 fields: field 0 fills the first column and fields 1 to
            ' 11 become sub-items. A shorter line throws, the empty Catch ends the loop, and the
            ' rows already added stay in the list.
            For i As Integer = 0 To plateformes.Length - 1 Step 1
                Dim data As String() = Split(plateformes(i), ";")
                Dim ligne As ListViewItem = lstv_platform.Items.Add(data(0))
                For j As Integer = 1 To 11 Step 1
                    ligne.SubItems.Add(data(j))
                Next
            Next
        Catch
        End Try
        result()
    End Sub

    ' recherche par rem f1

    Private Sub txb_rem_F1_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txb_rem_F1.MouseClick
        ' Selecting the whole text on click lets the next keystrokes replace the old value, which
        ' immediately starts a new search.
        txb_rem_F1.SelectAll()
    End Sub

    ''' <summary>
    ''' A row matches when the typed value lies within the tolerance of field 4, on either side. A
    ''' "-", an empty box or other non-numeric text throws at CInt, so the list stays empty and
    ''' result reports zero.
    ''' </summary>
    Private Sub txb_rem_F1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txb_rem_F1.TextChanged
        My.Settings.last_freq = "txb_rem_F1"
        Me.lstv_platform.Items.Clear()
        Try
            Dim an_rem_f1 As Integer = CInt(txb_rem_F1.Text)
            Dim tol_f1 As Decimal = tolerence.Value
            For i As Integer = 0 To plateformes.Length - 1 Step 1
                Dim data As String() = plateformes(i).Split(";")
                ' The first And pair tests the range below field 4 and the second tests the range
                ' above it. Mixing the field text with the Decimal tolerance makes it numeric, and
                ' CInt rounds each bound. With tolerance 2.5 and field "120", the bounds are 117.5
                ' and 122.5, which round to 118 and 122, so entries from 118 through 122 match.
                If an_rem_f1 >= CInt(data(4) - tol_f1) And an_rem_f1 <= CInt(data(4)) Or an_rem_f1 >= CInt(data(4)) And an_rem_f1 <= CInt(data(4) + tol_f1) Then
                    Dim ligne As ListViewItem = lstv_platform.Items.Add(data(0))
                    For j As Integer = 1 To 11 Step 1
                        ligne.SubItems.Add(data(j))
                    Next
                End If
            Next
        Catch
        End Try
        result()
    End Sub
    ' recherche par rem f2

    Private Sub Txb_rem_F2_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Txb_rem_F2.MouseClick
        Txb_rem_F2.SelectAll()
    End Sub

    ''' <summary>
    ''' Runs the same either-side tolerance test as the F1 search, but on field 5.
    ''' </summary>
    Private Sub Txb_rem_F2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txb_rem_F2.TextChanged
        My.Settings.last_freq = "txb_rem_F2"
        Me.lstv_platform.Items.Clear()
        Try
            Dim an_rem_f2 As Integer = CInt(Txb_rem_F2.Text)
            Dim tol_f2 As Decimal = tolerence.Value
            For i As Integer = 0 To plateformes.Length - 1 Step 1
                Dim data As String() = plateformes(i).Split(";")
                If an_rem_f2 >= CInt(data(5) - tol_f2) And an_rem_f2 <= CInt(data(5)) Or an_rem_f2 >= CInt(data(5)) And an_rem_f2 <= CInt(data(5) + tol_f2) Then
                    Dim ligne As ListViewItem = lstv_platform.Items.Add(data(0))
                    For j As Integer = 1 To 11 Step 1
                        ligne.SubItems.Add(data(j))
                    Next
                End If
            Next
        Catch
        End Try
        result()
    End Sub

    ' recherche par rem f3

    Private Sub txb_rem_F3_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txb_rem_F3.MouseClick
        txb_rem_F3.SelectAll()
    End Sub

    ''' <summary>
    ''' Runs the same tolerance test on field 6.
    ''' </summary>
    Private Sub txb_rem_F3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txb_rem_F3.TextChanged
        My.Settings.last_freq = "txb_rem_F3"
        Me.lstv_platform.Items.Clear()
        Try
            Dim an_rem_f3 As Integer = CInt(txb_rem_F3.Text)
            Dim tol_f3 As Decimal = tolerence.Value
            For i As Integer = 0 To plateformes.Length - 1 Step 1
                Dim data As String() = plateformes(i).Split(";")
                If an_rem_f3 >= CInt(data(6) - tol_f3) And an_rem_f3 <= CInt(data(6)) Or an_rem_f3 >= CInt(data(6)) And an_rem_f3 <= CInt(data(6) + tol_f3) Then
                    Dim ligne As ListViewItem = lstv_platform.Items.Add(data(0))
                    For j As Integer = 1 To 11 Step 1
                        ligne.SubItems.Add(data(j))
                    Next
                End If
            Next
        Catch
        End Try
        result()
    End Sub

    ' recherche par sph f4

    Private Sub txb_sph_F4_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txb_sph_F4.MouseClick
        txb_sph_F4.SelectAll()
    End Sub

    ''' <summary>
    ''' Runs the same tolerance test on field 7. It first resets the Pale and active-int boxes to
    ''' "-". Their handlers clear the list before this one refills it.
    ''' </summary>
    Private Sub txb_sph_F4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txb_sph_F4.TextChanged
        My.Settings.last_freq = "txb_sph_F4"
        Txb_Pale.Text = "-"
        txb_active_int.Text = "-"
        Me.lstv_platform.Items.Clear()
        Try
            Dim an_sph_f4 As Integer = CInt(txb_sph_F4.Text)
            Dim tol_f4 As Decimal = tolerence.Value
            For i As Integer = 0 To plateformes.Length - 1 Step 1
                Dim data As String() = plateformes(i).Split(";")
                If an_sph_f4 >= CInt(data(7) - tol_f4) And an_sph_f4 <= CInt(data(7)) Or an_sph_f4 >= CInt(data(7)) And an_sph_f4 <= CInt(data(7) + tol_f4) Then
                    Dim ligne As ListViewItem = lstv_platform.Items.Add(data(0))
                    For j As Integer = 1 To 11 Step 1
                        ligne.SubItems.Add(data(j))
                    Next
                End If
            Next
        Catch
        End Try
        result()
    End Sub
    ' recherche par sph f5

    Private Sub txb_sph_F5_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txb_sph_F5.MouseClick
        txb_sph_F5.SelectAll()
    End Sub

    ''' <summary>
    ''' Runs the same tolerance test on field 8.
    ''' </summary>
    Private Sub txb_sph_F5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txb_sph_F5.TextChanged
        My.Settings.last_freq = "txb_sph_F5"
        Me.lstv_platform.Items.Clear()
        Try
            Dim an_sph_f5 As Integer = CInt(txb_sph_F5.Text)
            Dim tol_f5 As Decimal = tolerence.Value
            For i As Integer = 0 To plateformes.Length - 1 Step 1
                Dim data As String() = plateformes(i).Split(";")
                If an_sph_f5 >= CInt(data(8) - tol_f5) And an_sph_f5 <= CInt(data(8)) Or an_sph_f5 >= CInt(data(8)) And an_sph_f5 <= CInt(data(8) + tol_f5) Then
                    Dim ligne As ListViewItem = lstv_platform.Items.Add(data(0))
                    For j As Integer = 1 To 11 Step 1
                        ligne.SubItems.Add(data(j))
                    Next
                End If
            Next
        Catch
        End Try
        result()
    End Sub
    ' recherche par coque f2

    Private Sub txb_coque_F2_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txb_coque_F2.MouseClick
        txb_coque_F2.SelectAll()
    End Sub

    ''' <summary>
    ''' Compares against field 5, the same column the F2 search above reads, using the same
    ''' tolerance test.
    ''' </summary>
    Private Sub txb_coque_F2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txb_coque_F2.TextChanged
        My.Settings.last_freq = "txb_coque_F2"
        Me.lstv_platform.Items.Clear()
        Try
            Dim an_coq_f2 As Integer = CInt(txb_coque_F2.Text)
            Dim tol_coq_f2 As Decimal = tolerence.Value
            For i As Integer = 0 To plateformes.Length - 1 Step 1
                Dim data As String() = plateformes(i).Split(";")
                If an_coq_f2 >= CInt(data(5) - tol_coq_f2) And an_coq_f2 <= CInt(data(5)) Or an_coq_f2 >= CInt(data(5)) And an_coq_f2 <= CInt(data(5) + tol_coq_f2) Then
                    Dim ligne As ListViewItem = lstv_platform.Items.Add(data(0))
                    For j As Integer = 1 To 11 Step 1
                        ligne.SubItems.Add(data(j))
                    Next
                End If
            Next
        Catch
        End Try
        result()
    End Sub

    ' recherche par C3.

    Private Sub txb_coque_F3_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txb_coque_F3.MouseClick
        txb_coque_F3.SelectAll()
    End Sub

    ''' <summary>
    ''' Compares against field 6, the same column the F3 search reads, using the same tolerance
    ''' test.
    ''' </summary>
    Private Sub txb_coque_F3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txb_coque_F3.TextChanged
        My.Settings.last_freq = "txb_coque_F3"
        Me.lstv_platform.Items.Clear()
        Try
            Dim an_coq_f3 As Integer = CInt(txb_coque_F3.Text)
            Dim tol_coq_f3 As Decimal = tolerence.Value
            For i As Integer = 0 To plateformes.Length - 1 Step 1
                Dim data As String() = plateformes(i).Split(";")
                If an_coq_f3 >= CInt(data(6) - tol_coq_f3) And an_coq_f3 <= CInt(data(6)) Or an_coq_f3 >= CInt(data(6)) And an_coq_f3 <= CInt(data(6) + tol_coq_f3) Then
                    Dim ligne As ListViewItem = lstv_platform.Items.Add(data(0))
                    For j As Integer = 1 To 11 Step 1
                        ligne.SubItems.Add(data(j))
                    Next
                End If
            Next
        Catch
        End Try
        result()
    End Sub

    ' recherche par frequence active int

    Private Sub txb_active_int_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txb_active_int.MouseClick
        txb_active_int.SelectAll()
    End Sub

    ''' <summary>
    ''' Runs the same tolerance test on field 11. Unlike most single-field searches, it leaves
    ''' My.Settings.last_freq unchanged.
    ''' </summary>
    Private Sub txb_active_int_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txb_active_int.TextChanged
        Me.lstv_platform.Items.Clear()
        Try
            Dim F_act_Int As Integer = CInt(txb_active_int.Text)
            Dim tol_f_act_int As Decimal = tolerence.Value
            For i As Integer = 0 To plateformes.Length - 1 Step 1
                Dim data As String() = plateformes(i).Split(";")
                If F_act_Int >= CInt(data(11) - tol_f_act_int) And F_act_Int <= CInt(data(11)) Or F_act_Int >= CInt(data(11)) And F_act_Int <= CInt(data(11) + tol_f_act_int) Then
                    Dim ligne As ListViewItem = lstv_platform.Items.Add(data(0))
                    For j As Integer = 1 To 11 Step 1
                        ligne.SubItems.Add(data(j))
                    Next
                End If
            Next
        Catch
        End Try
        result()
    End Sub
    ' recherche par words selon position des pales

    Private Sub Txb_Pale_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Txb_Pale.MouseClick
        Txb_Pale.SelectAll()
    End Sub

    ''' <summary>
    ''' Matches exactly on field 9, whatever the tolerance. The field is read as a Double and
    ''' rounded by CInt, so "2.4" matches an entry of 2 and "2.6" matches an entry of 3. Like the
    ''' active-int search, it does not touch last_freq.
    ''' </summary>
    Private Sub Txb_Pale_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txb_Pale.TextChanged
        Me.lstv_platform.Items.Clear()
        Try
            Dim enga_pale As Integer = CInt(Txb_Pale.Text)
            Dim tol_enga_pale As Decimal = tolerence.Value
            For i As Integer = 0 To plateformes.Length - 1 Step 1
                Dim data As String() = plateformes(i).Split(";")
                If enga_pale = CInt(CDbl(data(9))) Then
                    Dim ligne As ListViewItem = lstv_platform.Items.Add(data(0))
                    For j As Integer = 1 To 11 Step 1
                        ligne.SubItems.Add(data(j))
                    Next
                End If
            Next
        Catch
        End Try
        result()
    End Sub

#End Region

#Region "renseignement multiple"


    ''' <summary>
    ''' A row is listed only when all three values fall within tolerance at once: F1 on field 4, F2
    ''' on field 5 and F3 on field 6. A "-" left in any of the three boxes throws at its CInt, so
    ''' the list stays empty.
    ''' </summary>
    Private Sub btn_rem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_rem.Click
        txb_sph_F4.Text = "-"
        txb_sph_F5.Text = "-"
        txb_coque_F2.Text = "-"
        txb_coque_F3.Text = "-"
        txb_active_int.Text = "-"
        Txb_Pale.Text = "-"

        ' This is written after the "-" assignments because several of the handlers they trigger
        ' store their own box name here. This order leaves "btn_rem" as the final value.
        My.Settings.last_freq = "btn_rem"

        Me.lstv_platform.Items.Clear()
        Try
            Dim an_rem_f1 As Integer = CInt(txb_rem_F1.Text)
            Dim an_rem_f2 As Integer = CInt(Txb_rem_F2.Text)
            Dim an_rem_f3 As Integer = CInt(txb_rem_F3.Text)

            Dim tol_rem As Decimal = tolerence.Value
            For i As Integer = 0 To plateformes.Length - 1 Step 1
                Dim data As String() = plateformes(i).Split(";")
                ' Each parenthesised group is the same either-side tolerance test used by the
                ' single-field searches. The And between the groups requires all three to hold.
                If (an_rem_f1 >= CInt(data(4) - tol_rem) And an_rem_f1 <= CInt(data(4)) Or an_rem_f1 >= CInt(data(4)) And an_rem_f1 <= CInt(data(4) + tol_rem)) And (an_rem_f2 >= CInt(data(5) - tol_rem) And an_rem_f2 <= CInt(data(5)) Or an_rem_f2 >= CInt(data(5)) And an_rem_f2 <= CInt(data(5) + tol_rem)) And (an_rem_f3 >= CInt(data(6) - tol_rem) And an_rem_f3 <= CInt(data(6)) Or an_rem_f3 >= CInt(data(6)) And an_rem_f3 <= CInt(data(6) + tol_rem)) Then
                    Dim ligne As ListViewItem = lstv_platform.Items.Add(data(0))
                    For j As Integer = 1 To 11 Step 1
                        ligne.SubItems.Add(data(j))
                    Next
                End If
            Next
        Catch
        End Try
        result()
    End Sub

    ''' <summary>
    ''' Lists the rows whose fields 5 and 6 are both within tolerance of the two hull values. The
    ''' other boxes are blanked first, and last_freq is set afterwards, for the same reason as in
    ''' btn_rem.
    ''' </summary>
    Private Sub btn_coque_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_coque.Click
        txb_rem_F1.Text = "-"
        Txb_rem_F2.Text = "-"
        txb_rem_F3.Text = "-"
        txb_sph_F4.Text = "-"
        txb_sph_F5.Text = "-"
        txb_active_int.Text = "-"
        Txb_Pale.Text = "-"
        My.Settings.last_freq = "btn_coque"
        Me.lstv_platform.Items.Clear()

        Dim an_coq_f2 As Integer
        Dim an_coq_f3 As Integer

        Try
            an_coq_f2 = CInt(txb_coque_F2.Text)
            an_coq_f3 = CInt(txb_coque_F3.Text)

            Dim tol_coq As Decimal = tolerence.Value
            For i As Integer = 0 To plateformes.Length - 1 Step 1
                Dim data As String() = plateformes(i).Split(";")
                If (an_coq_f2 >= CInt(data(5) - tol_coq) And an_coq_f2 <= CInt(data(5)) Or an_coq_f2 >= CInt(data(5)) And an_coq_f2 <= CInt(data(5) + tol_coq)) And (an_coq_f3 >= CInt(data(6) - tol_coq) And an_coq_f3 <= CInt(data(6)) Or an_coq_f3 >= CInt(data(6)) And an_coq_f3 <= CInt(data(6) + tol_coq)) Then
                    Dim ligne As ListViewItem = lstv_platform.Items.Add(data(0))
                    For j As Integer = 1 To 11 Step 1
                        ligne.SubItems.Add(data(j))
                    Next
                End If
            Next
        Catch
        End Try
        result()
    End Sub

    ''' <summary>
    ''' Lists the rows whose fields 7 and 8 are both within tolerance of the F4 and F5 values. The
    ''' other boxes are blanked first, and last_freq is then set to "btn_sph".
    ''' </summary>
    Private Sub btn_sph_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_sph.Click
        txb_rem_F1.Text = "-"
        Txb_rem_F2.Text = "-"
        txb_rem_F3.Text = "-"
        txb_coque_F2.Text = "-"
        txb_coque_F3.Text = "-"
        txb_active_int.Text = "-"
        Txb_Pale.Text = "-"
        My.Settings.last_freq = "btn_sph"
        Me.lstv_platform.Items.Clear()

        Dim an_sph_f4 As Integer
        Dim an_sph_f5 As Integer

        Try
            an_sph_f5 = CInt(txb_sph_F5.Text)
            an_sph_f4 = CInt(txb_sph_F4.Text)

            Dim tol_sph As Decimal = tolerence.Value
            For i As Integer = 0 To plateformes.Length - 1 Step 1
                Dim data As String() = plateformes(i).Split(";")
                If (an_sph_f4 >= CDbl(data(7) - tol_sph) And an_sph_f4 <= CInt(data(7)) Or an_sph_f4 >= CInt(data(7)) And an_sph_f4 <= CInt(data(7) + tol_sph)) And (an_sph_f5 >= CInt(data(8) - tol_sph) And an_sph_f5 <= CInt(data(8)) Or an_sph_f5 >= CInt(data(8)) And an_sph_f5 <= CInt(data(8) + tol_sph)) Then
                    Dim ligne As ListViewItem = lstv_platform.Items.Add(data(0))
                    For j As Integer = 1 To 11 Step 1
                        ligne.SubItems.Add(data(j))
                    Next
                End If
            Next
        Catch
        End Try
        result()
    End Sub
#End Region
    ' affichage du nombre de resultat 

    Public Sub result()

        ' Every search calls this once the list is rebuilt. It sets PFName to the row count, using
        ' the singular "Unité" for 0 or 1 and the plural above 1, and sets the four check-box
        ' captions to counts by type letter.
        Dim nbr_resultat As Integer = Me.lstv_platform.Items.Count
        Dim n_surface As Integer = 0
        Dim n_sous_marin As Integer = 0
        Dim n_torpille As Integer = 0

        Dim mot_unite As String = "Unité"

        If nbr_resultat > 1 Then mot_unite = "Unités"
        Me.PFName.Text = mot_unite & " (" & nbr_resultat & ")"


        ' selon le type 


        Try
            Dim entite As String = ""
            ' The type letter is the fourth cell (field 3 of the source line). If a row lacks that
            ' cell, it throws, the empty Catch ends the count, and every row not yet counted falls
            ' into Autre.
            For l As Integer = 0 To lstv_platform.Items.Count - 1
                entite = lstv_platform.Items(l).SubItems(3).Text
                Select Case entite
                    Case "N"
                        n_surface += 1
                    Case "A"
                        n_torpille += 1
                    Case "S"
                        n_sous_marin += 1
                End Select

            Next

        Catch

        End Try

        Dim s_sm As String = ""
        Dim s_surf As String = ""
        Dim s_torp As String = ""
        ' The "s" is added only for counts above 1, so a count of zero stays singular, as with
        ' mot_unite.
        If n_surface > 1 Then s_surf = "s"
        If n_sous_marin > 1 Then s_sm = "s"
        If n_torpille > 1 Then s_torp = "s"

        chx_surf.Text = "Surface" & s_surf & " (N) ..... " & n_surface
        chx_subs.Text = "Sous marin" & s_sm & " (S) .. " & n_sous_marin
        chx_torp.Text = "Torpille" & s_torp & " (A) .... " & n_torpille
        ' Autre is derived rather than counted. With 7 rows of which 3 are N, 2 are S and 1 is A,
        ' it shows 7 − 6 = 1, covering every other letter and any uncounted rows.
        chx_autr.Text = "Autre (?) .... " & nbr_resultat - (n_surface + n_sous_marin + n_torpille)
    End Sub

#Region "mir"

    ''' <summary>
    ''' Selecting all on click lets a new heading replace the old one in one typing pass.
    ''' </summary>
    Private Sub txb_mir_cap_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txb_mir_cap.MouseClick
        txb_mir_cap.SelectAll()
    End Sub

    ''' <summary>
    ''' Mirrors the azimuth about the heading: res = 2 × ref − azi, brought back into 0..359. It
    ''' runs only when the heading box changes, not when the azimuth box does. Non-numeric text in
    ''' either box throws, and the empty Catch leaves lbl_mir unchanged.
    ''' </summary>
    Private Sub txb_mir_cap_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txb_mir_cap.TextChanged
        ' Shadow half-width in degrees. An azimuth strictly less than 10 degrees from the heading
        ' shows "Ombre", so heading 100 with azimuth 91 to 109 is shadowed. The test does not wrap
        ' past 0/360, so heading 5 with azimuth 358 is not shadowed.
        Dim ombre As Integer = 10
        Try
            Dim ref_in As Integer = CInt(txb_mir_cap.Text)
            Dim azi_in As Integer = CInt(txb_mir_azi.Text)

            ' Writing "0" back into the box raises TextChanged again, so this handler reruns with
            ' heading 0 and the same azimuth.
            If (ref_in < 0 Or ref_in > 359) Then
                txb_mir_cap.Text = "0"
                Return
            End If

            ' An out-of-range azimuth resets the heading box, not the azimuth box. The handler
            ' returns before lbl_mir is written, so the label keeps its previous text.
            If (azi_in < 0 Or azi_in > 359) Then
                txb_mir_cap.Text = "0"
                Return
            End If

            ' ombre :

            If (azi_in < (ref_in + ombre) And azi_in > (ref_in - ombre)) Then
                lbl_mir.Text = "Ombre"
                Return
            End If

            Dim cal As Integer
            Dim res As Integer

            ' For example, heading 10 and azimuth 50 give cal −40 and res −30, which wraps to 330.
            ' Heading 300 and azimuth 100 give cal 200 and res 500, which wraps to 140.
            cal = ref_in - azi_in
            res = ref_in + cal


            ' Because both inputs were checked to lie in 0..359, res lies in −359..718, so a
            ' single add or subtract of 360 always lands it in 0..359.
            If res < 0 Then res += 360
            If res >= 360 Then res -= 360
            ' The bearing is always shown in three digits, so 70 is shown as "070" and 5 as "005".
            lbl_mir.Text = res.ToString("000")
        Catch
        End Try
    End Sub

#End Region

End Class
