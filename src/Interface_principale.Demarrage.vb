' Sets up the main window: the constructor loads the semicolon-separated platform database from
' pfrequency.csv into plateformes, or ends the application if the file is absent. Load triggers
' the btn_all_pf click, then sets the title, the version label, the strip colours, and the flag
' and update indicators from My.Settings. Each edit of txb_plateforme clears the frequency boxes
' to "-", refills lstv_platform with the rows whose first field contains the typed text, and then
' calls result(). The mouse handlers swap colours on hover for the buttons and the menu strip.
Partial Public Class Interface_principale
    Inherits System.Windows.Forms.Form

    Public Sub New()
        nbre_verif_maj = 0
        InitializeComponent()
        ' The relative path is resolved against the current working directory, not necessarily the
        ' executable's folder.
        If System.IO.File.Exists("pfrequency.csv") Then
            plateformes = System.IO.File.ReadAllLines("pfrequency.csv")
        Else
            ' End stops the process right after the message box closes, so the form never opens
            ' without data.
            MsgBox("Une erreur critique est survenue. La base de données semble absente de la racine de PFrequency.", MsgBoxStyle.Critical, "Erreur")
            End
        End If
    End Sub

    Private Sub btn_all_pf_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_all_pf.MouseEnter
        ' Hover inverts the scheme to dark green ARGB(255,0,34,0) text on lime. MouseLeave puts
        ' the colours back.
        btn_all_pf.ForeColor = Color.FromArgb(255, 0, 34, 0)
        btn_all_pf.BackColor = Color.Lime
    End Sub

    Private Sub btn_all_pf_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_all_pf.MouseLeave
        btn_all_pf.ForeColor = Color.DarkGreen
        btn_all_pf.BackColor = Color.FromArgb(255, 0, 34, 0)
    End Sub


    Private Sub btn__coque_mouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_coque.MouseEnter
        btn_coque.ForeColor = Color.FromArgb(255, 0, 34, 0)
        btn_coque.BackColor = Color.Lime
    End Sub

    Private Sub btn__coque_mouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_coque.MouseLeave
        btn_coque.ForeColor = Color.DarkGreen
        btn_coque.BackColor = Color.FromArgb(255, 0, 34, 0)
    End Sub

    Private Sub btn_sph_mouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_sph.MouseEnter
        btn_sph.ForeColor = Color.FromArgb(255, 0, 34, 0)
        btn_sph.BackColor = Color.Lime
    End Sub

    Private Sub btn_sph_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_sph.MouseLeave
        btn_sph.ForeColor = Color.DarkGreen
        btn_sph.BackColor = Color.FromArgb(255, 0, 34, 0)
    End Sub

    Private Sub btn_rem_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_rem.MouseEnter
        btn_rem.ForeColor = Color.FromArgb(255, 0, 34, 0)
        btn_rem.BackColor = Color.Lime
    End Sub

    Private Sub btn_rem_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_rem.MouseLeave
        btn_rem.ForeColor = Color.DarkGreen
        btn_rem.BackColor = Color.FromArgb(255, 0, 34, 0)
    End Sub

    Private Sub AProposDeToolStripMenuItem_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles AProposDeToolStripMenuItem.MouseLeave
        ' This recolours the text of the whole MenuStrip1, not just this item.
        MenuStrip1.ForeColor = Color.Silver
    End Sub

    Private Sub AProposDeToolStripMenuItem_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles AProposDeToolStripMenuItem.MouseEnter
        MenuStrip1.ForeColor = Color.Black
    End Sub

    Private Sub OPTIONS_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles OPTIONS.MouseEnter
        MenuStrip1.ForeColor = Color.Black
    End Sub

    Private Sub OPTIONS_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles OPTIONS.MouseLeave
        MenuStrip1.ForeColor = Color.Silver
    End Sub

    Private Sub Interface_principale_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        'Chargement de l'interface
        btn_all_pf.PerformClick()
        ' The last frequency setting is cleared on every launch.
        My.Settings.last_freq = ""
        Me.Text = My.Application.Info.Title & " - Build " & My.Application.Info.Version.Build

        ' This reads lstv_platform item 0, so the list must already hold at least one row from the
        ' click above.
        lbl_ver_bdd.Text = My.Application.Info.ProductName & vbNewLine & "Build " & My.Application.Info.Version.Build & vbNewLine & "Base de données:" & lstv_platform.Items.Item(0).Text

        StatusStrip1.BackColor = BackColor
        MenuStrip1.BackColor = Me.BackColor
        MenuStrip1.ForeColor = Color.White

        OPTIONS.BackColor = Me.BackColor
        AProposDeToolStripMenuItem.BackColor = Me.BackColor

        drapeau.Checked = My.Settings.affiche_drapeau

        'Notifcation MàJ
        itm_maj_auto.Checked = My.Settings.maj
        ' The random index falls in 0 to Count-1. For example, with 5 images it is 0 to 4.
        If My.Settings.affiche_drapeau = False Then
            Dim nbre_drapeau As Integer = ImageList1.Images.Count
            Dim Num_Drapeau As New Random
            Dim nbre_aleatoire As Integer = Num_Drapeau.Next(0, nbre_drapeau)
            drapeau.Image = ImageList1.Images.Item(nbre_aleatoire)
        End If

        If My.Settings.maj = False Then
            itm_maj_auto.Image = My.Resources.bdd_update
        End If

    End Sub

    Private Sub txb_plateforme_MouseClick(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles txb_plateforme.MouseClick

        ' Selecting everything on click lets the next keystroke replace the whole query.
        Me.txb_plateforme.SelectAll()
    End Sub

    Private Sub txb_plateforme_TextChanged(sender As System.Object, e As System.EventArgs) Handles txb_plateforme.TextChanged
        ' The boxes are reset first so that values from the previous selection do not stay on
        ' screen while the list is rebuilt.
        txb_rem_F1.Text = "-"
        Txb_rem_F2.Text = "-"
        txb_rem_F3.Text = "-"
        txb_coque_F2.Text = "-"
        txb_coque_F3.Text = "-"
        txb_sph_F4.Text = "-"
        txb_sph_F5.Text = "-"
        lstv_platform.Items.Clear()
        ' If a row has fewer than 12 fields, indexing throws. The empty Catch then ends the whole
        ' loop, keeping the rows already added and skipping the rest.
        Try
            For i As Integer = 0 To plateformes.Length - 1
                Dim soussplist() As String = Split(plateformes(i), ";")
                ' Only the query is uppercased, and Contains is case-sensitive. Typing "ab"
                ' matches "XABY" but not "xaby". An empty query matches every row.
                If soussplist(0).Contains(txb_plateforme.Text.ToUpper) Then
                    Dim lvi As ListViewItem = lstv_platform.Items.Add(soussplist(0))
                    ' Fields 1 to 11 become subitems, in file order, after the name column.
                    For j As Integer = 1 To 11
                        lvi.SubItems.Add(soussplist(j))
                    Next
                End If
            Next
        Catch
        End Try
        ' result() runs even when the loop stopped early on a short row.
        result()
    End Sub

End Class
