Partial Class Config
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à  l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Config))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.Données = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.DistanceSouris_T = New System.Windows.Forms.Label()
        Me.DistanceSouris_AE = New System.Windows.Forms.Label()
        Me.Touches_T = New System.Windows.Forms.Label()
        Me.Touches_AE = New System.Windows.Forms.Label()
        Me.Clics_T = New System.Windows.Forms.Label()
        Me.Clics_AE = New System.Windows.Forms.Label()
        Me.ClicsG_T = New System.Windows.Forms.Label()
        Me.ClicsG_AE = New System.Windows.Forms.Label()
        Me.ClicsD_T = New System.Windows.Forms.Label()
        Me.ClicsD_AE = New System.Windows.Forms.Label()
        Me.ClicsS_T = New System.Windows.Forms.Label()
        Me.ClicsS_AE = New System.Windows.Forms.Label()
        Me.Scrolls_T = New System.Windows.Forms.Label()
        Me.Scrolls_AE = New System.Windows.Forms.Label()
        Me.Uptime_T = New System.Windows.Forms.Label()
        Me.Uptime_AE = New System.Windows.Forms.Label()
        Me.Usetime_T = New System.Windows.Forms.Label()
        Me.Usetime_AE = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Proxy_bouton = New System.Windows.Forms.Button()
        Me.Proxy_text = New System.Windows.Forms.TextBox()
        Me.Proxy = New System.Windows.Forms.CheckBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Sauvegarder_toutes_les = New System.Windows.Forms.CheckBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Envoi_Auto_Km_Checkbox = New System.Windows.Forms.CheckBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Km_envoi_auto = New System.Windows.Forms.NumericUpDown()
        Me.Valeur_Sauvegarder_toutes_les = New System.Windows.Forms.NumericUpDown()
        Me.Heure_Envoi_Auto = New System.Windows.Forms.NumericUpDown()
        Me.Envoi_Auto_Heure_Checkbox = New System.Windows.Forms.CheckBox()
        Me.Compter_les_clics_speciaux = New System.Windows.Forms.CheckBox()
        Me.Lancer_au_demarrage_de_windows = New System.Windows.Forms.CheckBox()
        Me.Unites_Metriques_Anglaises = New System.Windows.Forms.CheckBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.C_Langue = New System.Windows.Forms.ComboBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.GroupBox_Mode_daffichage = New System.Windows.Forms.GroupBox()
        Me.Info_affichage_2 = New System.Windows.Forms.Label()
        Me.Info_affichage_1 = New System.Windows.Forms.Label()
        Me.GroupBox_Options_daffichage = New System.Windows.Forms.GroupBox()
        Me.Bloc_couleur_bg = New System.Windows.Forms.Panel()
        Me.Bloc_couleur_police = New System.Windows.Forms.Panel()
        Me.Bouton_Couleur_Background = New System.Windows.Forms.Button()
        Me.Bouton_Police_Couleur = New System.Windows.Forms.Button()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Transparence = New System.Windows.Forms.NumericUpDown()
        Me.Transparence_text = New System.Windows.Forms.Label()
        Me.Police_taille = New System.Windows.Forms.NumericUpDown()
        Me.Police_taille_text = New System.Windows.Forms.Label()
        Me.GroupBox_Informations_a_afficher = New System.Windows.Forms.GroupBox()
        Me.A_toujours_au_premier_plan = New System.Windows.Forms.CheckBox()
        Me.A_usetime = New System.Windows.Forms.CheckBox()
        Me.A_uptime = New System.Windows.Forms.CheckBox()
        Me.A_scrolls = New System.Windows.Forms.CheckBox()
        Me.A_clics = New System.Windows.Forms.CheckBox()
        Me.A_touches = New System.Windows.Forms.CheckBox()
        Me.A_distance_souris = New System.Windows.Forms.CheckBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.ChangerTeam = New System.Windows.Forms.Button()
        Me.ListeDesTeams = New System.Windows.Forms.ComboBox()
        Me.Team = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Bouton_verifier_les_donnees = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Bouton_effacer_login = New System.Windows.Forms.Button()
        Me.Bouton_enregistrer_login = New System.Windows.Forms.Button()
        Me.MotDePasse_text = New System.Windows.Forms.Label()
        Me.MotDePasse_valeur = New System.Windows.Forms.TextBox()
        Me.Pseudonyme_text = New System.Windows.Forms.Label()
        Me.Pseudonyme_valeur = New System.Windows.Forms.TextBox()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.TextareaLogs = New System.Windows.Forms.TextBox()
        Me.Dernier_log_text = New System.Windows.Forms.Label()
        Me.Taille_des_logs_valeur = New System.Windows.Forms.Label()
        Me.Taille_des_logs_texte = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Bouton_Parcourir = New System.Windows.Forms.Button()
        Me.Chemin_enregistrement_des_logs = New System.Windows.Forms.TextBox()
        Me.Bouton_vider_les_logs = New System.Windows.Forms.Button()
        Me.Bouton_voir_les_logs = New System.Windows.Forms.Button()
        Me.Enregistrer_les_logs = New System.Windows.Forms.CheckBox()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.apropos_titrelog = New System.Windows.Forms.Label()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.BoiteCouleur = New System.Windows.Forms.ColorDialog()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TimerMAJDonnees = New System.Windows.Forms.Timer(Me.components)
        Me.BoiteRepertoire = New System.Windows.Forms.FolderBrowserDialog()
        Me.TabControl1.SuspendLayout()
        Me.Données.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.Km_envoi_auto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Valeur_Sauvegarder_toutes_les, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Heure_Envoi_Auto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox_Mode_daffichage.SuspendLayout()
        Me.GroupBox_Options_daffichage.SuspendLayout()
        CType(Me.Transparence, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Police_taille, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox_Informations_a_afficher.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.Données)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.HotTrack = True
        Me.TabControl1.ImageList = Me.ImageList1
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(659, 361)
        Me.TabControl1.TabIndex = 0
        '
        'Données
        '
        Me.Données.BackColor = System.Drawing.Color.White
        Me.Données.Controls.Add(Me.TableLayoutPanel1)
        Me.Données.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Données.ImageKey = "Donnees.ico"
        Me.Données.Location = New System.Drawing.Point(4, 47)
        Me.Données.Name = "Données"
        Me.Données.Padding = New System.Windows.Forms.Padding(3)
        Me.Données.Size = New System.Drawing.Size(651, 310)
        Me.Données.TabIndex = 0
        Me.Données.Text = "Données"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.CausesValidation = False
        Me.TableLayoutPanel1.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.Inset
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 24.75248!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 37.62376!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 37.62376!))
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label3, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label4, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.Label5, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.Label6, 0, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Label7, 0, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.Label8, 0, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.Label9, 0, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.Label11, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label10, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.DistanceSouris_T, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.DistanceSouris_AE, 2, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Touches_T, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Touches_AE, 2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Clics_T, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Clics_AE, 2, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.ClicsG_T, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.ClicsG_AE, 2, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.ClicsD_T, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.ClicsD_AE, 2, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.ClicsS_T, 1, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.ClicsS_AE, 2, 6)
        Me.TableLayoutPanel1.Controls.Add(Me.Scrolls_T, 1, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.Scrolls_AE, 2, 7)
        Me.TableLayoutPanel1.Controls.Add(Me.Uptime_T, 1, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.Uptime_AE, 2, 8)
        Me.TableLayoutPanel1.Controls.Add(Me.Usetime_T, 1, 9)
        Me.TableLayoutPanel1.Controls.Add(Me.Usetime_AE, 2, 9)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(19, 7)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 10
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 45.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(612, 292)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label1.Location = New System.Drawing.Point(5, 54)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(110, 14)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Distance Souris"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label2.Location = New System.Drawing.Point(5, 81)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(61, 14)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Touches"
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label3.Location = New System.Drawing.Point(5, 108)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(38, 14)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Clics"
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label4.Location = New System.Drawing.Point(22, 135)
        Me.Label4.Margin = New System.Windows.Forms.Padding(20, 0, 3, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(86, 14)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Clics Gauche"
        '
        'Label5
        '
        Me.Label5.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label5.Location = New System.Drawing.Point(22, 162)
        Me.Label5.Margin = New System.Windows.Forms.Padding(20, 0, 3, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(69, 14)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Clics Droit"
        '
        'Label6
        '
        Me.Label6.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label6.Location = New System.Drawing.Point(22, 189)
        Me.Label6.Margin = New System.Windows.Forms.Padding(20, 0, 3, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(95, 14)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Clics Spéciaux"
        '
        'Label7
        '
        Me.Label7.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label7.Location = New System.Drawing.Point(5, 216)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(105, 14)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Scrolls Molette"
        '
        'Label8
        '
        Me.Label8.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label8.Location = New System.Drawing.Point(5, 243)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(54, 14)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "Uptime"
        '
        'Label9
        '
        Me.Label9.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label9.Location = New System.Drawing.Point(5, 270)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(68, 14)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "Use Time"
        '
        'Label11
        '
        Me.Label11.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label11.Location = New System.Drawing.Point(447, 15)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(97, 18)
        Me.Label11.TabIndex = 10
        Me.Label11.Text = "A envoyer"
        '
        'Label10
        '
        Me.Label10.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.DodgerBlue
        Me.Label10.Location = New System.Drawing.Point(240, 15)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(53, 18)
        Me.Label10.TabIndex = 9
        Me.Label10.Text = "Total"
        '
        'DistanceSouris_T
        '
        Me.DistanceSouris_T.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.DistanceSouris_T.AutoSize = True
        Me.DistanceSouris_T.Location = New System.Drawing.Point(258, 54)
        Me.DistanceSouris_T.Name = "DistanceSouris_T"
        Me.DistanceSouris_T.Size = New System.Drawing.Size(16, 14)
        Me.DistanceSouris_T.TabIndex = 11
        Me.DistanceSouris_T.Text = "0"
        '
        'DistanceSouris_AE
        '
        Me.DistanceSouris_AE.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.DistanceSouris_AE.AutoSize = True
        Me.DistanceSouris_AE.Location = New System.Drawing.Point(488, 54)
        Me.DistanceSouris_AE.Name = "DistanceSouris_AE"
        Me.DistanceSouris_AE.Size = New System.Drawing.Size(16, 14)
        Me.DistanceSouris_AE.TabIndex = 11
        Me.DistanceSouris_AE.Text = "0"
        '
        'Touches_T
        '
        Me.Touches_T.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Touches_T.AutoSize = True
        Me.Touches_T.Location = New System.Drawing.Point(258, 81)
        Me.Touches_T.Name = "Touches_T"
        Me.Touches_T.Size = New System.Drawing.Size(16, 14)
        Me.Touches_T.TabIndex = 12
        Me.Touches_T.Text = "0"
        '
        'Touches_AE
        '
        Me.Touches_AE.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Touches_AE.AutoSize = True
        Me.Touches_AE.Location = New System.Drawing.Point(488, 81)
        Me.Touches_AE.Name = "Touches_AE"
        Me.Touches_AE.Size = New System.Drawing.Size(16, 14)
        Me.Touches_AE.TabIndex = 12
        Me.Touches_AE.Text = "0"
        '
        'Clics_T
        '
        Me.Clics_T.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Clics_T.AutoSize = True
        Me.Clics_T.Location = New System.Drawing.Point(258, 108)
        Me.Clics_T.Name = "Clics_T"
        Me.Clics_T.Size = New System.Drawing.Size(16, 14)
        Me.Clics_T.TabIndex = 13
        Me.Clics_T.Text = "0"
        '
        'Clics_AE
        '
        Me.Clics_AE.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Clics_AE.AutoSize = True
        Me.Clics_AE.Location = New System.Drawing.Point(488, 108)
        Me.Clics_AE.Name = "Clics_AE"
        Me.Clics_AE.Size = New System.Drawing.Size(16, 14)
        Me.Clics_AE.TabIndex = 14
        Me.Clics_AE.Text = "0"
        '
        'ClicsG_T
        '
        Me.ClicsG_T.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ClicsG_T.AutoSize = True
        Me.ClicsG_T.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClicsG_T.Location = New System.Drawing.Point(259, 135)
        Me.ClicsG_T.Name = "ClicsG_T"
        Me.ClicsG_T.Size = New System.Drawing.Size(15, 14)
        Me.ClicsG_T.TabIndex = 15
        Me.ClicsG_T.Text = "0"
        '
        'ClicsG_AE
        '
        Me.ClicsG_AE.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ClicsG_AE.AutoSize = True
        Me.ClicsG_AE.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClicsG_AE.Location = New System.Drawing.Point(488, 135)
        Me.ClicsG_AE.Name = "ClicsG_AE"
        Me.ClicsG_AE.Size = New System.Drawing.Size(15, 14)
        Me.ClicsG_AE.TabIndex = 16
        Me.ClicsG_AE.Text = "0"
        '
        'ClicsD_T
        '
        Me.ClicsD_T.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ClicsD_T.AutoSize = True
        Me.ClicsD_T.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClicsD_T.Location = New System.Drawing.Point(259, 162)
        Me.ClicsD_T.Name = "ClicsD_T"
        Me.ClicsD_T.Size = New System.Drawing.Size(15, 14)
        Me.ClicsD_T.TabIndex = 17
        Me.ClicsD_T.Text = "0"
        '
        'ClicsD_AE
        '
        Me.ClicsD_AE.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ClicsD_AE.AutoSize = True
        Me.ClicsD_AE.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClicsD_AE.Location = New System.Drawing.Point(488, 162)
        Me.ClicsD_AE.Name = "ClicsD_AE"
        Me.ClicsD_AE.Size = New System.Drawing.Size(15, 14)
        Me.ClicsD_AE.TabIndex = 18
        Me.ClicsD_AE.Text = "0"
        '
        'ClicsS_T
        '
        Me.ClicsS_T.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ClicsS_T.AutoSize = True
        Me.ClicsS_T.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClicsS_T.Location = New System.Drawing.Point(259, 189)
        Me.ClicsS_T.Name = "ClicsS_T"
        Me.ClicsS_T.Size = New System.Drawing.Size(15, 14)
        Me.ClicsS_T.TabIndex = 19
        Me.ClicsS_T.Text = "0"
        '
        'ClicsS_AE
        '
        Me.ClicsS_AE.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ClicsS_AE.AutoSize = True
        Me.ClicsS_AE.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClicsS_AE.Location = New System.Drawing.Point(488, 189)
        Me.ClicsS_AE.Name = "ClicsS_AE"
        Me.ClicsS_AE.Size = New System.Drawing.Size(15, 14)
        Me.ClicsS_AE.TabIndex = 20
        Me.ClicsS_AE.Text = "0"
        '
        'Scrolls_T
        '
        Me.Scrolls_T.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Scrolls_T.AutoSize = True
        Me.Scrolls_T.Location = New System.Drawing.Point(258, 216)
        Me.Scrolls_T.Name = "Scrolls_T"
        Me.Scrolls_T.Size = New System.Drawing.Size(16, 14)
        Me.Scrolls_T.TabIndex = 21
        Me.Scrolls_T.Text = "0"
        '
        'Scrolls_AE
        '
        Me.Scrolls_AE.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Scrolls_AE.AutoSize = True
        Me.Scrolls_AE.Location = New System.Drawing.Point(488, 216)
        Me.Scrolls_AE.Name = "Scrolls_AE"
        Me.Scrolls_AE.Size = New System.Drawing.Size(16, 14)
        Me.Scrolls_AE.TabIndex = 22
        Me.Scrolls_AE.Text = "0"
        '
        'Uptime_T
        '
        Me.Uptime_T.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Uptime_T.AutoSize = True
        Me.Uptime_T.Location = New System.Drawing.Point(258, 243)
        Me.Uptime_T.Name = "Uptime_T"
        Me.Uptime_T.Size = New System.Drawing.Size(16, 14)
        Me.Uptime_T.TabIndex = 23
        Me.Uptime_T.Text = "0"
        '
        'Uptime_AE
        '
        Me.Uptime_AE.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Uptime_AE.AutoSize = True
        Me.Uptime_AE.Location = New System.Drawing.Point(488, 243)
        Me.Uptime_AE.Name = "Uptime_AE"
        Me.Uptime_AE.Size = New System.Drawing.Size(16, 14)
        Me.Uptime_AE.TabIndex = 24
        Me.Uptime_AE.Text = "0"
        '
        'Usetime_T
        '
        Me.Usetime_T.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Usetime_T.AutoSize = True
        Me.Usetime_T.Location = New System.Drawing.Point(258, 270)
        Me.Usetime_T.Name = "Usetime_T"
        Me.Usetime_T.Size = New System.Drawing.Size(16, 14)
        Me.Usetime_T.TabIndex = 25
        Me.Usetime_T.Text = "0"
        '
        'Usetime_AE
        '
        Me.Usetime_AE.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Usetime_AE.AutoSize = True
        Me.Usetime_AE.Location = New System.Drawing.Point(488, 270)
        Me.Usetime_AE.Name = "Usetime_AE"
        Me.Usetime_AE.Size = New System.Drawing.Size(16, 14)
        Me.Usetime_AE.TabIndex = 26
        Me.Usetime_AE.Text = "0"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.White
        Me.TabPage2.Controls.Add(Me.Proxy_bouton)
        Me.TabPage2.Controls.Add(Me.Proxy_text)
        Me.TabPage2.Controls.Add(Me.Proxy)
        Me.TabPage2.Controls.Add(Me.Label15)
        Me.TabPage2.Controls.Add(Me.Sauvegarder_toutes_les)
        Me.TabPage2.Controls.Add(Me.Label14)
        Me.TabPage2.Controls.Add(Me.Envoi_Auto_Km_Checkbox)
        Me.TabPage2.Controls.Add(Me.Label13)
        Me.TabPage2.Controls.Add(Me.Km_envoi_auto)
        Me.TabPage2.Controls.Add(Me.Valeur_Sauvegarder_toutes_les)
        Me.TabPage2.Controls.Add(Me.Heure_Envoi_Auto)
        Me.TabPage2.Controls.Add(Me.Envoi_Auto_Heure_Checkbox)
        Me.TabPage2.Controls.Add(Me.Compter_les_clics_speciaux)
        Me.TabPage2.Controls.Add(Me.Lancer_au_demarrage_de_windows)
        Me.TabPage2.Controls.Add(Me.Unites_Metriques_Anglaises)
        Me.TabPage2.Controls.Add(Me.Label12)
        Me.TabPage2.Controls.Add(Me.C_Langue)
        Me.TabPage2.ImageKey = "Config.ico"
        Me.TabPage2.Location = New System.Drawing.Point(4, 47)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TabPage2.Size = New System.Drawing.Size(651, 310)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Config"
        '
        'Proxy_bouton
        '
        Me.Proxy_bouton.Enabled = False
        Me.Proxy_bouton.Location = New System.Drawing.Point(526, 227)
        Me.Proxy_bouton.Name = "Proxy_bouton"
        Me.Proxy_bouton.Size = New System.Drawing.Size(75, 23)
        Me.Proxy_bouton.TabIndex = 15
        Me.Proxy_bouton.Text = "Définir"
        Me.Proxy_bouton.UseVisualStyleBackColor = True
        '
        'Proxy_text
        '
        Me.Proxy_text.Enabled = False
        Me.Proxy_text.Location = New System.Drawing.Point(148, 227)
        Me.Proxy_text.Name = "Proxy_text"
        Me.Proxy_text.Size = New System.Drawing.Size(363, 22)
        Me.Proxy_text.TabIndex = 14
        '
        'Proxy
        '
        Me.Proxy.AutoSize = True
        Me.Proxy.Enabled = False
        Me.Proxy.Location = New System.Drawing.Point(59, 231)
        Me.Proxy.Margin = New System.Windows.Forms.Padding(0, 10, 0, 10)
        Me.Proxy.Name = "Proxy"
        Me.Proxy.Size = New System.Drawing.Size(74, 18)
        Me.Proxy.TabIndex = 13
        Me.Proxy.Text = "Proxy :"
        Me.Proxy.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(301, 183)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(31, 14)
        Me.Label15.TabIndex = 11
        Me.Label15.Text = "min"
        '
        'Sauvegarder_toutes_les
        '
        Me.Sauvegarder_toutes_les.AutoSize = True
        Me.Sauvegarder_toutes_les.Location = New System.Drawing.Point(59, 183)
        Me.Sauvegarder_toutes_les.Margin = New System.Windows.Forms.Padding(0, 10, 0, 10)
        Me.Sauvegarder_toutes_les.Name = "Sauvegarder_toutes_les"
        Me.Sauvegarder_toutes_les.Size = New System.Drawing.Size(179, 18)
        Me.Sauvegarder_toutes_les.TabIndex = 10
        Me.Sauvegarder_toutes_les.Text = "Sauvegarder toutes les"
        Me.Sauvegarder_toutes_les.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(469, 153)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(28, 14)
        Me.Label14.TabIndex = 9
        Me.Label14.Text = "Km"
        '
        'Envoi_Auto_Km_Checkbox
        '
        Me.Envoi_Auto_Km_Checkbox.AutoSize = True
        Me.Envoi_Auto_Km_Checkbox.Location = New System.Drawing.Point(336, 153)
        Me.Envoi_Auto_Km_Checkbox.Name = "Envoi_Auto_Km_Checkbox"
        Me.Envoi_Auto_Km_Checkbox.Size = New System.Drawing.Size(80, 18)
        Me.Envoi_Auto_Km_Checkbox.TabIndex = 8
        Me.Envoi_Auto_Km_Checkbox.Text = "Tous les"
        Me.Envoi_Auto_Km_Checkbox.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(217, 154)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(17, 14)
        Me.Label13.TabIndex = 7
        Me.Label13.Text = "H"
        '
        'Km_envoi_auto
        '
        Me.Km_envoi_auto.Location = New System.Drawing.Point(422, 153)
        Me.Km_envoi_auto.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.Km_envoi_auto.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Km_envoi_auto.Name = "Km_envoi_auto"
        Me.Km_envoi_auto.Size = New System.Drawing.Size(41, 22)
        Me.Km_envoi_auto.TabIndex = 6
        Me.Km_envoi_auto.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'Valeur_Sauvegarder_toutes_les
        '
        Me.Valeur_Sauvegarder_toutes_les.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.Valeur_Sauvegarder_toutes_les.Location = New System.Drawing.Point(241, 180)
        Me.Valeur_Sauvegarder_toutes_les.Maximum = New Decimal(New Integer() {360, 0, 0, 0})
        Me.Valeur_Sauvegarder_toutes_les.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.Valeur_Sauvegarder_toutes_les.Name = "Valeur_Sauvegarder_toutes_les"
        Me.Valeur_Sauvegarder_toutes_les.Size = New System.Drawing.Size(55, 22)
        Me.Valeur_Sauvegarder_toutes_les.TabIndex = 6
        Me.Valeur_Sauvegarder_toutes_les.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Heure_Envoi_Auto
        '
        Me.Heure_Envoi_Auto.Location = New System.Drawing.Point(169, 152)
        Me.Heure_Envoi_Auto.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.Heure_Envoi_Auto.Name = "Heure_Envoi_Auto"
        Me.Heure_Envoi_Auto.Size = New System.Drawing.Size(42, 22)
        Me.Heure_Envoi_Auto.TabIndex = 6
        '
        'Envoi_Auto_Heure_Checkbox
        '
        Me.Envoi_Auto_Heure_Checkbox.AutoSize = True
        Me.Envoi_Auto_Heure_Checkbox.Location = New System.Drawing.Point(59, 153)
        Me.Envoi_Auto_Heure_Checkbox.Margin = New System.Windows.Forms.Padding(0, 10, 0, 10)
        Me.Envoi_Auto_Heure_Checkbox.Name = "Envoi_Auto_Heure_Checkbox"
        Me.Envoi_Auto_Heure_Checkbox.Size = New System.Drawing.Size(107, 18)
        Me.Envoi_Auto_Heure_Checkbox.TabIndex = 5
        Me.Envoi_Auto_Heure_Checkbox.Text = "Envoi auto à"
        Me.Envoi_Auto_Heure_Checkbox.UseVisualStyleBackColor = True
        '
        'Compter_les_clics_speciaux
        '
        Me.Compter_les_clics_speciaux.AutoSize = True
        Me.Compter_les_clics_speciaux.Enabled = False
        Me.Compter_les_clics_speciaux.Location = New System.Drawing.Point(59, 123)
        Me.Compter_les_clics_speciaux.Margin = New System.Windows.Forms.Padding(0, 10, 0, 10)
        Me.Compter_les_clics_speciaux.Name = "Compter_les_clics_speciaux"
        Me.Compter_les_clics_speciaux.Size = New System.Drawing.Size(501, 18)
        Me.Compter_les_clics_speciaux.TabIndex = 4
        Me.Compter_les_clics_speciaux.Text = "Compter les clics spéciaux (autres que boutons droit, gauche et central)"
        Me.Compter_les_clics_speciaux.UseVisualStyleBackColor = True
        '
        'Lancer_au_demarrage_de_windows
        '
        Me.Lancer_au_demarrage_de_windows.AutoSize = True
        Me.Lancer_au_demarrage_de_windows.Location = New System.Drawing.Point(59, 93)
        Me.Lancer_au_demarrage_de_windows.Margin = New System.Windows.Forms.Padding(0, 10, 0, 10)
        Me.Lancer_au_demarrage_de_windows.Name = "Lancer_au_demarrage_de_windows"
        Me.Lancer_au_demarrage_de_windows.Size = New System.Drawing.Size(252, 18)
        Me.Lancer_au_demarrage_de_windows.TabIndex = 3
        Me.Lancer_au_demarrage_de_windows.Text = "Lancer au démarrage de Windows"
        Me.Lancer_au_demarrage_de_windows.UseVisualStyleBackColor = True
        '
        'Unites_Metriques_Anglaises
        '
        Me.Unites_Metriques_Anglaises.AutoSize = True
        Me.Unites_Metriques_Anglaises.Enabled = False
        Me.Unites_Metriques_Anglaises.Location = New System.Drawing.Point(336, 63)
        Me.Unites_Metriques_Anglaises.Name = "Unites_Metriques_Anglaises"
        Me.Unites_Metriques_Anglaises.Size = New System.Drawing.Size(204, 18)
        Me.Unites_Metriques_Anglaises.TabIndex = 2
        Me.Unites_Metriques_Anglaises.Text = "Unités Métriques Anglaises"
        Me.Unites_Metriques_Anglaises.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(59, 63)
        Me.Label12.Margin = New System.Windows.Forms.Padding(0, 10, 0, 10)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(64, 14)
        Me.Label12.TabIndex = 1
        Me.Label12.Text = "Langue :"
        '
        'C_Langue
        '
        Me.C_Langue.Enabled = False
        Me.C_Langue.FormattingEnabled = True
        Me.C_Langue.Items.AddRange(New Object() {"English", "Español", "Français", "Portugues"})
        Me.C_Langue.Location = New System.Drawing.Point(148, 58)
        Me.C_Langue.Name = "C_Langue"
        Me.C_Langue.Size = New System.Drawing.Size(121, 22)
        Me.C_Langue.TabIndex = 0
        Me.C_Langue.Text = "Français"
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.White
        Me.TabPage3.Controls.Add(Me.GroupBox_Mode_daffichage)
        Me.TabPage3.Controls.Add(Me.GroupBox_Options_daffichage)
        Me.TabPage3.Controls.Add(Me.GroupBox_Informations_a_afficher)
        Me.TabPage3.ImageKey = "Affichage.ico"
        Me.TabPage3.Location = New System.Drawing.Point(4, 47)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(651, 310)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Affichage"
        '
        'GroupBox_Mode_daffichage
        '
        Me.GroupBox_Mode_daffichage.Controls.Add(Me.Info_affichage_2)
        Me.GroupBox_Mode_daffichage.Controls.Add(Me.Info_affichage_1)
        Me.GroupBox_Mode_daffichage.Location = New System.Drawing.Point(17, 236)
        Me.GroupBox_Mode_daffichage.Name = "GroupBox_Mode_daffichage"
        Me.GroupBox_Mode_daffichage.Size = New System.Drawing.Size(608, 68)
        Me.GroupBox_Mode_daffichage.TabIndex = 3
        Me.GroupBox_Mode_daffichage.TabStop = False
        Me.GroupBox_Mode_daffichage.Text = "Mode d'affichage"
        '
        'Info_affichage_2
        '
        Me.Info_affichage_2.AutoSize = True
        Me.Info_affichage_2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Info_affichage_2.ForeColor = System.Drawing.Color.DimGray
        Me.Info_affichage_2.Location = New System.Drawing.Point(6, 34)
        Me.Info_affichage_2.Name = "Info_affichage_2"
        Me.Info_affichage_2.Size = New System.Drawing.Size(591, 16)
        Me.Info_affichage_2.TabIndex = 0
        Me.Info_affichage_2.Text = "Clic droit pour basculer entre : à envoyer, total, vitesse instantanée, vitesse m" & _
            "oyenne"
        '
        'Info_affichage_1
        '
        Me.Info_affichage_1.AutoSize = True
        Me.Info_affichage_1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Info_affichage_1.ForeColor = System.Drawing.Color.DimGray
        Me.Info_affichage_1.Location = New System.Drawing.Point(157, 18)
        Me.Info_affichage_1.Name = "Info_affichage_1"
        Me.Info_affichage_1.Size = New System.Drawing.Size(295, 16)
        Me.Info_affichage_1.TabIndex = 0
        Me.Info_affichage_1.Text = "Clic gauche sur l'affichage pour le déplacer"
        '
        'GroupBox_Options_daffichage
        '
        Me.GroupBox_Options_daffichage.Controls.Add(Me.Bloc_couleur_bg)
        Me.GroupBox_Options_daffichage.Controls.Add(Me.Bloc_couleur_police)
        Me.GroupBox_Options_daffichage.Controls.Add(Me.Bouton_Couleur_Background)
        Me.GroupBox_Options_daffichage.Controls.Add(Me.Bouton_Police_Couleur)
        Me.GroupBox_Options_daffichage.Controls.Add(Me.Label16)
        Me.GroupBox_Options_daffichage.Controls.Add(Me.Transparence)
        Me.GroupBox_Options_daffichage.Controls.Add(Me.Transparence_text)
        Me.GroupBox_Options_daffichage.Controls.Add(Me.Police_taille)
        Me.GroupBox_Options_daffichage.Controls.Add(Me.Police_taille_text)
        Me.GroupBox_Options_daffichage.Location = New System.Drawing.Point(17, 125)
        Me.GroupBox_Options_daffichage.Name = "GroupBox_Options_daffichage"
        Me.GroupBox_Options_daffichage.Size = New System.Drawing.Size(608, 96)
        Me.GroupBox_Options_daffichage.TabIndex = 2
        Me.GroupBox_Options_daffichage.TabStop = False
        Me.GroupBox_Options_daffichage.Text = "Options d'affichage"
        '
        'Bloc_couleur_bg
        '
        Me.Bloc_couleur_bg.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Bloc_couleur_bg.Location = New System.Drawing.Point(300, 61)
        Me.Bloc_couleur_bg.Name = "Bloc_couleur_bg"
        Me.Bloc_couleur_bg.Size = New System.Drawing.Size(20, 20)
        Me.Bloc_couleur_bg.TabIndex = 7
        '
        'Bloc_couleur_police
        '
        Me.Bloc_couleur_police.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Bloc_couleur_police.Location = New System.Drawing.Point(300, 24)
        Me.Bloc_couleur_police.Name = "Bloc_couleur_police"
        Me.Bloc_couleur_police.Size = New System.Drawing.Size(20, 20)
        Me.Bloc_couleur_police.TabIndex = 6
        '
        'Bouton_Couleur_Background
        '
        Me.Bouton_Couleur_Background.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bouton_Couleur_Background.Location = New System.Drawing.Point(348, 61)
        Me.Bouton_Couleur_Background.Name = "Bouton_Couleur_Background"
        Me.Bouton_Couleur_Background.Size = New System.Drawing.Size(237, 23)
        Me.Bouton_Couleur_Background.TabIndex = 5
        Me.Bouton_Couleur_Background.Text = "Couleur du fond"
        Me.Bouton_Couleur_Background.UseVisualStyleBackColor = True
        '
        'Bouton_Police_Couleur
        '
        Me.Bouton_Police_Couleur.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bouton_Police_Couleur.Location = New System.Drawing.Point(348, 21)
        Me.Bouton_Police_Couleur.Name = "Bouton_Police_Couleur"
        Me.Bouton_Police_Couleur.Size = New System.Drawing.Size(237, 23)
        Me.Bouton_Police_Couleur.TabIndex = 5
        Me.Bouton_Police_Couleur.Text = "Couleur de la police"
        Me.Bouton_Police_Couleur.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(178, 65)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(22, 14)
        Me.Label16.TabIndex = 4
        Me.Label16.Text = "%"
        '
        'Transparence
        '
        Me.Transparence.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.Transparence.Location = New System.Drawing.Point(130, 63)
        Me.Transparence.Maximum = New Decimal(New Integer() {90, 0, 0, 0})
        Me.Transparence.Name = "Transparence"
        Me.Transparence.Size = New System.Drawing.Size(46, 22)
        Me.Transparence.TabIndex = 3
        Me.Transparence.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Transparence.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'Transparence_text
        '
        Me.Transparence_text.AutoSize = True
        Me.Transparence_text.Location = New System.Drawing.Point(17, 65)
        Me.Transparence_text.Name = "Transparence_text"
        Me.Transparence_text.Size = New System.Drawing.Size(106, 14)
        Me.Transparence_text.TabIndex = 2
        Me.Transparence_text.Text = "Transparence :"
        '
        'Police_taille
        '
        Me.Police_taille.Location = New System.Drawing.Point(75, 23)
        Me.Police_taille.Maximum = New Decimal(New Integer() {16, 0, 0, 0})
        Me.Police_taille.Minimum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.Police_taille.Name = "Police_taille"
        Me.Police_taille.Size = New System.Drawing.Size(41, 22)
        Me.Police_taille.TabIndex = 1
        Me.Police_taille.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Police_taille.Value = New Decimal(New Integer() {9, 0, 0, 0})
        '
        'Police_taille_text
        '
        Me.Police_taille_text.AutoSize = True
        Me.Police_taille_text.Location = New System.Drawing.Point(17, 25)
        Me.Police_taille_text.Name = "Police_taille_text"
        Me.Police_taille_text.Size = New System.Drawing.Size(52, 14)
        Me.Police_taille_text.TabIndex = 0
        Me.Police_taille_text.Text = "Taille :"
        '
        'GroupBox_Informations_a_afficher
        '
        Me.GroupBox_Informations_a_afficher.Controls.Add(Me.A_toujours_au_premier_plan)
        Me.GroupBox_Informations_a_afficher.Controls.Add(Me.A_usetime)
        Me.GroupBox_Informations_a_afficher.Controls.Add(Me.A_uptime)
        Me.GroupBox_Informations_a_afficher.Controls.Add(Me.A_scrolls)
        Me.GroupBox_Informations_a_afficher.Controls.Add(Me.A_clics)
        Me.GroupBox_Informations_a_afficher.Controls.Add(Me.A_touches)
        Me.GroupBox_Informations_a_afficher.Controls.Add(Me.A_distance_souris)
        Me.GroupBox_Informations_a_afficher.Location = New System.Drawing.Point(17, 12)
        Me.GroupBox_Informations_a_afficher.Name = "GroupBox_Informations_a_afficher"
        Me.GroupBox_Informations_a_afficher.Size = New System.Drawing.Size(608, 97)
        Me.GroupBox_Informations_a_afficher.TabIndex = 0
        Me.GroupBox_Informations_a_afficher.TabStop = False
        Me.GroupBox_Informations_a_afficher.Text = "Informations à afficher"
        '
        'A_toujours_au_premier_plan
        '
        Me.A_toujours_au_premier_plan.AutoSize = True
        Me.A_toujours_au_premier_plan.Location = New System.Drawing.Point(20, 71)
        Me.A_toujours_au_premier_plan.Name = "A_toujours_au_premier_plan"
        Me.A_toujours_au_premier_plan.Size = New System.Drawing.Size(192, 18)
        Me.A_toujours_au_premier_plan.TabIndex = 6
        Me.A_toujours_au_premier_plan.Text = "Toujours au premier plan"
        Me.A_toujours_au_premier_plan.UseVisualStyleBackColor = True
        '
        'A_usetime
        '
        Me.A_usetime.AutoSize = True
        Me.A_usetime.Location = New System.Drawing.Point(446, 47)
        Me.A_usetime.Name = "A_usetime"
        Me.A_usetime.Size = New System.Drawing.Size(87, 18)
        Me.A_usetime.TabIndex = 5
        Me.A_usetime.Text = "Use Time"
        Me.A_usetime.UseVisualStyleBackColor = True
        '
        'A_uptime
        '
        Me.A_uptime.AutoSize = True
        Me.A_uptime.Location = New System.Drawing.Point(446, 22)
        Me.A_uptime.Name = "A_uptime"
        Me.A_uptime.Size = New System.Drawing.Size(73, 18)
        Me.A_uptime.TabIndex = 4
        Me.A_uptime.Text = "Uptime"
        Me.A_uptime.UseVisualStyleBackColor = True
        '
        'A_scrolls
        '
        Me.A_scrolls.AutoSize = True
        Me.A_scrolls.Location = New System.Drawing.Point(254, 47)
        Me.A_scrolls.Name = "A_scrolls"
        Me.A_scrolls.Size = New System.Drawing.Size(71, 18)
        Me.A_scrolls.TabIndex = 3
        Me.A_scrolls.Text = "Scrolls"
        Me.A_scrolls.UseVisualStyleBackColor = True
        '
        'A_clics
        '
        Me.A_clics.AutoSize = True
        Me.A_clics.Location = New System.Drawing.Point(254, 22)
        Me.A_clics.Name = "A_clics"
        Me.A_clics.Size = New System.Drawing.Size(57, 18)
        Me.A_clics.TabIndex = 2
        Me.A_clics.Text = "Clics"
        Me.A_clics.UseVisualStyleBackColor = True
        '
        'A_touches
        '
        Me.A_touches.AutoSize = True
        Me.A_touches.Location = New System.Drawing.Point(20, 47)
        Me.A_touches.Name = "A_touches"
        Me.A_touches.Size = New System.Drawing.Size(80, 18)
        Me.A_touches.TabIndex = 1
        Me.A_touches.Text = "Touches"
        Me.A_touches.UseVisualStyleBackColor = True
        '
        'A_distance_souris
        '
        Me.A_distance_souris.AutoSize = True
        Me.A_distance_souris.Location = New System.Drawing.Point(20, 22)
        Me.A_distance_souris.Name = "A_distance_souris"
        Me.A_distance_souris.Size = New System.Drawing.Size(127, 18)
        Me.A_distance_souris.TabIndex = 0
        Me.A_distance_souris.Text = "Distance souris"
        Me.A_distance_souris.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.Color.White
        Me.TabPage4.Controls.Add(Me.GroupBox5)
        Me.TabPage4.Controls.Add(Me.GroupBox2)
        Me.TabPage4.Controls.Add(Me.GroupBox1)
        Me.TabPage4.ImageKey = "Compte.ico"
        Me.TabPage4.Location = New System.Drawing.Point(4, 47)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(651, 310)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Compte"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.ChangerTeam)
        Me.GroupBox5.Controls.Add(Me.ListeDesTeams)
        Me.GroupBox5.Controls.Add(Me.Team)
        Me.GroupBox5.Location = New System.Drawing.Point(32, 157)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(586, 53)
        Me.GroupBox5.TabIndex = 2
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Changer de team"
        '
        'ChangerTeam
        '
        Me.ChangerTeam.Location = New System.Drawing.Point(505, 25)
        Me.ChangerTeam.Name = "ChangerTeam"
        Me.ChangerTeam.Size = New System.Drawing.Size(75, 23)
        Me.ChangerTeam.TabIndex = 2
        Me.ChangerTeam.Text = "Changer"
        Me.ChangerTeam.UseVisualStyleBackColor = True
        '
        'ListeDesTeams
        '
        Me.ListeDesTeams.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListeDesTeams.FormattingEnabled = True
        Me.ListeDesTeams.Location = New System.Drawing.Point(64, 25)
        Me.ListeDesTeams.Name = "ListeDesTeams"
        Me.ListeDesTeams.Size = New System.Drawing.Size(435, 22)
        Me.ListeDesTeams.TabIndex = 1
        '
        'Team
        '
        Me.Team.AutoSize = True
        Me.Team.Location = New System.Drawing.Point(6, 29)
        Me.Team.Name = "Team"
        Me.Team.Size = New System.Drawing.Size(52, 14)
        Me.Team.TabIndex = 0
        Me.Team.Text = "Team :"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.Bouton_verifier_les_donnees)
        Me.GroupBox2.Location = New System.Drawing.Point(32, 216)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(586, 88)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(37, 59)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(485, 14)
        Me.Label17.TabIndex = 5
        Me.Label17.Text = "Compare et ajuste vos données totales avec votre compte sur le serveur"
        '
        'Bouton_verifier_les_donnees
        '
        Me.Bouton_verifier_les_donnees.Location = New System.Drawing.Point(204, 21)
        Me.Bouton_verifier_les_donnees.Name = "Bouton_verifier_les_donnees"
        Me.Bouton_verifier_les_donnees.Size = New System.Drawing.Size(193, 23)
        Me.Bouton_verifier_les_donnees.TabIndex = 6
        Me.Bouton_verifier_les_donnees.Text = "Rapatrier les données"
        Me.Bouton_verifier_les_donnees.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Bouton_effacer_login)
        Me.GroupBox1.Controls.Add(Me.Bouton_enregistrer_login)
        Me.GroupBox1.Controls.Add(Me.MotDePasse_text)
        Me.GroupBox1.Controls.Add(Me.MotDePasse_valeur)
        Me.GroupBox1.Controls.Add(Me.Pseudonyme_text)
        Me.GroupBox1.Controls.Add(Me.Pseudonyme_valeur)
        Me.GroupBox1.Location = New System.Drawing.Point(32, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(586, 145)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Informations de connexion"
        '
        'Bouton_effacer_login
        '
        Me.Bouton_effacer_login.Location = New System.Drawing.Point(321, 98)
        Me.Bouton_effacer_login.Name = "Bouton_effacer_login"
        Me.Bouton_effacer_login.Size = New System.Drawing.Size(193, 23)
        Me.Bouton_effacer_login.TabIndex = 5
        Me.Bouton_effacer_login.Text = "Effacer"
        Me.Bouton_effacer_login.UseVisualStyleBackColor = True
        '
        'Bouton_enregistrer_login
        '
        Me.Bouton_enregistrer_login.Location = New System.Drawing.Point(40, 98)
        Me.Bouton_enregistrer_login.Name = "Bouton_enregistrer_login"
        Me.Bouton_enregistrer_login.Size = New System.Drawing.Size(193, 23)
        Me.Bouton_enregistrer_login.TabIndex = 4
        Me.Bouton_enregistrer_login.Text = "Enregistrer"
        Me.Bouton_enregistrer_login.UseVisualStyleBackColor = True
        '
        'MotDePasse_text
        '
        Me.MotDePasse_text.AutoSize = True
        Me.MotDePasse_text.Location = New System.Drawing.Point(37, 67)
        Me.MotDePasse_text.Name = "MotDePasse_text"
        Me.MotDePasse_text.Size = New System.Drawing.Size(102, 14)
        Me.MotDePasse_text.TabIndex = 3
        Me.MotDePasse_text.Text = "Mot de passe :"
        '
        'MotDePasse_valeur
        '
        Me.MotDePasse_valeur.Location = New System.Drawing.Point(204, 64)
        Me.MotDePasse_valeur.Name = "MotDePasse_valeur"
        Me.MotDePasse_valeur.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.MotDePasse_valeur.ShortcutsEnabled = False
        Me.MotDePasse_valeur.Size = New System.Drawing.Size(310, 22)
        Me.MotDePasse_valeur.TabIndex = 2
        Me.MotDePasse_valeur.UseSystemPasswordChar = True
        '
        'Pseudonyme_text
        '
        Me.Pseudonyme_text.AutoSize = True
        Me.Pseudonyme_text.Location = New System.Drawing.Point(37, 33)
        Me.Pseudonyme_text.Name = "Pseudonyme_text"
        Me.Pseudonyme_text.Size = New System.Drawing.Size(100, 14)
        Me.Pseudonyme_text.TabIndex = 1
        Me.Pseudonyme_text.Text = "Pseudonyme :"
        '
        'Pseudonyme_valeur
        '
        Me.Pseudonyme_valeur.Location = New System.Drawing.Point(204, 30)
        Me.Pseudonyme_valeur.Name = "Pseudonyme_valeur"
        Me.Pseudonyme_valeur.Size = New System.Drawing.Size(310, 22)
        Me.Pseudonyme_valeur.TabIndex = 0
        '
        'TabPage5
        '
        Me.TabPage5.BackColor = System.Drawing.Color.White
        Me.TabPage5.Controls.Add(Me.GroupBox4)
        Me.TabPage5.Controls.Add(Me.GroupBox3)
        Me.TabPage5.ImageKey = "Logs.ico"
        Me.TabPage5.Location = New System.Drawing.Point(4, 47)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(651, 310)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Logs"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.TextareaLogs)
        Me.GroupBox4.Controls.Add(Me.Dernier_log_text)
        Me.GroupBox4.Controls.Add(Me.Taille_des_logs_valeur)
        Me.GroupBox4.Controls.Add(Me.Taille_des_logs_texte)
        Me.GroupBox4.Location = New System.Drawing.Point(18, 118)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(611, 188)
        Me.GroupBox4.TabIndex = 1
        Me.GroupBox4.TabStop = False
        '
        'TextareaLogs
        '
        Me.TextareaLogs.BackColor = System.Drawing.Color.White
        Me.TextareaLogs.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextareaLogs.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextareaLogs.Location = New System.Drawing.Point(139, 58)
        Me.TextareaLogs.Multiline = True
        Me.TextareaLogs.Name = "TextareaLogs"
        Me.TextareaLogs.ReadOnly = True
        Me.TextareaLogs.Size = New System.Drawing.Size(349, 113)
        Me.TextareaLogs.TabIndex = 3
        '
        'Dernier_log_text
        '
        Me.Dernier_log_text.AutoSize = True
        Me.Dernier_log_text.Location = New System.Drawing.Point(28, 58)
        Me.Dernier_log_text.Name = "Dernier_log_text"
        Me.Dernier_log_text.Size = New System.Drawing.Size(104, 14)
        Me.Dernier_log_text.TabIndex = 2
        Me.Dernier_log_text.Text = "Derniers logs :"
        '
        'Taille_des_logs_valeur
        '
        Me.Taille_des_logs_valeur.AutoSize = True
        Me.Taille_des_logs_valeur.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.Taille_des_logs_valeur.Location = New System.Drawing.Point(149, 26)
        Me.Taille_des_logs_valeur.MinimumSize = New System.Drawing.Size(55, 14)
        Me.Taille_des_logs_valeur.Name = "Taille_des_logs_valeur"
        Me.Taille_des_logs_valeur.Size = New System.Drawing.Size(55, 14)
        Me.Taille_des_logs_valeur.TabIndex = 1
        Me.Taille_des_logs_valeur.Text = "0 Ko"
        Me.Taille_des_logs_valeur.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Taille_des_logs_texte
        '
        Me.Taille_des_logs_texte.AutoSize = True
        Me.Taille_des_logs_texte.Location = New System.Drawing.Point(22, 26)
        Me.Taille_des_logs_texte.Name = "Taille_des_logs_texte"
        Me.Taille_des_logs_texte.Size = New System.Drawing.Size(110, 14)
        Me.Taille_des_logs_texte.TabIndex = 0
        Me.Taille_des_logs_texte.Text = "Taille des logs :"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Bouton_Parcourir)
        Me.GroupBox3.Controls.Add(Me.Chemin_enregistrement_des_logs)
        Me.GroupBox3.Controls.Add(Me.Bouton_vider_les_logs)
        Me.GroupBox3.Controls.Add(Me.Bouton_voir_les_logs)
        Me.GroupBox3.Controls.Add(Me.Enregistrer_les_logs)
        Me.GroupBox3.Location = New System.Drawing.Point(18, 18)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(611, 82)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        '
        'Bouton_Parcourir
        '
        Me.Bouton_Parcourir.Location = New System.Drawing.Point(504, 15)
        Me.Bouton_Parcourir.Name = "Bouton_Parcourir"
        Me.Bouton_Parcourir.Size = New System.Drawing.Size(97, 23)
        Me.Bouton_Parcourir.TabIndex = 4
        Me.Bouton_Parcourir.Text = "Parcourir"
        Me.Bouton_Parcourir.UseVisualStyleBackColor = True
        '
        'Chemin_enregistrement_des_logs
        '
        Me.Chemin_enregistrement_des_logs.Enabled = False
        Me.Chemin_enregistrement_des_logs.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chemin_enregistrement_des_logs.Location = New System.Drawing.Point(214, 17)
        Me.Chemin_enregistrement_des_logs.Name = "Chemin_enregistrement_des_logs"
        Me.Chemin_enregistrement_des_logs.ReadOnly = True
        Me.Chemin_enregistrement_des_logs.Size = New System.Drawing.Size(274, 21)
        Me.Chemin_enregistrement_des_logs.TabIndex = 3
        '
        'Bouton_vider_les_logs
        '
        Me.Bouton_vider_les_logs.Location = New System.Drawing.Point(375, 46)
        Me.Bouton_vider_les_logs.Name = "Bouton_vider_les_logs"
        Me.Bouton_vider_les_logs.Size = New System.Drawing.Size(208, 23)
        Me.Bouton_vider_les_logs.TabIndex = 2
        Me.Bouton_vider_les_logs.Text = "Vider les logs"
        Me.Bouton_vider_les_logs.UseVisualStyleBackColor = True
        '
        'Bouton_voir_les_logs
        '
        Me.Bouton_voir_les_logs.Location = New System.Drawing.Point(28, 46)
        Me.Bouton_voir_les_logs.Name = "Bouton_voir_les_logs"
        Me.Bouton_voir_les_logs.Size = New System.Drawing.Size(208, 23)
        Me.Bouton_voir_les_logs.TabIndex = 2
        Me.Bouton_voir_les_logs.Text = "Voir les logs"
        Me.Bouton_voir_les_logs.UseVisualStyleBackColor = True
        '
        'Enregistrer_les_logs
        '
        Me.Enregistrer_les_logs.AutoSize = True
        Me.Enregistrer_les_logs.Location = New System.Drawing.Point(21, 19)
        Me.Enregistrer_les_logs.Name = "Enregistrer_les_logs"
        Me.Enregistrer_les_logs.Size = New System.Drawing.Size(189, 18)
        Me.Enregistrer_les_logs.TabIndex = 0
        Me.Enregistrer_les_logs.Text = "Enregistrer les logs dans"
        Me.Enregistrer_les_logs.UseVisualStyleBackColor = True
        '
        'TabPage6
        '
        Me.TabPage6.BackColor = System.Drawing.Color.White
        Me.TabPage6.Controls.Add(Me.Label22)
        Me.TabPage6.Controls.Add(Me.Label26)
        Me.TabPage6.Controls.Add(Me.Label18)
        Me.TabPage6.Controls.Add(Me.Label25)
        Me.TabPage6.Controls.Add(Me.Label24)
        Me.TabPage6.Controls.Add(Me.Label23)
        Me.TabPage6.Controls.Add(Me.Label21)
        Me.TabPage6.Controls.Add(Me.Label20)
        Me.TabPage6.Controls.Add(Me.Label19)
        Me.TabPage6.Controls.Add(Me.apropos_titrelog)
        Me.TabPage6.ImageKey = "About.ico"
        Me.TabPage6.Location = New System.Drawing.Point(4, 47)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(651, 310)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "A propos"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(188, 208)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(274, 14)
        Me.Label22.TabIndex = 7
        Me.Label22.Text = "Alpha, Bravo, Charlie et Delta"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(188, 194)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(65, 14)
        Me.Label26.TabIndex = 6
        Me.Label26.Text = "partenaire.example"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(53, 133)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(404, 14)
        Me.Label18.TabIndex = 5
        Me.Label18.Text = "Développeur version Windows Vista : Pseudo3 pour Exemplia"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(201, 273)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(234, 14)
        Me.Label25.TabIndex = 4
        Me.Label25.Text = "Copyright ©2003-2008 - EXEMPLIA"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.Label24.Location = New System.Drawing.Point(215, 60)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(220, 16)
        Me.Label24.TabIndex = 3
        Me.Label24.Text = "a client for The Marmot Project"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(188, 180)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(173, 14)
        Me.Label23.TabIndex = 2
        Me.Label23.Text = "Exemplia (www.exemplia.example)"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(53, 180)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(129, 14)
        Me.Label21.TabIndex = 1
        Me.Label21.Text = "Special thanks to :"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(53, 119)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(445, 14)
        Me.Label20.TabIndex = 1
        Me.Label20.Text = "Développeur version Windows Vista bêta : Pseudo2 pour Exemplia"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(53, 105)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(301, 14)
        Me.Label19.TabIndex = 1
        Me.Label19.Text = "Créateur original : Pseudo1 (Jean Dupont)"
        '
        'apropos_titrelog
        '
        Me.apropos_titrelog.Font = New System.Drawing.Font("Verdana", 22.0!, System.Drawing.FontStyle.Bold)
        Me.apropos_titrelog.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.apropos_titrelog.Location = New System.Drawing.Point(24, 24)
        Me.apropos_titrelog.Name = "apropos_titrelog"
        Me.apropos_titrelog.Size = New System.Drawing.Size(600, 36)
        Me.apropos_titrelog.TabIndex = 0
        Me.apropos_titrelog.Text = "The Turtle v4.4"
        Me.apropos_titrelog.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "Donnees.ico")
        Me.ImageList1.Images.SetKeyName(1, "Config.ico")
        Me.ImageList1.Images.SetKeyName(2, "Affichage.ico")
        Me.ImageList1.Images.SetKeyName(3, "Compte.ico")
        Me.ImageList1.Images.SetKeyName(4, "Logs.ico")
        Me.ImageList1.Images.SetKeyName(5, "About.ico")
        '
        'BoiteCouleur
        '
        Me.BoiteCouleur.SolidColorOnly = True
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(427, 375)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(237, 25)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "Sauvegarder et fermer"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'TimerMAJDonnees
        '
        Me.TimerMAJDonnees.Interval = 50
        '
        'BoiteRepertoire
        '
        Me.BoiteRepertoire.RootFolder = System.Environment.SpecialFolder.MyComputer
        '
        'Config
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.ClientSize = New System.Drawing.Size(676, 403)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Config"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "The Turtle 4.4 - Panneau de configuration"
        Me.TabControl1.ResumeLayout(False)
        Me.Données.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.Km_envoi_auto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Valeur_Sauvegarder_toutes_les, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Heure_Envoi_Auto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox_Mode_daffichage.ResumeLayout(False)
        Me.GroupBox_Mode_daffichage.PerformLayout()
        Me.GroupBox_Options_daffichage.ResumeLayout(False)
        Me.GroupBox_Options_daffichage.PerformLayout()
        CType(Me.Transparence, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Police_taille, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox_Informations_a_afficher.ResumeLayout(False)
        Me.GroupBox_Informations_a_afficher.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
