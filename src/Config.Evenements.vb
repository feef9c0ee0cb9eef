Partial Public Class Config
    Inherits System.Windows.Forms.Form

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        My.Settings.Save()
        Me.Close()
    End Sub

    Private Sub Config_FormClosing(ByVal sender As Object, ByVal e As Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        TimerMAJDonnees.Enabled = False
    End Sub

    Private Sub TimerMAJDonnees_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerMAJDonnees.Tick
        TheTurtleLoader.MAJAffichagesDonneesDansPanneauDeConfig()
    End Sub

    Private Sub AFFICHAGE_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles A_usetime.CheckedChanged, A_uptime.CheckedChanged, A_scrolls.CheckedChanged, A_clics.CheckedChanged, A_touches.CheckedChanged, A_distance_souris.CheckedChanged, A_toujours_au_premier_plan.CheckedChanged, Police_taille.ValueChanged, Transparence.ValueChanged
        If OnPeutActiverLaFonctionAFFICHAGE_CheckedChanged = True Then
            TheTurtleLoader.EnregistrerLesInformationsDAffichage()
        End If
    End Sub

    Public Sub MAJBoxCouleursAffichage()
        Bloc_couleur_police.BackColor = Police_couleur
        Bloc_couleur_bg.BackColor = Couleur_background

        If OnPeutActiverLaFonctionAFFICHAGE_CheckedChanged = True Then
            TheTurtleLoader.EnregistrerLesInformationsDAffichage()
        End If
    End Sub

    Private Sub Sauvegarder_toutes_les_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Sauvegarder_toutes_les.CheckedChanged
        If Not LeLOADestTerminé Then Exit Sub
        TheTurtleLoader.TimerSauvegarde_auto_minutes.Enabled = False

        If Sauvegarder_toutes_les.Checked = False Then
            Valeur_Sauvegarder_toutes_les.Enabled = False
            TheTurtleLoader.TimerSauvegarde_auto_minutes.Interval = 1
            My.Settings.Sauvegarder_toutes_les_X_minutes = 0
            Valeur_Sauvegarder_toutes_les.Value = 10
        Else
            Valeur_Sauvegarder_toutes_les.Enabled = True
            TheTurtleLoader.TimerSauvegarde_auto_minutes.Interval = CInt(Valeur_Sauvegarder_toutes_les.Value * 60000)
            Valeur_Sauvegarder_toutes_les.Value = 10
            My.Settings.Sauvegarder_toutes_les_X_minutes = Valeur_Sauvegarder_toutes_les.Value
            TheTurtleLoader.TimerSauvegarde_auto_minutes.Enabled = True
        End If
    End Sub

    Private Sub Valeur_Sauvegarder_toutes_les_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Valeur_Sauvegarder_toutes_les.ValueChanged
        If Not LeLOADestTerminé Then Exit Sub
        If TheTurtleLoader.TimerSauvegarde_auto_minutes.Interval <> 1 Then
            TheTurtleLoader.TimerSauvegarde_auto_minutes.Enabled = False
            TheTurtleLoader.TimerSauvegarde_auto_minutes.Interval = CInt(Valeur_Sauvegarder_toutes_les.Value * 60000)
            My.Settings.Sauvegarder_toutes_les_X_minutes = Valeur_Sauvegarder_toutes_les.Value
            TheTurtleLoader.TimerSauvegarde_auto_minutes.Enabled = True
        End If
    End Sub

    Private Sub Envoi_Auto_Heure_Checkbox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Envoi_Auto_Heure_Checkbox.CheckedChanged
        If LeLOADestTerminé Then
            TheTurtleLoader.Deja_EnvoiAuto_Heures = False

            If Envoi_Auto_Heure_Checkbox.Checked Then
                My.Settings.EnvoiAuto_Heures = CLng(Heure_Envoi_Auto.Value)
                Heure_Envoi_Auto.Enabled = True
                TheTurtleLoader.TimerEnvoiAutoHeure.Enabled = True
            Else
                My.Settings.EnvoiAuto_Heures = 24
                Heure_Envoi_Auto.Value = 0
                Heure_Envoi_Auto.Enabled = False
                TheTurtleLoader.TimerEnvoiAutoHeure.Enabled = False
            End If
        End If
    End Sub

    Private Sub Heure_Envoi_Auto_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Heure_Envoi_Auto.ValueChanged
        If LeLOADestTerminé Then
            My.Settings.EnvoiAuto_Heures = CLng(Heure_Envoi_Auto.Value)
        End If
    End Sub

    Private Sub Envoi_Auto_Km_Checkbox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Envoi_Auto_Km_Checkbox.CheckedChanged
        If LeLOADestTerminé Then
            If Envoi_Auto_Km_Checkbox.Checked Then
                Km_envoi_auto.Enabled = True
                My.Settings.EnvoiAuto_Kilometres = CByte(Km_envoi_auto.Value)
                TheTurtleLoader.TimerEnvoiAutoKm.Enabled = True
            Else
                Km_envoi_auto.Enabled = False
                Km_envoi_auto.Value = 5
                TheTurtleLoader.TimerEnvoiAutoKm.Enabled = False
                My.Settings.EnvoiAuto_Kilometres = 0
            End If
        End If
    End Sub

    Private Sub Km_envoi_auto_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Km_envoi_auto.ValueChanged
        If LeLOADestTerminé Then
            My.Settings.EnvoiAuto_Kilometres = CByte(Km_envoi_auto.Value)
        End If
    End Sub

    Private Sub Bouton_verifier_les_donnees_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Bouton_verifier_les_donnees.Click
        Bouton_verifier_les_donnees.Enabled = False
        Bouton_verifier_les_donnees.Text = "Vérification en cours..."

        Try

            Dim reponse As String = ""
            Dim login As String = Pseudonyme_valeur.Text
            Dim mdp As String = MotDePasse_valeur.Text

            If login = "" Or mdp = "" Then
                MsgBox("Veuillez entrer votre login et votre mot de passe.", MsgBoxStyle.Information, "Erreur !")
                Exit Sub
            End If

            Dim lurl As String = "http://stats.example/CheckData.php?Id=" & Cryptage.Net_Crypte(login & "'" & mdp)

            reponse = Recupere_Donnees(lurl)
            If reponse.StartsWith("e") Then
                If reponse = "e1" Or reponse = "e3" Then
                    TheTurtleLoader.EcrireDansLesLogs("Site injoignable")
                    MsgBox("Impossible d'accéder au serveur.", MsgBoxStyle.Exclamation, "Erreur !")
                    Exit Sub
                ElseIf reponse = "e2" Then
                    MsgBox("Le login ou le mot de passe n'est pas correct.", MsgBoxStyle.Exclamation, "Erreur !")
                    Exit Sub
                End If
            End If

            Importer_donnees(reponse)
            MsgBox("Opération effectuée avec succès.", MsgBoxStyle.Information, "Récupération des données")

            Pseudonyme_valeur.Enabled = False
            MotDePasse_valeur.Enabled = False

            Remplir_List_Teams()
            ListeDesTeams.Text = My.Settings.Equipe
            ListeDesTeams.Enabled = True
            ChangerTeam.Enabled = True

        Catch ex As Exception
            MsgBox("Erreur lors de la récupération des données", MsgBoxStyle.Exclamation, "Erreur de récupération")
        Finally
            Bouton_verifier_les_donnees.Text = "Vérifier les données"
            Bouton_verifier_les_donnees.Enabled = True
        End Try
        Bouton_verifier_les_donnees.Text = "Vérifier les données"
        Bouton_verifier_les_donnees.Enabled = True
    End Sub

    Private Sub Remplir_List_Teams()
        ListeDesTeams.Items.Clear()
        Importer_teams(Recupere_Teams("http://stats.example/Teams.php"))
    End Sub
    Private Function Recupere_Teams(ByVal url As String) As String
        Dim fichierLu As String = ""
        Try
            Dim requete As System.Net.WebRequest = System.Net.WebRequest.Create(url)
            Using reponse As System.Net.WebResponse = requete.GetResponse()
                Dim lecteur As New System.IO.StreamReader(reponse.GetResponseStream())
                fichierLu = lecteur.ReadToEnd()
                lecteur.Close()
            End Using
        Catch ex As Exception
            Return "e1"
        End Try
        Return fichierLu
    End Function
    Private Function Recupere_Donnees(ByVal url As String) As String

        If url = "" Then
            Return "e0"
        End If

        If My.Computer.Network.IsAvailable = False Then
            Return "e1"
        End If

        Dim fichierLu As String = ""
        Try
            Dim requete As System.Net.WebRequest = System.Net.WebRequest.Create(url)
            Using reponse As System.Net.WebResponse = requete.GetResponse()
                Dim lecteur As New System.IO.StreamReader(reponse.GetResponseStream())
                fichierLu = lecteur.ReadToEnd()
                lecteur.Close()
            End Using
        Catch ex As Exception
            Return "e1"
        End Try
        If fichierLu = "" Then
            Return "e1"
        End If

        If fichierLu = "ErrPseudo" Or fichierLu = "ErrPwd" Then
            Return "e2"
        End If

        If fichierLu = "Erreur" Then
            Return "e3"
        End If

        Return fichierLu
    End Function
    Private Function Decouper_les_donnees(ByVal donnees As String) As String()
        If donnees = "" Then Return Nothing
        Return Split(donnees, ";")
    End Function
    Private Function Decouper_les_teams(ByVal donnees As String) As String()
        If donnees = "" Then Return Nothing
        Return Split(donnees, ";;;;")
    End Function
    Private Sub Importer_teams(ByVal donnees As String)
        If donnees = "" Or donnees = "e1" Then Exit Sub
        Dim i As Integer
        Dim Lesdonnees As String() = Decouper_les_teams(donnees)

        For i = 1 To Integer.Parse(Lesdonnees(0))
            ListeDesTeams.Items.Add(Lesdonnees(i))
        Next
    End Sub
    Private Sub Importer_donnees(ByVal donnees As String)

        If donnees = "" Then Exit Sub
        Dim Lesdonnees As String() = Decouper_les_donnees(donnees)

        My.Settings.E_distance = Integer.Parse(Lesdonnees(0))
        My.Settings.E_clicsGauche = Integer.Parse(Lesdonnees(1))
        My.Settings.E_clicsDroit = Integer.Parse(Lesdonnees(2))
        My.Settings.E_clicsSpecial = Integer.Parse(Lesdonnees(3))
        My.Settings.E_scrolls = Integer.Parse(Lesdonnees(4))
        My.Settings.E_touches = Integer.Parse(Lesdonnees(5))
        My.Settings.E_uptime = Integer.Parse(Lesdonnees(6))
        My.Settings.E_usetime = Integer.Parse(Lesdonnees(7))
        My.Settings.Equipe = Lesdonnees(8)

        TheTurtleLoader.TotalDistance_EVER = My.Settings.E_distance
        TheTurtleLoader.TotalTouches_EVER = My.Settings.E_touches
        TheTurtleLoader.TotalclicsDroit_EVER = My.Settings.E_clicsDroit
        TheTurtleLoader.TotalclicsGauche_EVER = My.Settings.E_clicsGauche
        TheTurtleLoader.TotalclicsSpecial_EVER = My.Settings.E_clicsSpecial
        TheTurtleLoader.Totalclics_EVER = TheTurtleLoader.TotalclicsDroit_EVER + TheTurtleLoader.TotalclicsGauche_EVER + TheTurtleLoader.TotalclicsSpecial_EVER
        TheTurtleLoader.TotalScrolls_EVER = My.Settings.E_scrolls
        TheTurtleLoader.Uptime_EVER = My.Settings.E_uptime
        TheTurtleLoader.Usetime_EVER = My.Settings.E_usetime


    End Sub

    Private Sub Bouton_enregistrer_login_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Bouton_enregistrer_login.Click
        Bouton_enregistrer_login.Enabled = False
        Bouton_enregistrer_login.Text = "Vérification..."
        Bouton_enregistrer_login.Refresh()
        Try

            Dim login As String = Pseudonyme_valeur.Text
            Dim Pwd As String = Cryptage.CrypterCle(MotDePasse_valeur.Text)

            If TheTurtleLoader.Recupere_nouvelle_cle(login, MotDePasse_valeur.Text) Then
                My.Settings.Login = login
                My.Settings.Pwd = Pwd

                Bouton_verifier_les_donnees_Click(sender, e)
            Else
                My.Settings.Login = ""
                My.Settings.Pwd = ""
            End If

        Catch ex As Exception
            MsgBox("Erreur lors de l'enregistrement des identifiants.", MsgBoxStyle.Exclamation, "Erreur !")
        End Try
        My.Settings.Save()

        Bouton_enregistrer_login.Text = "Enregistrer"
        Bouton_enregistrer_login.Enabled = True
    End Sub

    Private Sub Bouton_effacer_login_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bouton_effacer_login.Click
        If MsgBox("Voulez-vous vraiment que le programme ne garde plus en mémoire vos identifiants ?", MsgBoxStyle.YesNo, "Question") = MsgBoxResult.Yes Then
            My.Settings.Login = ""
            My.Settings.Pwd = ""
            Pseudonyme_valeur.Enabled = True
            MotDePasse_valeur.Enabled = True
            ListeDesTeams.Enabled = False
            ChangerTeam.Enabled = False

            Pseudonyme_valeur.Text = ""
            MotDePasse_valeur.Text = ""
            ListeDesTeams.Text = ""
        End If

    End Sub

    Private Sub TextareaLogs_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextareaLogs.Click
        MAJtextareaLogs()
    End Sub

    Private Sub TextareaLogs_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextareaLogs.Enter
        MAJtextareaLogs()
    End Sub

    Private Sub Lancer_au_demarrage_de_windows_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lancer_au_demarrage_de_windows.CheckedChanged
        If LeLOADestTerminé Then
            TheTurtleLoader.Lancer_au_demarrage(Lancer_au_demarrage_de_windows.Checked)
        End If
    End Sub

    Private Sub ChangerTeam_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangerTeam.Click
        Dim adr As String
        Dim req As System.Net.WebRequest
        Dim lecteur As System.IO.StreamReader
        Dim reponse As String = ""
        ListeDesTeams.Enabled = False
        If MsgBox("Voulez-vous vraiment changer d'équipe?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Question") = MsgBoxResult.Yes Then
            Dim TmpString() As String = Split(ListeDesTeams.Text, " (-")
            If My.Settings.Equipe = TmpString(0) Then
                MsgBox("Vous devez choisir une équipe différente de la votre", MsgBoxStyle.Exclamation, "Erreur")
            Else
                adr = "http://stats.example/ChangementEquipe.php?" & "Pseudo=" & Uri.EscapeDataString(My.Settings.Login) & "&" & "Equipe=" & Uri.EscapeDataString(TmpString(0))
                Try
                    req = System.Net.WebRequest.Create(adr)
                    Using resp As System.Net.WebResponse = req.GetResponse()
                        lecteur = New System.IO.StreamReader(resp.GetResponseStream())
                        reponse = lecteur.ReadToEnd()
                        lecteur.Close()
                    End Using
                Catch ex As Exception
                End Try
                If Mid(reponse, 1, 2) = "OK" Then
                    MsgBox("Changement effectué", MsgBoxStyle.Information, "Opération réussie")
                    My.Settings.Equipe = TmpString(0)
                Else
                    MsgBox("Le changement d'équipe a échoué.", MsgBoxStyle.Exclamation, "Erreur !")
                End If
            End If
        End If
        ListeDesTeams.Enabled = True
    End Sub

    Public Sub MAJtextareaLogs()
        Dim Ligne As String = Environment.NewLine

        Try
            If My.Computer.FileSystem.FileExists(My.Settings.LOGS_chemin & "\" & My.Settings.LOGS_nomfichier) Then
                Dim contenuFichier As String = My.Computer.FileSystem.ReadAllText(My.Settings.LOGS_chemin & "\" & My.Settings.LOGS_nomfichier, Encodage)

                Dim lines As String() = contenuFichier.Split(New String() {Environment.NewLine}, StringSplitOptions.RemoveEmptyEntries)
                Dim Startrow As Integer
                Dim i As Integer

                TextareaLogs.Text = ""
                Startrow = 4

                For i = lines.Length - 1 - Startrow To lines.Length - 1
                    If i >= 0 Then
                        TextareaLogs.Text &= lines(i) & Ligne
                    End If
                Next

                MAJtailleLogs()
            End If
        Catch ex As Exception
            TextareaLogs.Text = "..."
            Taille_des_logs_valeur.Text = GetSizeName(0)
        End Try
    End Sub

    Private Sub MAJtailleLogs()
        If My.Computer.FileSystem.FileExists(My.Settings.LOGS_chemin & "\" & My.Settings.LOGS_nomfichier) Then
            Taille_des_logs_valeur.Text = GetSizeName(My.Computer.FileSystem.GetFileInfo(My.Settings.LOGS_chemin & "\" & My.Settings.LOGS_nomfichier).Length)
        End If
    End Sub

    Public Function GetSizeName(ByVal vValue As Long) As String

        Dim iLs As Integer
        Dim Labels() As String = New String() {"octets", "Ko", "Mo", "Go", "To"}

        Dim dSize As Double = vValue
        Dim bDec As Boolean
        While dSize > 1024
            bDec = Not ((CLng(dSize) And 1023) = 0)
            dSize /= 1024
            iLs += 1
        End While

        If bDec Then
            If dSize > 100 Then
                Return Format(dSize, "0") & " " & Labels(iLs)
            ElseIf dSize > 10 Then
                Return Format(dSize, "0.0") & " " & Labels(iLs)
            Else
                Return Format(dSize, "0.00") & " " & Labels(iLs)
            End If
        Else
            Return CStr(dSize) & " " & Labels(iLs)
        End If
    End Function

    Private Sub Bouton_Parcourir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bouton_Parcourir.Click
        If LeLOADestTerminé Then
            BoiteRepertoire.Description = "Selectionnez le répertoire d'enregistrement des logs."
            If BoiteRepertoire.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Chemin_enregistrement_des_logs.Text = BoiteRepertoire.SelectedPath & "\" & My.Settings.LOGS_nomfichier
                My.Settings.LOGS_chemin = BoiteRepertoire.SelectedPath()
            End If
        End If
    End Sub

    Private Sub Enregistrer_les_logs_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Enregistrer_les_logs.CheckedChanged
        If LeLOADestTerminé Then
            My.Settings.LOGS_activé = Enregistrer_les_logs.Checked
            Chemin_enregistrement_des_logs.Enabled = Enregistrer_les_logs.Checked
            Bouton_Parcourir.Enabled = Enregistrer_les_logs.Checked
        End If
    End Sub

    Private Sub Bouton_voir_les_logs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bouton_voir_les_logs.Click
        If My.Computer.FileSystem.FileExists(My.Settings.LOGS_chemin & "\" & My.Settings.LOGS_nomfichier) Then
            Dim MyProcess As New Process()

            MyProcess.StartInfo.FileName = My.Settings.LOGS_chemin & "\" & My.Settings.LOGS_nomfichier
            MyProcess.Start()
            MyProcess.Close()
        End If
    End Sub

    Private Sub Bouton_vider_les_logs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bouton_vider_les_logs.Click
        If MsgBox("Voulez-vous vraiment effacer le contenu des logs ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Attention") = MsgBoxResult.Yes Then
            If My.Computer.FileSystem.FileExists(My.Settings.LOGS_chemin & "\" & My.Settings.LOGS_nomfichier) Then
                My.Computer.FileSystem.WriteAllText(My.Settings.LOGS_chemin & "\" & My.Settings.LOGS_nomfichier, "", False, Encodage)
            End If
            MAJtextareaLogs()
            MsgBox("Fichier de logs vidé", MsgBoxStyle.Information, "Opération réussie")
        End If
    End Sub


End Class
