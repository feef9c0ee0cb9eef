' Fills the settings form from My.Settings when it opens and lets the user pick the font and
' background colours. Config_Load first lowers two flags, fills the display values through
' TheTurtleLoader, then sets each control's checked, enabled and value state from the stored
' settings, and raises the load-finished flag only as its last step. The colour buttons write
' Police_couleur or Couleur_background and then call MAJBoxCouleursAffichage to refresh the
' screen. The account section switches between editable login fields and the team list, depending
' on whether a login is already stored.
Partial Public Class Config
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads every stored setting into the controls. LeLOADestTerminé is False while the controls
    ''' are being filled and becomes True only after all checked states, values and enabled states
    ''' have been set.
    ''' </summary>
    Private Sub Config_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        LeLOADestTerminé = False
        Me.Text = TheTurtleLoader.TitreDuLogiciel & " - Panneau de configuration"

        apropos_titrelog.Text = TheTurtleLoader.TitreDuLogiciel


        'Je bloque d'abord la fonction AFFICHAGE_CheckedChanged pour ne pas la lancer
        OnPeutActiverLaFonctionAFFICHAGE_CheckedChanged = False

        'Je récupère les données d'affichages actuels pour savoir comment je dois les afficher.
        If TheTurtleLoader.MAJInformationsDAffichageDansPanneaudeConfig = True Then
            ' The flag stays False unless
            ' TheTurtleLoader.MAJInformationsDAffichageDansPanneaudeConfig returns True.
            OnPeutActiverLaFonctionAFFICHAGE_CheckedChanged = True
        End If


        'J'affiche les données
        TheTurtleLoader.MAJAffichagesDonneesDansPanneauDeConfig()
        'Je mets à jour les couleurs choisis.
        MAJBoxCouleursAffichage()

        'J'active le Timer
        TimerMAJDonnees.Enabled = True


        'Valeur Sauvegarder toutes les X minutes
        If My.Settings.Sauvegarder_toutes_les_X_minutes > 1 Then
            ' Only values above 1 count as switched on. A stored 15 shows the box checked with 15
            ' minutes. A stored 1 or 0 shows it unchecked, with the minute field disabled and
            ' reset to 10. The checkbox stays enabled in both branches.
            Sauvegarder_toutes_les.Checked = True
            Sauvegarder_toutes_les.Enabled = True
            Valeur_Sauvegarder_toutes_les.Value = My.Settings.Sauvegarder_toutes_les_X_minutes
            Valeur_Sauvegarder_toutes_les.Enabled = True
        Else
            Sauvegarder_toutes_les.Checked = False
            Sauvegarder_toutes_les.Enabled = True
            Valeur_Sauvegarder_toutes_les.Enabled = False
            Valeur_Sauvegarder_toutes_les.Value = 10
        End If


        'LOGS chemin 'Partie de l'onglet essentiel je prepare les objets et infos
        If My.Settings.LOGS_chemin = "" Then My.Settings.LOGS_chemin = My.Application.Info.DirectoryPath
        ' An empty LOGS_chemin has just been replaced in My.Settings with the application folder,
        ' so the box always shows a folder, a backslash and LOGS_nomfichier.
        Chemin_enregistrement_des_logs.Text = My.Settings.LOGS_chemin & "\" & My.Settings.LOGS_nomfichier

        ' LOGS_activé drives the path box, the checkbox and the browse button together, so all
        ' three are on or off as one.
        Chemin_enregistrement_des_logs.Enabled = My.Settings.LOGS_activé
        Enregistrer_les_logs.Checked = My.Settings.LOGS_activé
        Bouton_Parcourir.Enabled = My.Settings.LOGS_activé

        ' The log text area is filled only when logging is on, but the size label is refreshed
        ' either way.
        If My.Settings.LOGS_activé = True Then MAJtextareaLogs()
        MAJtailleLogs()

        'Envoi automatique par heure et Km.
        If My.Settings.EnvoiAuto_Heures > 0 Then
            ' Hours and kilometres follow the same rule. Any value above zero checks the box and
            ' shows the value. Zero or less unchecks the box and disables the field, with hours
            ' reset to 0 and kilometres to 5, so a stored 0 km shows as a greyed-out 5.
            Envoi_Auto_Heure_Checkbox.Checked = True
            Heure_Envoi_Auto.Enabled = True
            Heure_Envoi_Auto.Value = My.Settings.EnvoiAuto_Heures
        Else
            Envoi_Auto_Heure_Checkbox.Checked = False
            Heure_Envoi_Auto.Enabled = False
            Heure_Envoi_Auto.Value = 0
        End If
        If My.Settings.EnvoiAuto_Kilometres > 0 Then
            Envoi_Auto_Km_Checkbox.Checked = True
            Km_envoi_auto.Enabled = True
            Km_envoi_auto.Value = My.Settings.EnvoiAuto_Kilometres
        Else
            Envoi_Auto_Km_Checkbox.Checked = False
            Km_envoi_auto.Enabled = False
            Km_envoi_auto.Value = 5
        End If


        '######################
        'RECUPERE LES INFORMATIONS CONCERNANT LE COMPTE
        '######################

        'J'entre les informations dans les champs
        Pseudonyme_valeur.Text = My.Settings.Login
        ' The stored password passes through Cryptage.DeCrypterCle before it is shown in the
        ' field.
        MotDePasse_valeur.Text = Cryptage.DeCrypterCle(My.Settings.Pwd)
        ListeDesTeams.Text = My.Settings.Equipe

        'Si j'ai déjà enregistré une préférence
        If Pseudonyme_valeur.Text <> "" Then
            'Désactive la possibilité dentrer des coordonn 2 la main
            Pseudonyme_valeur.Enabled = False
            ' A stored login locks both login fields. The team list and its change button are then
            ' enabled, and the list is filled through Remplir_List_Teams.
            MotDePasse_valeur.Enabled = False
            'Active la possibilte de changer avec la liste d'equipe
            ListeDesTeams.Enabled = True
            ChangerTeam.Enabled = True
            'Remplie la liste d'equipe
            Remplir_List_Teams()
        Else
            'Active la possibilité dentrer des coordonnées 
            Pseudonyme_valeur.Enabled = True
            MotDePasse_valeur.Enabled = True
            'Desactive la possibilte de changer avec la liste d'equipe
            ListeDesTeams.Enabled = False
            ' This clears the team text set from My.Settings.Equipe a few lines above, so without
            ' a login no team is shown even if one is stored.
            ListeDesTeams.Text = ""
            ChangerTeam.Enabled = False
        End If

        'Lancer au demarrage de windows
        Lancer_au_demarrage_de_windows.Checked = My.Settings.LancerAuDemarrage

        LeLOADestTerminé = True

    End Sub


    ''' <summary>
    ''' Cancelling the dialog leaves Police_couleur and the display untouched; only OK stores the
    ''' picked colour and refreshes the panels through MAJBoxCouleursAffichage.
    ''' </summary>
    Private Sub Bouton_Police_Couleur_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bouton_Police_Couleur.Click
        'Affiche la box Choix de couleur
        If BoiteCouleur.ShowDialog() = DialogResult.OK Then
            'Entre la valeur au bon endroit
            Police_couleur = BoiteCouleur.Color()
            'Met à jour la couleur à l'écran
            MAJBoxCouleursAffichage()
        End If
    End Sub

    ''' <summary>
    ''' Follows the same pattern as the font colour button but writes Couleur_background, and like
    ''' it does nothing when the dialog is cancelled.
    ''' </summary>
    Private Sub Bouton_Couleur_Background_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bouton_Couleur_Background.Click
        If BoiteCouleur.ShowDialog = DialogResult.OK Then
            Couleur_background = BoiteCouleur.Color()
            MAJBoxCouleursAffichage()
        End If
    End Sub

End Class
