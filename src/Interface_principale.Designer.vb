Partial Class Interface_principale
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.OPTIONS = New System.Windows.Forms.ToolStripMenuItem()
        Me.drapeau = New System.Windows.Forms.ToolStripMenuItem()
        Me.BDD = New System.Windows.Forms.ToolStripMenuItem()
        Me.ajout_pf = New System.Windows.Forms.ToolStripMenuItem()
        Me.ModifierUnePlateformeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Supprimer_plateforme = New System.Windows.Forms.ToolStripMenuItem()
        Me.itm_maj_auto = New System.Windows.Forms.ToolStripMenuItem()
        Me.AProposDeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Aide_ = New System.Windows.Forms.ToolStripMenuItem()
        Me.AProposDePFrequencyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.YhjdtyhjetyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DhyjedtyhjdetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GthsrfhfToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.lstv_platform = New System.Windows.Forms.ListView()
        Me.PFName = New System.Windows.Forms.ColumnHeader()
        Me.Type = New System.Windows.Forms.ColumnHeader()
        Me.pays = New System.Windows.Forms.ColumnHeader()
        Me.X = New System.Windows.Forms.ColumnHeader()
        Me.F1 = New System.Windows.Forms.ColumnHeader()
        Me.F2 = New System.Windows.Forms.ColumnHeader()
        Me.F3 = New System.Windows.Forms.ColumnHeader()
        Me.F4 = New System.Windows.Forms.ColumnHeader()
        Me.F5 = New System.Windows.Forms.ColumnHeader()
        Me.Helice = New System.Windows.Forms.ColumnHeader()
        Me.TPK = New System.Windows.Forms.ColumnHeader()
        Me.FAI = New System.Windows.Forms.ColumnHeader()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.txb_plateforme = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txb_rem_F1 = New System.Windows.Forms.TextBox()
        Me.Txb_rem_F2 = New System.Windows.Forms.TextBox()
        Me.txb_rem_F3 = New System.Windows.Forms.TextBox()
        Me.btn_rem = New System.Windows.Forms.Button()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txb_coque_F2 = New System.Windows.Forms.TextBox()
        Me.txb_coque_F3 = New System.Windows.Forms.TextBox()
        Me.btn_coque = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txb_sph_F4 = New System.Windows.Forms.TextBox()
        Me.txb_sph_F5 = New System.Windows.Forms.TextBox()
        Me.btn_sph = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Txb_Pale = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.txb_active_int = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tolerence = New System.Windows.Forms.NumericUpDown()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txb_mir_cap = New System.Windows.Forms.TextBox()
        Me.txb_mir_azi = New System.Windows.Forms.TextBox()
        Me.lbl_mir = New System.Windows.Forms.Label()
        Me.btn_all_pf = New System.Windows.Forms.Button()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.chx_surf = New System.Windows.Forms.CheckBox()
        Me.chx_subs = New System.Windows.Forms.CheckBox()
        Me.chx_torp = New System.Windows.Forms.CheckBox()
        Me.chx_autr = New System.Windows.Forms.CheckBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Rdb1 = New System.Windows.Forms.RadioButton()
        Me.RdB2 = New System.Windows.Forms.RadioButton()
        Me.T1 = New System.Windows.Forms.Label()
        Me.T2 = New System.Windows.Forms.Label()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.lbl_ver_bdd = New System.Windows.Forms.Label()
        Me.lbl_notif = New System.Windows.Forms.LinkLabel()
        Me.txb_server = New System.Windows.Forms.TextBox()
        Me.btn_valide_sever = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.lbl_status = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lbl_status_barre = New System.Windows.Forms.ToolStripStatusLabel()
        Me.MenuStrip1.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.tolerence, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OPTIONS, Me.AProposDeToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(984, 24)
        Me.MenuStrip1.TabIndex = 0
        '
        'OPTIONS
        '
        Me.OPTIONS.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.drapeau, Me.BDD, Me.itm_maj_auto})
        Me.OPTIONS.Name = "OPTIONS"
        Me.OPTIONS.Text = "OPTIONS"
        '
        'drapeau
        '
        Me.drapeau.CheckOnClick = True
        Me.drapeau.Name = "drapeau"
        Me.drapeau.Text = "Afficher les drapeaux"
        '
        'BDD
        '
        Me.BDD.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ajout_pf, Me.ModifierUnePlateformeToolStripMenuItem, Me.Supprimer_plateforme})
        Me.BDD.Image = My.Resources.Resources.databases
        Me.BDD.Name = "BDD"
        Me.BDD.Text = "Base de données"
        '
        'ajout_pf
        '
        Me.ajout_pf.Image = My.Resources.Resources.database_add_
        Me.ajout_pf.Name = "ajout_pf"
        Me.ajout_pf.Text = "Ajouter un objet"
        '
        'ModifierUnePlateformeToolStripMenuItem
        '
        Me.ModifierUnePlateformeToolStripMenuItem.Image = My.Resources.Resources.database_edit
        Me.ModifierUnePlateformeToolStripMenuItem.Name = "ModifierUnePlateformeToolStripMenuItem"
        Me.ModifierUnePlateformeToolStripMenuItem.Text = "Modifier un objet"
        '
        'Supprimer_plateforme
        '
        Me.Supprimer_plateforme.Image = My.Resources.Resources.database_delete
        Me.Supprimer_plateforme.Name = "Supprimer_plateforme"
        Me.Supprimer_plateforme.Text = "Supprimer un objet"
        '
        'itm_maj_auto
        '
        Me.itm_maj_auto.CheckOnClick = True
        Me.itm_maj_auto.Name = "itm_maj_auto"
        Me.itm_maj_auto.Text = "Mises à jour auto"
        '
        'AProposDeToolStripMenuItem
        '
        Me.AProposDeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Aide_, Me.AProposDePFrequencyToolStripMenuItem})
        Me.AProposDeToolStripMenuItem.Name = "AProposDeToolStripMenuItem"
        Me.AProposDeToolStripMenuItem.Text = "?"
        '
        'Aide_
        '
        Me.Aide_.Image = My.Resources.Resources.help_contents
        Me.Aide_.Name = "Aide_"
        Me.Aide_.Text = "Manuel"
        '
        'AProposDePFrequencyToolStripMenuItem
        '
        Me.AProposDePFrequencyToolStripMenuItem.Name = "AProposDePFrequencyToolStripMenuItem"
        Me.AProposDePFrequencyToolStripMenuItem.Text = "A propos de PFrequency"
        '
        'ToolStripMenuItem1, YhjdtyhjetyToolStripMenuItem, DhyjedtyhjdetToolStripMenuItem, GthsrfhfToolStripMenuItem
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.YhjdtyhjetyToolStripMenuItem.Name = "YhjdtyhjetyToolStripMenuItem"
        Me.DhyjedtyhjdetToolStripMenuItem.Name = "DhyjedtyhjdetToolStripMenuItem"
        Me.GthsrfhfToolStripMenuItem.Name = "GthsrfhfToolStripMenuItem"
        '
        'lstv_platform
        '
        Me.lstv_platform.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lstv_platform.CheckBoxes = True
        Me.lstv_platform.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.PFName, Me.Type, Me.pays, Me.X, Me.F1, Me.F2, Me.F3, Me.F4, Me.F5, Me.Helice, Me.TPK, Me.FAI})
        Me.lstv_platform.Font = New System.Drawing.Font("Consolas", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstv_platform.ForeColor = System.Drawing.Color.White
        Me.lstv_platform.FullRowSelect = True
        Me.lstv_platform.GridLines = True
        Me.lstv_platform.HideSelection = False
        Me.lstv_platform.Location = New System.Drawing.Point(250, 32)
        Me.lstv_platform.MultiSelect = False
        Me.lstv_platform.Name = "lstv_platform"
        Me.lstv_platform.Size = New System.Drawing.Size(722, 470)
        Me.lstv_platform.TabIndex = 20
        Me.lstv_platform.UseCompatibleStateImageBehavior = False
        Me.lstv_platform.View = System.Windows.Forms.View.Details
        '
        'PFName, Type, pays, X, F1 à F5, Helice, TPK, FAI
        '
        Me.PFName.Text = "Unités"
        Me.PFName.Width = 160
        Me.Type.Text = "Type"
        Me.Type.Width = 90
        Me.pays.Text = "Pays"
        Me.pays.Width = 45
        Me.X.Text = "X"
        Me.X.Width = 25
        Me.F1.Text = "F1"
        Me.F1.Width = 45
        Me.F2.Text = "F2"
        Me.F2.Width = 45
        Me.F3.Text = "F3"
        Me.F3.Width = 45
        Me.F4.Text = "F4"
        Me.F4.Width = 45
        Me.F5.Text = "F5"
        Me.F5.Width = 45
        Me.Helice.Text = "Hélice"
        Me.Helice.Width = 50
        Me.TPK.Text = "TPK"
        Me.TPK.Width = 45
        Me.FAI.Text = "FAI"
        Me.FAI.Width = 55
        '
        'ImageList1 : un drapeau par code pays connu de l'aide
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(24, 16)
        For Each code_pays As String In New String() {"arg", "aus", "bra", "can", "chl", "chn", "civ", "col", "deu", "dza", "ecu", "egy", "esp", "fra", "gbr", "idn", "ind", "irn", "isr", "ita", "jpn", "kor", "lby", "mys", "nld", "nor", "nzl", "pak", "per", "pol", "prk", "rus", "sgp", "tha", "tur", "twn", "usa", "ven", "vnm", "yug"}
            Me.ImageList1.Images.Add(code_pays & ".png", New System.Drawing.Bitmap(24, 16))
        Next
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.txb_plateforme)
        Me.GroupBox6.ForeColor = System.Drawing.Color.Lime
        Me.GroupBox6.Location = New System.Drawing.Point(12, 27)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(228, 50)
        Me.GroupBox6.TabIndex = 1
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Plateforme"
        '
        'txb_plateforme
        '
        Me.txb_plateforme.Location = New System.Drawing.Point(8, 18)
        Me.txb_plateforme.Name = "txb_plateforme"
        Me.txb_plateforme.Size = New System.Drawing.Size(212, 22)
        Me.txb_plateforme.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.txb_rem_F1)
        Me.GroupBox1.Controls.Add(Me.Txb_rem_F2)
        Me.GroupBox1.Controls.Add(Me.txb_rem_F3)
        Me.GroupBox1.Controls.Add(Me.btn_rem)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Lime
        Me.GroupBox1.Location = New System.Drawing.Point(12, 80)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(228, 64)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "REM"
        Me.Label2.Location = New System.Drawing.Point(8, 16)
        Me.Label2.Size = New System.Drawing.Size(45, 15)
        Me.Label2.Text = "F1"
        Me.Label4.Location = New System.Drawing.Point(60, 16)
        Me.Label4.Size = New System.Drawing.Size(45, 15)
        Me.Label4.Text = "F2"
        Me.Label5.Location = New System.Drawing.Point(112, 16)
        Me.Label5.Size = New System.Drawing.Size(45, 15)
        Me.Label5.Text = "F3"
        Me.txb_rem_F1.Location = New System.Drawing.Point(8, 33)
        Me.txb_rem_F1.Name = "txb_rem_F1"
        Me.txb_rem_F1.Size = New System.Drawing.Size(45, 22)
        Me.txb_rem_F1.TabIndex = 0
        Me.Txb_rem_F2.Location = New System.Drawing.Point(60, 33)
        Me.Txb_rem_F2.Name = "Txb_rem_F2"
        Me.Txb_rem_F2.Size = New System.Drawing.Size(45, 22)
        Me.Txb_rem_F2.TabIndex = 1
        Me.txb_rem_F3.Location = New System.Drawing.Point(112, 33)
        Me.txb_rem_F3.Name = "txb_rem_F3"
        Me.txb_rem_F3.Size = New System.Drawing.Size(45, 22)
        Me.txb_rem_F3.TabIndex = 2
        Me.btn_rem.Location = New System.Drawing.Point(166, 32)
        Me.btn_rem.Name = "btn_rem"
        Me.btn_rem.Size = New System.Drawing.Size(54, 24)
        Me.btn_rem.TabIndex = 3
        Me.btn_rem.Text = "OK"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label8)
        Me.GroupBox5.Controls.Add(Me.Label9)
        Me.GroupBox5.Controls.Add(Me.txb_coque_F2)
        Me.GroupBox5.Controls.Add(Me.txb_coque_F3)
        Me.GroupBox5.Controls.Add(Me.btn_coque)
        Me.GroupBox5.ForeColor = System.Drawing.Color.Lime
        Me.GroupBox5.Location = New System.Drawing.Point(12, 147)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(228, 64)
        Me.GroupBox5.TabIndex = 3
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Coque"
        Me.Label8.Location = New System.Drawing.Point(8, 16)
        Me.Label8.Size = New System.Drawing.Size(45, 15)
        Me.Label8.Text = "F2"
        Me.Label9.Location = New System.Drawing.Point(60, 16)
        Me.Label9.Size = New System.Drawing.Size(45, 15)
        Me.Label9.Text = "F3"
        Me.txb_coque_F2.Location = New System.Drawing.Point(8, 33)
        Me.txb_coque_F2.Name = "txb_coque_F2"
        Me.txb_coque_F2.Size = New System.Drawing.Size(45, 22)
        Me.txb_coque_F2.TabIndex = 0
        Me.txb_coque_F3.Location = New System.Drawing.Point(60, 33)
        Me.txb_coque_F3.Name = "txb_coque_F3"
        Me.txb_coque_F3.Size = New System.Drawing.Size(45, 22)
        Me.txb_coque_F3.TabIndex = 1
        Me.btn_coque.Location = New System.Drawing.Point(166, 32)
        Me.btn_coque.Name = "btn_coque"
        Me.btn_coque.Size = New System.Drawing.Size(54, 24)
        Me.btn_coque.TabIndex = 2
        Me.btn_coque.Text = "OK"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.txb_sph_F4)
        Me.GroupBox2.Controls.Add(Me.txb_sph_F5)
        Me.GroupBox2.Controls.Add(Me.btn_sph)
        Me.GroupBox2.ForeColor = System.Drawing.Color.Lime
        Me.GroupBox2.Location = New System.Drawing.Point(12, 214)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(228, 64)
        Me.GroupBox2.TabIndex = 4
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "SPH"
        Me.Label6.Location = New System.Drawing.Point(8, 16)
        Me.Label6.Size = New System.Drawing.Size(45, 15)
        Me.Label6.Text = "F4"
        Me.Label7.Location = New System.Drawing.Point(60, 16)
        Me.Label7.Size = New System.Drawing.Size(45, 15)
        Me.Label7.Text = "F5"
        Me.txb_sph_F4.Location = New System.Drawing.Point(8, 33)
        Me.txb_sph_F4.Name = "txb_sph_F4"
        Me.txb_sph_F4.Size = New System.Drawing.Size(45, 22)
        Me.txb_sph_F4.TabIndex = 0
        Me.txb_sph_F5.Location = New System.Drawing.Point(60, 33)
        Me.txb_sph_F5.Name = "txb_sph_F5"
        Me.txb_sph_F5.Size = New System.Drawing.Size(45, 22)
        Me.txb_sph_F5.TabIndex = 1
        Me.btn_sph.Location = New System.Drawing.Point(166, 32)
        Me.btn_sph.Name = "btn_sph"
        Me.btn_sph.Size = New System.Drawing.Size(54, 24)
        Me.btn_sph.TabIndex = 2
        Me.btn_sph.Text = "OK"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Txb_Pale)
        Me.GroupBox4.ForeColor = System.Drawing.Color.Lime
        Me.GroupBox4.Location = New System.Drawing.Point(12, 281)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(110, 50)
        Me.GroupBox4.TabIndex = 5
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Pales"
        Me.Txb_Pale.Location = New System.Drawing.Point(8, 18)
        Me.Txb_Pale.Name = "Txb_Pale"
        Me.Txb_Pale.Size = New System.Drawing.Size(94, 22)
        Me.Txb_Pale.TabIndex = 0
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.txb_active_int)
        Me.GroupBox3.ForeColor = System.Drawing.Color.Lime
        Me.GroupBox3.Location = New System.Drawing.Point(130, 281)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(110, 50)
        Me.GroupBox3.TabIndex = 6
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Int. active"
        Me.txb_active_int.Location = New System.Drawing.Point(8, 18)
        Me.txb_active_int.Name = "txb_active_int"
        Me.txb_active_int.Size = New System.Drawing.Size(94, 22)
        Me.txb_active_int.TabIndex = 0
        '
        'Label1, tolerence
        '
        Me.Label1.ForeColor = System.Drawing.Color.Lime
        Me.Label1.Location = New System.Drawing.Point(12, 340)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(110, 18)
        Me.Label1.Text = "Tolérance (Hz)"
        Me.tolerence.Location = New System.Drawing.Point(130, 337)
        Me.tolerence.Maximum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.tolerence.Name = "tolerence"
        Me.tolerence.Size = New System.Drawing.Size(110, 22)
        Me.tolerence.TabIndex = 7
        Me.tolerence.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Label10)
        Me.GroupBox7.Controls.Add(Me.Label11)
        Me.GroupBox7.Controls.Add(Me.Label12)
        Me.GroupBox7.Controls.Add(Me.txb_mir_cap)
        Me.GroupBox7.Controls.Add(Me.txb_mir_azi)
        Me.GroupBox7.Controls.Add(Me.lbl_mir)
        Me.GroupBox7.ForeColor = System.Drawing.Color.Lime
        Me.GroupBox7.Location = New System.Drawing.Point(12, 364)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(228, 64)
        Me.GroupBox7.TabIndex = 8
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Miroir"
        Me.Label10.Location = New System.Drawing.Point(8, 16)
        Me.Label10.Size = New System.Drawing.Size(45, 15)
        Me.Label10.Text = "Cap"
        Me.Label11.Location = New System.Drawing.Point(60, 16)
        Me.Label11.Size = New System.Drawing.Size(50, 15)
        Me.Label11.Text = "Azimut"
        Me.Label12.Location = New System.Drawing.Point(130, 16)
        Me.Label12.Size = New System.Drawing.Size(90, 15)
        Me.Label12.Text = "Miroir"
        Me.txb_mir_cap.Location = New System.Drawing.Point(8, 33)
        Me.txb_mir_cap.Name = "txb_mir_cap"
        Me.txb_mir_cap.Size = New System.Drawing.Size(45, 22)
        Me.txb_mir_cap.TabIndex = 0
        Me.txb_mir_azi.Location = New System.Drawing.Point(60, 33)
        Me.txb_mir_azi.Name = "txb_mir_azi"
        Me.txb_mir_azi.Size = New System.Drawing.Size(45, 22)
        Me.txb_mir_azi.TabIndex = 1
        Me.lbl_mir.Font = New System.Drawing.Font("Consolas", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lbl_mir.Location = New System.Drawing.Point(130, 33)
        Me.lbl_mir.Name = "lbl_mir"
        Me.lbl_mir.Size = New System.Drawing.Size(90, 22)
        Me.lbl_mir.Text = "---"
        '
        'btn_all_pf
        '
        Me.btn_all_pf.Image = My.Resources.Resources.att_all
        Me.btn_all_pf.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_all_pf.Location = New System.Drawing.Point(12, 434)
        Me.btn_all_pf.Name = "btn_all_pf"
        Me.btn_all_pf.Size = New System.Drawing.Size(228, 28)
        Me.btn_all_pf.TabIndex = 9
        Me.btn_all_pf.Text = "Toutes les plateformes"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.chx_surf)
        Me.GroupBox8.Controls.Add(Me.chx_subs)
        Me.GroupBox8.Controls.Add(Me.chx_torp)
        Me.GroupBox8.Controls.Add(Me.chx_autr)
        Me.GroupBox8.ForeColor = System.Drawing.Color.Lime
        Me.GroupBox8.Location = New System.Drawing.Point(12, 466)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(228, 110)
        Me.GroupBox8.TabIndex = 10
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Entités"
        Me.chx_surf.Checked = True
        Me.chx_surf.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chx_surf.ForeColor = System.Drawing.Color.White
        Me.chx_surf.Location = New System.Drawing.Point(8, 18)
        Me.chx_surf.Name = "chx_surf"
        Me.chx_surf.Size = New System.Drawing.Size(212, 20)
        Me.chx_surf.Text = "Surface (N)"
        Me.chx_subs.Checked = True
        Me.chx_subs.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chx_subs.ForeColor = System.Drawing.Color.White
        Me.chx_subs.Location = New System.Drawing.Point(8, 40)
        Me.chx_subs.Name = "chx_subs"
        Me.chx_subs.Size = New System.Drawing.Size(212, 20)
        Me.chx_subs.Text = "Sous marin (S)"
        Me.chx_torp.Checked = True
        Me.chx_torp.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chx_torp.ForeColor = System.Drawing.Color.White
        Me.chx_torp.Location = New System.Drawing.Point(8, 62)
        Me.chx_torp.Name = "chx_torp"
        Me.chx_torp.Size = New System.Drawing.Size(212, 20)
        Me.chx_torp.Text = "Torpille (A)"
        Me.chx_autr.Checked = True
        Me.chx_autr.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chx_autr.ForeColor = System.Drawing.Color.White
        Me.chx_autr.Location = New System.Drawing.Point(8, 84)
        Me.chx_autr.Name = "chx_autr"
        Me.chx_autr.Size = New System.Drawing.Size(212, 20)
        Me.chx_autr.Text = "Autre (?)"
        '
        'Panel1 : les deux trackers
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Rdb1)
        Me.Panel1.Controls.Add(Me.RdB2)
        Me.Panel1.Controls.Add(Me.T1)
        Me.Panel1.Controls.Add(Me.T2)
        Me.Panel1.Controls.Add(Me.PictureBox4)
        Me.Panel1.Location = New System.Drawing.Point(250, 508)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(722, 56)
        Me.Panel1.TabIndex = 21
        Me.Rdb1.Checked = True
        Me.Rdb1.Font = New System.Drawing.Font("Consolas", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Rdb1.ForeColor = System.Drawing.Color.Lime
        Me.Rdb1.Location = New System.Drawing.Point(4, 4)
        Me.Rdb1.Name = "Rdb1"
        Me.Rdb1.Size = New System.Drawing.Size(100, 20)
        Me.Rdb1.TabStop = True
        Me.Rdb1.Text = "Tracker 1"
        Me.RdB2.Font = New System.Drawing.Font("Consolas", 9.0!, System.Drawing.FontStyle.Italic)
        Me.RdB2.ForeColor = System.Drawing.Color.Lime
        Me.RdB2.Location = New System.Drawing.Point(4, 28)
        Me.RdB2.Name = "RdB2"
        Me.RdB2.Size = New System.Drawing.Size(100, 20)
        Me.RdB2.Text = "Tracker 2"
        Me.T1.Font = New System.Drawing.Font("Consolas", 9.0!, System.Drawing.FontStyle.Bold)
        Me.T1.ForeColor = System.Drawing.Color.Lime
        Me.T1.Location = New System.Drawing.Point(108, 6)
        Me.T1.Name = "T1"
        Me.T1.Size = New System.Drawing.Size(580, 18)
        Me.T2.Font = New System.Drawing.Font("Consolas", 9.0!, System.Drawing.FontStyle.Italic)
        Me.T2.ForeColor = System.Drawing.Color.Lime
        Me.T2.Location = New System.Drawing.Point(108, 30)
        Me.T2.Name = "T2"
        Me.T2.Size = New System.Drawing.Size(580, 18)
        Me.PictureBox4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox4.Image = My.Resources.Resources.inactive_clear
        Me.PictureBox4.Location = New System.Drawing.Point(694, 16)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox4.TabStop = False
        '
        'PictureBox1 (aide), PictureBox3 (redémarrer), PictureBox5 (logo), PictureBox2 (drapeau sous le pointeur)
        '
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1.Image = My.Resources.Resources.inactive_aide
        Me.PictureBox1.Location = New System.Drawing.Point(916, 570)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabStop = False
        Me.PictureBox3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox3.Image = My.Resources.Resources.inactiv_refresh
        Me.PictureBox3.Location = New System.Drawing.Point(948, 570)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(24, 24)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox3.TabStop = False
        Me.PictureBox5.Image = My.Resources.Resources.pfrequency
        Me.PictureBox5.Location = New System.Drawing.Point(12, 582)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox5.TabStop = False
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(24, 16)
        Me.PictureBox2.TabStop = False
        Me.PictureBox2.Visible = False
        '
        'lbl_ver_bdd, txb_server, btn_valide_sever, lbl_notif
        '
        Me.lbl_ver_bdd.Font = New System.Drawing.Font("Consolas", 8.25!)
        Me.lbl_ver_bdd.ForeColor = System.Drawing.Color.Lime
        Me.lbl_ver_bdd.Location = New System.Drawing.Point(58, 572)
        Me.lbl_ver_bdd.Name = "lbl_ver_bdd"
        Me.lbl_ver_bdd.Size = New System.Drawing.Size(182, 54)
        Me.ToolTip1.SetToolTip(Me.lbl_ver_bdd, "Double-cliquer pour changer de serveur")
        Me.txb_server.Location = New System.Drawing.Point(250, 572)
        Me.txb_server.Name = "txb_server"
        Me.txb_server.Size = New System.Drawing.Size(200, 22)
        Me.txb_server.TabIndex = 22
        Me.txb_server.Visible = False
        Me.btn_valide_sever.Location = New System.Drawing.Point(456, 571)
        Me.btn_valide_sever.Name = "btn_valide_sever"
        Me.btn_valide_sever.Size = New System.Drawing.Size(60, 24)
        Me.btn_valide_sever.TabIndex = 23
        Me.btn_valide_sever.Text = "Valider"
        Me.btn_valide_sever.Visible = False
        Me.lbl_notif.ActiveLinkColor = System.Drawing.Color.White
        Me.lbl_notif.LinkColor = System.Drawing.Color.Lime
        Me.lbl_notif.Location = New System.Drawing.Point(522, 575)
        Me.lbl_notif.Name = "lbl_notif"
        Me.lbl_notif.Size = New System.Drawing.Size(388, 18)
        Me.Button1.Name = "Button1"
        Me.Button1.Visible = False
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lbl_status, Me.lbl_status_barre})
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(984, 22)
        Me.lbl_status.ForeColor = System.Drawing.Color.Lime
        Me.lbl_status.Name = "lbl_status"
        Me.lbl_status.Text = "Prêt"
        Me.lbl_status_barre.Name = "lbl_status_barre"
        '
        'Interface_principale
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(984, 650)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.tolerence)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.btn_all_pf)
        Me.Controls.Add(Me.GroupBox8)
        Me.Controls.Add(Me.lstv_platform)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.lbl_ver_bdd)
        Me.Controls.Add(Me.txb_server)
        Me.Controls.Add(Me.btn_valide_sever)
        Me.Controls.Add(Me.lbl_notif)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.ForeColor = System.Drawing.Color.Lime
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "Interface_principale"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PFrequency"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.tolerence, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub


    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents btn_valide_sever As System.Windows.Forms.Button
    Friend WithEvents txb_server As System.Windows.Forms.TextBox
    Friend WithEvents lbl_ver_bdd As System.Windows.Forms.Label
    Friend WithEvents lbl_notif As System.Windows.Forms.LinkLabel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lbl_mir As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txb_mir_cap As System.Windows.Forms.TextBox
    Friend WithEvents txb_mir_azi As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents txb_plateforme As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_coque As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txb_coque_F2 As System.Windows.Forms.TextBox
    Friend WithEvents txb_coque_F3 As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents T2 As System.Windows.Forms.Label
    Friend WithEvents T1 As System.Windows.Forms.Label
    Friend WithEvents RdB2 As System.Windows.Forms.RadioButton
    Friend WithEvents Rdb1 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Txb_Pale As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents txb_active_int As System.Windows.Forms.TextBox
    Friend WithEvents tolerence As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txb_sph_F4 As System.Windows.Forms.TextBox
    Friend WithEvents txb_sph_F5 As System.Windows.Forms.TextBox
    Friend WithEvents btn_sph As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txb_rem_F1 As System.Windows.Forms.TextBox
    Friend WithEvents Txb_rem_F2 As System.Windows.Forms.TextBox
    Friend WithEvents txb_rem_F3 As System.Windows.Forms.TextBox
    Friend WithEvents btn_rem As System.Windows.Forms.Button
    Friend WithEvents btn_all_pf As System.Windows.Forms.Button
End Class
