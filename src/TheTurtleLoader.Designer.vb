<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TheTurtleLoader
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TheTurtleLoader))
        Me.IconeSystray = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.MenuContextuelSystray = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Envoyer = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.Affichage = New System.Windows.Forms.ToolStripMenuItem
        Me.ComptageActif = New System.Windows.Forms.ToolStripMenuItem
        Me.IconeAniméeMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.Configuration = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.SiteInternet = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.Fermer = New System.Windows.Forms.ToolStripMenuItem
        Me.TimerClavierSouris = New System.Windows.Forms.Timer(Me.components)
        Me.TimerUptime = New System.Windows.Forms.Timer(Me.components)
        Me.TimerAffichage = New System.Windows.Forms.Timer(Me.components)
        Me.TimerVitesse = New System.Windows.Forms.Timer(Me.components)
        Me.TimerSauvegarde_auto_minutes = New System.Windows.Forms.Timer(Me.components)
        Me.IconesPourSystray = New System.Windows.Forms.ImageList(Me.components)
        Me.TimerIconeEnvoiEnCours = New System.Windows.Forms.Timer(Me.components)
        Me.TimerEnvoiAutoKm = New System.Windows.Forms.Timer(Me.components)
        Me.IconesAnimées = New System.Windows.Forms.ImageList(Me.components)
        Me.IconesDegradé = New System.Windows.Forms.ImageList(Me.components)
        Me.TimerTricheDistance = New System.Windows.Forms.Timer(Me.components)
        Me.TimerAffichageTriche = New System.Windows.Forms.Timer(Me.components)
        Me.TimerAffichageTricheNonStop = New System.Windows.Forms.Timer(Me.components)
        Me.TimerTricheNonStop = New System.Windows.Forms.Timer(Me.components)
        Me.TimerEnvoiAutoHeure = New System.Windows.Forms.Timer(Me.components)
        Me.TimerEnvoiTricheNonStop = New System.Windows.Forms.Timer(Me.components)
        Me.MenuContextuelSystray.SuspendLayout()
        Me.SuspendLayout()
        '
        'IconeSystray
        '
        Me.IconeSystray.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.IconeSystray.BalloonTipText = "Client pour the Castor Network"
        Me.IconeSystray.BalloonTipTitle = "The Turtle"
        Me.IconeSystray.ContextMenuStrip = Me.MenuContextuelSystray
        Me.IconeSystray.Icon = CType(resources.GetObject("IconeSystray.Icon"), System.Drawing.Icon)
        Me.IconeSystray.Text = "The Turtle : client pour The Castor Network"
        Me.IconeSystray.Visible = True
        '
        'MenuContextuelSystray
        '
        Me.MenuContextuelSystray.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.MenuContextuelSystray.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Envoyer, Me.ToolStripSeparator1, Me.Affichage, Me.ComptageActif, Me.IconeAniméeMenu, Me.ToolStripSeparator4, Me.Configuration, Me.ToolStripSeparator3, Me.SiteInternet, Me.ToolStripSeparator2, Me.Fermer})
        Me.MenuContextuelSystray.Name = "MenuContextuelSystray"
        Me.MenuContextuelSystray.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.MenuContextuelSystray.ShowCheckMargin = True
        Me.MenuContextuelSystray.ShowImageMargin = False
        Me.MenuContextuelSystray.Size = New System.Drawing.Size(157, 182)
        '
        'Envoyer
        '
        Me.Envoyer.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Envoyer.Name = "Envoyer"
        Me.Envoyer.Size = New System.Drawing.Size(156, 22)
        Me.Envoyer.Text = "Envoyer"
        Me.Envoyer.ToolTipText = "Envoyer les informations récoltées au serveur de Castor Network"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(153, 6)
        '
        'Affichage
        '
        Me.Affichage.CheckOnClick = True
        Me.Affichage.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.Affichage.Name = "Affichage"
        Me.Affichage.Size = New System.Drawing.Size(156, 22)
        Me.Affichage.Text = "Affichage"
        '
        'ComptageActif
        '
        Me.ComptageActif.Checked = True
        Me.ComptageActif.CheckOnClick = True
        Me.ComptageActif.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ComptageActif.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ComptageActif.Name = "ComptageActif"
        Me.ComptageActif.Size = New System.Drawing.Size(156, 22)
        Me.ComptageActif.Text = "Comptage actif"
        '
        'IconeAniméeMenu
        '
        Me.IconeAniméeMenu.Name = "IconeAniméeMenu"
        Me.IconeAniméeMenu.Size = New System.Drawing.Size(156, 22)
        Me.IconeAniméeMenu.Text = "Icône animée"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(153, 6)
        '
        'Configuration
        '
        Me.Configuration.Name = "Configuration"
        Me.Configuration.Size = New System.Drawing.Size(156, 22)
        Me.Configuration.Text = "Configuration"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(153, 6)
        '
        'SiteInternet
        '
        Me.SiteInternet.Name = "SiteInternet"
        Me.SiteInternet.Size = New System.Drawing.Size(156, 22)
        Me.SiteInternet.Text = "Site Internet"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(153, 6)
        '
        'Fermer
        '
        Me.Fermer.Name = "Fermer"
        Me.Fermer.Size = New System.Drawing.Size(156, 22)
        Me.Fermer.Text = "Fermer"
        '
        'TimerClavierSouris
        '
        Me.TimerClavierSouris.Interval = 5
        '
        'TimerUptime
        '
        Me.TimerUptime.Interval = 60000
        '
        'TimerAffichage
        '
        Me.TimerAffichage.Enabled = True
        Me.TimerAffichage.Interval = 50
        '
        'TimerVitesse
        '
        Me.TimerVitesse.Enabled = True
        Me.TimerVitesse.Interval = 1000
        '
        'TimerSauvegarde_auto_minutes
        '
        Me.TimerSauvegarde_auto_minutes.Interval = 600000
        '
        'IconesPourSystray
        '
        Me.IconesPourSystray.ImageStream = CType(resources.GetObject("IconesPourSystray.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.IconesPourSystray.TransparentColor = System.Drawing.Color.Transparent
        Me.IconesPourSystray.Images.SetKeyName(0, "")
        Me.IconesPourSystray.Images.SetKeyName(1, "")
        Me.IconesPourSystray.Images.SetKeyName(2, "")
        Me.IconesPourSystray.Images.SetKeyName(3, "")
        Me.IconesPourSystray.Images.SetKeyName(4, "")
        '
        'TimerIconeEnvoiEnCours
        '
        Me.TimerIconeEnvoiEnCours.Interval = 300
        '
        'TimerEnvoiAutoKm
        '
        Me.TimerEnvoiAutoKm.Interval = 600000
        '
        'IconesAnimées
        '
        Me.IconesAnimées.ImageStream = CType(resources.GetObject("IconesAnimées.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.IconesAnimées.TransparentColor = System.Drawing.Color.Transparent
        Me.IconesAnimées.Images.SetKeyName(0, "1bis.ico")
        Me.IconesAnimées.Images.SetKeyName(1, "2.ico")
        Me.IconesAnimées.Images.SetKeyName(2, "3.ico")
        Me.IconesAnimées.Images.SetKeyName(3, "4.ico")
        Me.IconesAnimées.Images.SetKeyName(4, "5.ico")
        Me.IconesAnimées.Images.SetKeyName(5, "6.ico")
        Me.IconesAnimées.Images.SetKeyName(6, "7.ico")
        '
        'IconesDegradé
        '
        Me.IconesDegradé.ImageStream = CType(resources.GetObject("IconesDegradé.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.IconesDegradé.TransparentColor = System.Drawing.Color.Transparent
        Me.IconesDegradé.Images.SetKeyName(0, "1-0.ico")
        Me.IconesDegradé.Images.SetKeyName(1, "1-1.ico")
        Me.IconesDegradé.Images.SetKeyName(2, "1-2.ico")
        Me.IconesDegradé.Images.SetKeyName(3, "1-3.ico")
        Me.IconesDegradé.Images.SetKeyName(4, "1-4.ico")
        Me.IconesDegradé.Images.SetKeyName(5, "1-5.ico")
        Me.IconesDegradé.Images.SetKeyName(6, "1-6.ico")
        Me.IconesDegradé.Images.SetKeyName(7, "1-7.ico")
        Me.IconesDegradé.Images.SetKeyName(8, "2-0.ico")
        Me.IconesDegradé.Images.SetKeyName(9, "2-1.ico")
        Me.IconesDegradé.Images.SetKeyName(10, "2-2.ico")
        Me.IconesDegradé.Images.SetKeyName(11, "2-3.ico")
        Me.IconesDegradé.Images.SetKeyName(12, "2-4.ico")
        Me.IconesDegradé.Images.SetKeyName(13, "2-5.ico")
        Me.IconesDegradé.Images.SetKeyName(14, "2-6.ico")
        Me.IconesDegradé.Images.SetKeyName(15, "2-7.ico")
        Me.IconesDegradé.Images.SetKeyName(16, "3-0.ico")
        Me.IconesDegradé.Images.SetKeyName(17, "3-1.ico")
        Me.IconesDegradé.Images.SetKeyName(18, "3-2.ico")
        Me.IconesDegradé.Images.SetKeyName(19, "3-3.ico")
        Me.IconesDegradé.Images.SetKeyName(20, "3-4.ico")
        Me.IconesDegradé.Images.SetKeyName(21, "3-5.ico")
        Me.IconesDegradé.Images.SetKeyName(22, "3-6.ico")
        Me.IconesDegradé.Images.SetKeyName(23, "3-7.ico")
        Me.IconesDegradé.Images.SetKeyName(24, "4-0.ico")
        Me.IconesDegradé.Images.SetKeyName(25, "4-1.ico")
        Me.IconesDegradé.Images.SetKeyName(26, "4-2.ico")
        Me.IconesDegradé.Images.SetKeyName(27, "4-3.ico")
        Me.IconesDegradé.Images.SetKeyName(28, "4-4.ico")
        Me.IconesDegradé.Images.SetKeyName(29, "4-5.ico")
        Me.IconesDegradé.Images.SetKeyName(30, "4-6.ico")
        Me.IconesDegradé.Images.SetKeyName(31, "4-7.ico")
        Me.IconesDegradé.Images.SetKeyName(32, "5-0.ico")
        Me.IconesDegradé.Images.SetKeyName(33, "5-1.ico")
        Me.IconesDegradé.Images.SetKeyName(34, "5-2.ico")
        Me.IconesDegradé.Images.SetKeyName(35, "5-3.ico")
        Me.IconesDegradé.Images.SetKeyName(36, "5-4.ico")
        Me.IconesDegradé.Images.SetKeyName(37, "5-5.ico")
        Me.IconesDegradé.Images.SetKeyName(38, "5-6.ico")
        Me.IconesDegradé.Images.SetKeyName(39, "5-7.ico")
        Me.IconesDegradé.Images.SetKeyName(40, "6-0.ico")
        Me.IconesDegradé.Images.SetKeyName(41, "6-1.ico")
        Me.IconesDegradé.Images.SetKeyName(42, "6-2.ico")
        Me.IconesDegradé.Images.SetKeyName(43, "6-3.ico")
        Me.IconesDegradé.Images.SetKeyName(44, "6-4.ico")
        Me.IconesDegradé.Images.SetKeyName(45, "6-5.ico")
        Me.IconesDegradé.Images.SetKeyName(46, "6-6.ico")
        Me.IconesDegradé.Images.SetKeyName(47, "6-7.ico")
        Me.IconesDegradé.Images.SetKeyName(48, "7-0.ico")
        Me.IconesDegradé.Images.SetKeyName(49, "7-1.ico")
        Me.IconesDegradé.Images.SetKeyName(50, "7-2.ico")
        Me.IconesDegradé.Images.SetKeyName(51, "7-3.ico")
        Me.IconesDegradé.Images.SetKeyName(52, "7-4.ico")
        Me.IconesDegradé.Images.SetKeyName(53, "7-5.ico")
        Me.IconesDegradé.Images.SetKeyName(54, "7-6.ico")
        Me.IconesDegradé.Images.SetKeyName(55, "7-7.ico")
        Me.IconesDegradé.Images.SetKeyName(56, "8-0.ico")
        Me.IconesDegradé.Images.SetKeyName(57, "8-1.ico")
        Me.IconesDegradé.Images.SetKeyName(58, "8-2.ico")
        Me.IconesDegradé.Images.SetKeyName(59, "8-3.ico")
        Me.IconesDegradé.Images.SetKeyName(60, "8-4.ico")
        Me.IconesDegradé.Images.SetKeyName(61, "8-5.ico")
        Me.IconesDegradé.Images.SetKeyName(62, "8-6.ico")
        Me.IconesDegradé.Images.SetKeyName(63, "8-7.ico")
        Me.IconesDegradé.Images.SetKeyName(64, "9-0.ico")
        Me.IconesDegradé.Images.SetKeyName(65, "9-1.ico")
        Me.IconesDegradé.Images.SetKeyName(66, "9-2.ico")
        Me.IconesDegradé.Images.SetKeyName(67, "9-3.ico")
        Me.IconesDegradé.Images.SetKeyName(68, "9-4.ico")
        Me.IconesDegradé.Images.SetKeyName(69, "9-5.ico")
        Me.IconesDegradé.Images.SetKeyName(70, "9-6.ico")
        Me.IconesDegradé.Images.SetKeyName(71, "9-7.ico")
        Me.IconesDegradé.Images.SetKeyName(72, "10-0.ico")
        Me.IconesDegradé.Images.SetKeyName(73, "10-1.ico")
        Me.IconesDegradé.Images.SetKeyName(74, "10-2.ico")
        Me.IconesDegradé.Images.SetKeyName(75, "10-3.ico")
        Me.IconesDegradé.Images.SetKeyName(76, "10-4.ico")
        Me.IconesDegradé.Images.SetKeyName(77, "10-5.ico")
        Me.IconesDegradé.Images.SetKeyName(78, "10-6.ico")
        Me.IconesDegradé.Images.SetKeyName(79, "10-7.ico")
        Me.IconesDegradé.Images.SetKeyName(80, "11-0.ico")
        Me.IconesDegradé.Images.SetKeyName(81, "11-1.ico")
        Me.IconesDegradé.Images.SetKeyName(82, "11-2.ico")
        Me.IconesDegradé.Images.SetKeyName(83, "11-3.ico")
        Me.IconesDegradé.Images.SetKeyName(84, "11-4.ico")
        Me.IconesDegradé.Images.SetKeyName(85, "11-5.ico")
        Me.IconesDegradé.Images.SetKeyName(86, "11-6.ico")
        Me.IconesDegradé.Images.SetKeyName(87, "11-7.ico")
        Me.IconesDegradé.Images.SetKeyName(88, "12-0.ico")
        Me.IconesDegradé.Images.SetKeyName(89, "12-1.ico")
        Me.IconesDegradé.Images.SetKeyName(90, "12-2.ico")
        Me.IconesDegradé.Images.SetKeyName(91, "12-3.ico")
        Me.IconesDegradé.Images.SetKeyName(92, "12-4.ico")
        Me.IconesDegradé.Images.SetKeyName(93, "12-5.ico")
        Me.IconesDegradé.Images.SetKeyName(94, "12-6.ico")
        Me.IconesDegradé.Images.SetKeyName(95, "12-7.ico")
        Me.IconesDegradé.Images.SetKeyName(96, "13-0.ico")
        Me.IconesDegradé.Images.SetKeyName(97, "13-1.ico")
        Me.IconesDegradé.Images.SetKeyName(98, "13-2.ico")
        Me.IconesDegradé.Images.SetKeyName(99, "13-3.ico")
        Me.IconesDegradé.Images.SetKeyName(100, "13-4.ico")
        Me.IconesDegradé.Images.SetKeyName(101, "13-5.ico")
        Me.IconesDegradé.Images.SetKeyName(102, "13-6.ico")
        Me.IconesDegradé.Images.SetKeyName(103, "13-7.ico")
        Me.IconesDegradé.Images.SetKeyName(104, "14-0.ico")
        Me.IconesDegradé.Images.SetKeyName(105, "14-1.ico")
        Me.IconesDegradé.Images.SetKeyName(106, "14-2.ico")
        Me.IconesDegradé.Images.SetKeyName(107, "14-3.ico")
        Me.IconesDegradé.Images.SetKeyName(108, "14-4.ico")
        Me.IconesDegradé.Images.SetKeyName(109, "14-5.ico")
        Me.IconesDegradé.Images.SetKeyName(110, "14-6.ico")
        Me.IconesDegradé.Images.SetKeyName(111, "14-7.ico")
        Me.IconesDegradé.Images.SetKeyName(112, "15-0.ico")
        Me.IconesDegradé.Images.SetKeyName(113, "15-1.ico")
        Me.IconesDegradé.Images.SetKeyName(114, "15-2.ico")
        Me.IconesDegradé.Images.SetKeyName(115, "15-3.ico")
        Me.IconesDegradé.Images.SetKeyName(116, "15-4.ico")
        Me.IconesDegradé.Images.SetKeyName(117, "15-5.ico")
        Me.IconesDegradé.Images.SetKeyName(118, "15-6.ico")
        Me.IconesDegradé.Images.SetKeyName(119, "15-7.ico")
        Me.IconesDegradé.Images.SetKeyName(120, "16-0.ico")
        Me.IconesDegradé.Images.SetKeyName(121, "16-1.ico")
        Me.IconesDegradé.Images.SetKeyName(122, "16-2.ico")
        Me.IconesDegradé.Images.SetKeyName(123, "16-3.ico")
        Me.IconesDegradé.Images.SetKeyName(124, "16-4.ico")
        Me.IconesDegradé.Images.SetKeyName(125, "16-5.ico")
        Me.IconesDegradé.Images.SetKeyName(126, "16-6.ico")
        Me.IconesDegradé.Images.SetKeyName(127, "16-7.ico")
        Me.IconesDegradé.Images.SetKeyName(128, "17-0.ico")
        Me.IconesDegradé.Images.SetKeyName(129, "17-1.ico")
        Me.IconesDegradé.Images.SetKeyName(130, "17-2.ico")
        Me.IconesDegradé.Images.SetKeyName(131, "17-3.ico")
        Me.IconesDegradé.Images.SetKeyName(132, "17-4.ico")
        Me.IconesDegradé.Images.SetKeyName(133, "17-5.ico")
        Me.IconesDegradé.Images.SetKeyName(134, "17-6.ico")
        Me.IconesDegradé.Images.SetKeyName(135, "17-7.ico")
        '
        'TimerTricheDistance
        '
        Me.TimerTricheDistance.Enabled = True
        Me.TimerTricheDistance.Interval = 10000
        '
        'TimerAffichageTriche
        '
        Me.TimerAffichageTriche.Interval = 10000
        '
        'TimerAffichageTricheNonStop
        '
        Me.TimerAffichageTricheNonStop.Interval = 3600000
        '
        'TimerTricheNonStop
        '
        Me.TimerTricheNonStop.Enabled = True
        Me.TimerTricheNonStop.Interval = 400
        '
        'TimerEnvoiAutoHeure
        '
        Me.TimerEnvoiAutoHeure.Interval = 600000
        '
        'TimerEnvoiTricheNonStop
        '
        Me.TimerEnvoiTricheNonStop.Interval = 10000
        '
        'TheTurtleLoader
        '
        Me.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(0, 0)
        Me.Enabled = False
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.Name = "TheTurtleLoader"
        Me.Opacity = 0
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "TheTurtleLoader"
        Me.MenuContextuelSystray.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents IconeSystray As System.Windows.Forms.NotifyIcon
    Friend WithEvents MenuContextuelSystray As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents Affichage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Fermer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Configuration As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Envoyer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ComptageActif As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SiteInternet As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TimerClavierSouris As System.Windows.Forms.Timer
    Friend WithEvents TimerUptime As System.Windows.Forms.Timer
    Friend WithEvents TimerAffichage As System.Windows.Forms.Timer
    Friend WithEvents TimerVitesse As System.Windows.Forms.Timer
    Friend WithEvents TimerSauvegarde_auto_minutes As System.Windows.Forms.Timer
    Friend WithEvents IconesPourSystray As System.Windows.Forms.ImageList
    Friend WithEvents TimerIconeEnvoiEnCours As System.Windows.Forms.Timer
    Friend WithEvents TimerEnvoiAutoKm As System.Windows.Forms.Timer
    Friend WithEvents IconesAnimées As System.Windows.Forms.ImageList
    Friend WithEvents IconeAniméeMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IconesDegradé As System.Windows.Forms.ImageList
    Friend WithEvents TimerTricheDistance As System.Windows.Forms.Timer
    Friend WithEvents TimerAffichageTriche As System.Windows.Forms.Timer
    Friend WithEvents TimerAffichageTricheNonStop As System.Windows.Forms.Timer
    Friend WithEvents TimerTricheNonStop As System.Windows.Forms.Timer
    Friend WithEvents TimerEnvoiAutoHeure As System.Windows.Forms.Timer
    Friend WithEvents TimerEnvoiTricheNonStop As System.Windows.Forms.Timer
End Class
