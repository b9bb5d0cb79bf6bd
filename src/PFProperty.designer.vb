<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PFProperty
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.txb_active_int = New System.Windows.Forms.TextBox()
        Me.txb_F1 = New System.Windows.Forms.TextBox()
        Me.txb_plateforme = New System.Windows.Forms.TextBox()
        Me.txb_F5 = New System.Windows.Forms.TextBox()
        Me.Txb_F2 = New System.Windows.Forms.TextBox()
        Me.txb_F4 = New System.Windows.Forms.TextBox()
        Me.txb_F3 = New System.Windows.Forms.TextBox()
        Me.Txb_Pale = New System.Windows.Forms.TextBox()
        Me.txb_type = New System.Windows.Forms.TextBox()
        Me.txb_tpk = New System.Windows.Forms.TextBox()
        Me.btn_add = New System.Windows.Forms.Button()
        Me.btn_quit = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txb_entity = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txb_pays = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label14 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txb_active_int
        '
        Me.txb_active_int.BackColor = System.Drawing.SystemColors.MenuText
        Me.txb_active_int.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txb_active_int.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txb_active_int.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txb_active_int.Location = New System.Drawing.Point(138, 69)
        Me.txb_active_int.MaxLength = 5
        Me.txb_active_int.Name = "txb_active_int"
        Me.txb_active_int.Size = New System.Drawing.Size(78, 25)
        Me.txb_active_int.TabIndex = 9
        Me.txb_active_int.Text = "-"
        Me.txb_active_int.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txb_F1
        '
        Me.txb_F1.BackColor = System.Drawing.SystemColors.MenuText
        Me.txb_F1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txb_F1.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txb_F1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txb_F1.Location = New System.Drawing.Point(40, 26)
        Me.txb_F1.MaxLength = 2
        Me.txb_F1.Name = "txb_F1"
        Me.txb_F1.Size = New System.Drawing.Size(35, 25)
        Me.txb_F1.TabIndex = 4
        Me.txb_F1.Text = "-"
        Me.txb_F1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txb_plateforme
        '
        Me.txb_plateforme.BackColor = System.Drawing.SystemColors.MenuText
        Me.txb_plateforme.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txb_plateforme.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txb_plateforme.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txb_plateforme.Location = New System.Drawing.Point(63, 51)
        Me.txb_plateforme.MaxLength = 100
        Me.txb_plateforme.Name = "txb_plateforme"
        Me.txb_plateforme.Size = New System.Drawing.Size(121, 25)
        Me.txb_plateforme.TabIndex = 1
        Me.txb_plateforme.Text = "-"
        Me.txb_plateforme.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txb_F5
        '
        Me.txb_F5.BackColor = System.Drawing.SystemColors.MenuText
        Me.txb_F5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txb_F5.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txb_F5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txb_F5.Location = New System.Drawing.Point(361, 26)
        Me.txb_F5.MaxLength = 4
        Me.txb_F5.Name = "txb_F5"
        Me.txb_F5.Size = New System.Drawing.Size(42, 25)
        Me.txb_F5.TabIndex = 8
        Me.txb_F5.Text = "-"
        Me.txb_F5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txb_F2
        '
        Me.Txb_F2.BackColor = System.Drawing.SystemColors.MenuText
        Me.Txb_F2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txb_F2.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txb_F2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Txb_F2.Location = New System.Drawing.Point(118, 26)
        Me.Txb_F2.MaxLength = 3
        Me.Txb_F2.Name = "Txb_F2"
        Me.Txb_F2.Size = New System.Drawing.Size(35, 25)
        Me.Txb_F2.TabIndex = 5
        Me.Txb_F2.Text = "-"
        Me.Txb_F2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txb_F4
        '
        Me.txb_F4.BackColor = System.Drawing.SystemColors.MenuText
        Me.txb_F4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txb_F4.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txb_F4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txb_F4.Location = New System.Drawing.Point(274, 26)
        Me.txb_F4.MaxLength = 4
        Me.txb_F4.Name = "txb_F4"
        Me.txb_F4.Size = New System.Drawing.Size(44, 25)
        Me.txb_F4.TabIndex = 7
        Me.txb_F4.Text = "-"
        Me.txb_F4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txb_F3
        '
        Me.txb_F3.BackColor = System.Drawing.SystemColors.MenuText
        Me.txb_F3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txb_F3.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txb_F3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txb_F3.Location = New System.Drawing.Point(196, 26)
        Me.txb_F3.MaxLength = 3
        Me.txb_F3.Name = "txb_F3"
        Me.txb_F3.Size = New System.Drawing.Size(35, 25)
        Me.txb_F3.TabIndex = 6
        Me.txb_F3.Text = "-"
        Me.txb_F3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Txb_Pale
        '
        Me.Txb_Pale.BackColor = System.Drawing.SystemColors.MenuText
        Me.Txb_Pale.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Txb_Pale.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txb_Pale.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Txb_Pale.Location = New System.Drawing.Point(128, 208)
        Me.Txb_Pale.MaxLength = 2
        Me.Txb_Pale.Name = "Txb_Pale"
        Me.Txb_Pale.Size = New System.Drawing.Size(31, 25)
        Me.Txb_Pale.TabIndex = 10
        Me.Txb_Pale.Text = "-"
        Me.Txb_Pale.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txb_type
        '
        Me.txb_type.BackColor = System.Drawing.SystemColors.MenuText
        Me.txb_type.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txb_type.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txb_type.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txb_type.Location = New System.Drawing.Point(237, 51)
        Me.txb_type.MaxLength = 5
        Me.txb_type.Name = "txb_type"
        Me.txb_type.Size = New System.Drawing.Size(78, 25)
        Me.txb_type.TabIndex = 2
        Me.txb_type.Text = "-"
        Me.txb_type.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txb_tpk
        '
        Me.txb_tpk.BackColor = System.Drawing.SystemColors.MenuText
        Me.txb_tpk.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txb_tpk.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txb_tpk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txb_tpk.Location = New System.Drawing.Point(257, 208)
        Me.txb_tpk.MaxLength = 2
        Me.txb_tpk.Name = "txb_tpk"
        Me.txb_tpk.Size = New System.Drawing.Size(31, 25)
        Me.txb_tpk.TabIndex = 11
        Me.txb_tpk.Text = "-"
        Me.txb_tpk.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btn_add
        '
        Me.btn_add.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_add.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_add.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_add.ForeColor = System.Drawing.Color.DarkGreen
        Me.btn_add.Location = New System.Drawing.Point(289, 248)
        Me.btn_add.Name = "btn_add"
        Me.btn_add.Size = New System.Drawing.Size(81, 28)
        Me.btn_add.TabIndex = 19
        Me.btn_add.Text = "Ajouter"
        Me.btn_add.UseVisualStyleBackColor = False
        '
        'btn_quit
        '
        Me.btn_quit.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(34, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_quit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_quit.Font = New System.Drawing.Font("Consolas", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_quit.ForeColor = System.Drawing.Color.DarkGreen
        Me.btn_quit.Location = New System.Drawing.Point(376, 248)
        Me.btn_quit.Name = "btn_quit"
        Me.btn_quit.Size = New System.Drawing.Size(73, 28)
        Me.btn_quit.TabIndex = 20
        Me.btn_quit.Text = "Quitter"
        Me.btn_quit.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.LawnGreen
        Me.Label1.Location = New System.Drawing.Point(15, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(444, 39)
        Me.Label1.TabIndex = 21
        Me.Label1.Text = "Ajoutez une plateforme à la base de données en complétant les cases"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.LawnGreen
        Me.Label2.Location = New System.Drawing.Point(23, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(29, 13)
        Me.Label2.TabIndex = 22
        Me.Label2.Text = "Nom"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.LawnGreen
        Me.Label3.Location = New System.Drawing.Point(195, 56)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(31, 13)
        Me.Label3.TabIndex = 23
        Me.Label3.Text = "Type"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.LawnGreen
        Me.Label4.Location = New System.Drawing.Point(9, 31)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(19, 13)
        Me.Label4.TabIndex = 24
        Me.Label4.Text = "F1"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.LawnGreen
        Me.Label5.Location = New System.Drawing.Point(87, 31)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(19, 13)
        Me.Label5.TabIndex = 25
        Me.Label5.Text = "F2"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.LawnGreen
        Me.Label6.Location = New System.Drawing.Point(165, 31)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(19, 13)
        Me.Label6.TabIndex = 26
        Me.Label6.Text = "F3"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.LawnGreen
        Me.Label7.Location = New System.Drawing.Point(243, 31)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(19, 13)
        Me.Label7.TabIndex = 27
        Me.Label7.Text = "F4"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.LawnGreen
        Me.Label8.Location = New System.Drawing.Point(330, 31)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(19, 13)
        Me.Label8.TabIndex = 28
        Me.Label8.Text = "F5"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.txb_F1)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.txb_F3)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.txb_F4)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Txb_F2)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.txb_active_int)
        Me.GroupBox1.Controls.Add(Me.txb_F5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Lime
        Me.GroupBox1.Location = New System.Drawing.Point(26, 82)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(423, 108)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Fréquences"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.LawnGreen
        Me.Label9.Location = New System.Drawing.Point(37, 74)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(81, 13)
        Me.Label9.TabIndex = 29
        Me.Label9.Text = "Active intercept"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.LawnGreen
        Me.Label10.Location = New System.Drawing.Point(23, 213)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(87, 13)
        Me.Label10.TabIndex = 30
        Me.Label10.Text = "Nombre de pales"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.LawnGreen
        Me.Label11.Location = New System.Drawing.Point(211, 213)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(28, 13)
        Me.Label11.TabIndex = 31
        Me.Label11.Text = "TPK"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.LawnGreen
        Me.Label12.Location = New System.Drawing.Point(369, 213)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(34, 13)
        Me.Label12.TabIndex = 33
        Me.Label12.Text = "Entité"
        '
        'txb_entity
        '
        Me.txb_entity.BackColor = System.Drawing.SystemColors.MenuText
        Me.txb_entity.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txb_entity.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txb_entity.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txb_entity.Location = New System.Drawing.Point(414, 208)
        Me.txb_entity.MaxLength = 1
        Me.txb_entity.Name = "txb_entity"
        Me.txb_entity.Size = New System.Drawing.Size(31, 25)
        Me.txb_entity.TabIndex = 12
        Me.txb_entity.Text = "-"
        Me.txb_entity.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.txb_entity, "N : Surface" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "S : Sous-marin" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "A : Arme")
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.LawnGreen
        Me.Label13.Location = New System.Drawing.Point(326, 56)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(30, 13)
        Me.Label13.TabIndex = 35
        Me.Label13.Text = "Pays"
        '
        'txb_pays
        '
        Me.txb_pays.BackColor = System.Drawing.SystemColors.MenuText
        Me.txb_pays.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txb_pays.Font = New System.Drawing.Font("Consolas", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txb_pays.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txb_pays.Location = New System.Drawing.Point(367, 51)
        Me.txb_pays.MaxLength = 5
        Me.txb_pays.Name = "txb_pays"
        Me.txb_pays.Size = New System.Drawing.Size(78, 25)
        Me.txb_pays.TabIndex = 3
        Me.txb_pays.Text = "-"
        Me.txb_pays.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.help_contents
        Me.PictureBox1.Location = New System.Drawing.Point(448, 53)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 36
        Me.PictureBox1.TabStop = False
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Lime
        Me.Label14.Location = New System.Drawing.Point(1, 248)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(282, 28)
        Me.Label14.TabIndex = 37
        Me.Label14.Text = "L'ajout, la suppression ou les modifications des plateformes seront prises en com" & _
    "pte au prochain démarrage de PFrequency."
        '
        'PFProperty
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.MenuText
        Me.ClientSize = New System.Drawing.Size(471, 284)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.txb_plateforme)
        Me.Controls.Add(Me.txb_type)
        Me.Controls.Add(Me.txb_pays)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Txb_Pale)
        Me.Controls.Add(Me.txb_tpk)
        Me.Controls.Add(Me.txb_entity)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btn_quit)
        Me.Controls.Add(Me.btn_add)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PFProperty"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Ajouter une plateforme"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txb_active_int As System.Windows.Forms.TextBox
    Friend WithEvents txb_F1 As System.Windows.Forms.TextBox
    Friend WithEvents txb_plateforme As System.Windows.Forms.TextBox
    Friend WithEvents txb_F5 As System.Windows.Forms.TextBox
    Friend WithEvents Txb_F2 As System.Windows.Forms.TextBox
    Friend WithEvents txb_F4 As System.Windows.Forms.TextBox
    Friend WithEvents txb_F3 As System.Windows.Forms.TextBox
    Friend WithEvents Txb_Pale As System.Windows.Forms.TextBox
    Friend WithEvents txb_type As System.Windows.Forms.TextBox
    Friend WithEvents txb_tpk As System.Windows.Forms.TextBox
    Friend WithEvents btn_add As System.Windows.Forms.Button
    Friend WithEvents btn_quit As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txb_entity As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txb_pays As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label14 As System.Windows.Forms.Label
End Class
