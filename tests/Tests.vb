' Plain test runner: every Sub Test_… below runs in order through the program's own forms (the
' loader that the start creates, with Config and FenetreAffichage), against the StatsServer stand-in
' reached as the HTTP proxy. Timers are driven by calling their Tick handler. Message boxes are
' answered by a timer that records their caption. Ends with "N passed, N failed".
Imports System.Reflection
Imports TheTurtle5
Imports TheTurtle5.My

Module Tests
    Dim Loader As TheTurtleLoader
    Dim Serveur As StatsServer
    ReadOnly Port As Integer = 18080
    ReadOnly Legendes As New List(Of String)
    Dim ReponseAuxMessages As DialogResult = DialogResult.OK

    <STAThread>
    Sub Main()
        ' Les clefs que tout utilisateur de Windows a : le registre de Mono commence vide.
        Microsoft.Win32.Registry.CurrentUser.CreateSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run").Close()
        Serveur = New StatsServer(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "comptes.txt"))
        Serveur.Demarrer(Port)
        Net.WebRequest.DefaultWebProxy = New Net.WebProxy("http://127.0.0.1:" & Port)
        Dim repondeur As New Timer With {.Interval = 100}
        AddHandler repondeur.Tick, AddressOf RepondreAuxMessages
        repondeur.Start()
        Dim reussis As Integer = 0, rates As Integer = 0
        For Each test As MethodInfo In GetType(Tests).GetMethods(BindingFlags.Public Or BindingFlags.Static)
            If Not test.Name.StartsWith("Test_") Then Continue For
            Legendes.Clear()
            ReponseAuxMessages = DialogResult.OK
            Try
                test.Invoke(Nothing, Nothing)
                reussis += 1
                Console.WriteLine("PASS " & test.Name)
            Catch ex As TargetInvocationException
                rates += 1
                Console.WriteLine("FAIL " & test.Name & ": " & ex.InnerException.ToString())
            End Try
        Next
        If Loader IsNot Nothing Then Loader.IconeSystray.Dispose()
        Console.WriteLine(reussis & " passed, " & rates & " failed")
        Environment.Exit(If(rates = 0, 0, 1))
    End Sub

    Private Sub RepondreAuxMessages(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In System.Windows.Forms.Application.OpenForms
            If f.Modal AndAlso f.GetType().Name.Contains("MessageBox") Then
                Legendes.Add(f.Text)
                f.DialogResult = ReponseAuxMessages
                Exit For
            End If
        Next
    End Sub

    Private Sub Verifier(ByVal condition As Boolean, ByVal message As String)
        If Not condition Then Throw New Exception(message)
    End Sub

    Private Function Champ(ByVal objet As Object, ByVal nom As String) As Object
        Return objet.GetType().GetField(nom, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(objet)
    End Function

    Private Sub Fixer(ByVal objet As Object, ByVal nom As String, ByVal valeur As Object)
        objet.GetType().GetField(nom, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).SetValue(objet, valeur)
    End Sub

    Private Function Appeler(ByVal objet As Object, ByVal nom As String, ParamArray args As Object()) As Object
        Dim m As MethodInfo = objet.GetType().GetMethod(nom, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public)
        If args.Length = 0 AndAlso m.GetParameters().Length = 2 Then args = {Nothing, EventArgs.Empty}
        Return m.Invoke(objet, args)
    End Function

    Private Sub Xdotool(ByVal arguments As String)
        Process.Start(New ProcessStartInfo("xdotool", arguments) With {.UseShellExecute = False}).WaitForExit()
    End Sub

    Private Sub HorsLigne(ByVal action As Action)
        Net.WebRequest.DefaultWebProxy = New Net.WebProxy("http://127.0.0.1:" & (Port + 1))
        Try
            action()
        Finally
            Net.WebRequest.DefaultWebProxy = New Net.WebProxy("http://127.0.0.1:" & Port)
        End Try
    End Sub

    Private Function Recus(ByVal page As String) As Integer
        Return Serveur.Recus.FindAll(Function(r) r.Contains(page)).Count
    End Function

    Private Sub Enregistrer(ByVal login As String, ByVal motDePasse As String)
        MyProject.Forms.Config.Pseudonyme_valeur.Enabled = True
        MyProject.Forms.Config.Pseudonyme_valeur.Text = login
        MyProject.Forms.Config.MotDePasse_valeur.Text = motDePasse
        Appeler(MyProject.Forms.Config, "Bouton_enregistrer_login_Click")
    End Sub

    ' 1. Start: first run shows the welcome message, then Configuration on its Compte tab.
    Public Sub Test_01_Premier_demarrage()
        MySettings.Default.PremièreExecution = "True"
        Loader = MyProject.Forms.TheTurtleLoader
        Loader.Show()
        Verifier(Legendes.Contains("Bienvenue !"), "welcome message: " & String.Join("|", Legendes))
        Verifier(MyProject.Forms.Config.Visible AndAlso MyProject.Forms.Config.TabControl1.SelectedIndex = 3, "Config on Compte")
        Verifier(MySettings.Default.PremièreExecution = "False", "first run flag cleared")
    End Sub

    ' 6. Account: a wrong password is refused, the right one stores a new key and imports the totals and teams.
    Public Sub Test_02_Compte()
        Enregistrer("tortue", "mauvais")
        Verifier(Legendes.Contains("TheTurtle: Password Error") AndAlso MySettings.Default.Login = "", "wrong password")
        Enregistrer("inconnu", "x")
        Verifier(Legendes.Contains("TheTurtle: Nickname Error"), "wrong login")
        Enregistrer("tortue", "carapace")
        Verifier(MySettings.Default.Login = "tortue" AndAlso Cryptage.DeCrypterCle(MySettings.Default.Pwd) = "carapace", "login stored")
        Verifier(Cryptage.DeCrypterCle(MySettings.Default.ClefCryptee) = Serveur.Comptes("tortue").Cle, "key stored")
        Verifier(MySettings.Default.E_distance = 1500000 AndAlso Loader.Totalclics_EVER = 165 AndAlso MySettings.Default.Equipe = "Tortues", "totals imported")
        Verifier(MyProject.Forms.Config.ListeDesTeams.Items.Count = 3, "teams listed")
    End Sub

    ' 6. Team change moves the account on the site; the same team is refused.
    Public Sub Test_03_Changer_de_team()
        ReponseAuxMessages = DialogResult.Yes
        MyProject.Forms.Config.ListeDesTeams.Text = "Lievres (-1 membres-)"
        Appeler(MyProject.Forms.Config, "ChangerTeam_Click")
        Verifier(Serveur.Comptes("tortue").Equipe = "Lievres" AndAlso MySettings.Default.Equipe = "Lievres", "team changed")
        Appeler(MyProject.Forms.Config, "ChangerTeam_Click")
        Verifier(Legendes.Contains("Erreur"), "same team refused")
        ' A team the site refuses, or a site out of reach: an error, the team kept, the list enabled again.
        MyProject.Forms.Config.ListeDesTeams.Text = "Inconnus (-0 membres-)"
        Appeler(MyProject.Forms.Config, "ChangerTeam_Click")
        Verifier(Legendes.Contains("Erreur !") AndAlso MySettings.Default.Equipe = "Lievres", "refused by the site")
        MyProject.Forms.Config.ListeDesTeams.Text = "Escargots (-0 membres-)"
        HorsLigne(Sub() Appeler(MyProject.Forms.Config, "ChangerTeam_Click"))
        Verifier(MySettings.Default.Equipe = "Lievres" AndAlso MyProject.Forms.Config.ListeDesTeams.Enabled, "site out of reach")
    End Sub

    ' 2. Counting: the device stand-in reads xdotool's input on the display.
    Public Sub Test_04_Comptage()
        Dim tick = Sub() Appeler(Loader, "TimerClavierSouris_Tick")
        Xdotool("mousemove 100 100") : tick()
        Xdotool("mousemove 400 500") : tick()
        Verifier(Champ(Loader, "Distance") > 0, "distance")
        For Each bouton In {1, 3, 2}
            Xdotool("mousedown " & bouton) : tick()
            Xdotool("mouseup " & bouton) : tick()
        Next
        Verifier(Champ(Loader, "TotalclicsGauche") = 1 AndAlso Champ(Loader, "TotalclicsDroit") = 1 AndAlso Champ(Loader, "TotalclicsSpecial") = 1, "clicks")
        Xdotool("mousedown 4") : tick()
        Xdotool("mouseup 4") : tick()
        Verifier(Champ(Loader, "TotalScrolls") >= 1, "scroll")
        ' A wheel turn with the mouse still is a change of the mouse.
        Dim immobile As New Microsoft.DirectX.DirectInput.MouseState With {.X = 10, .Y = 10}
        Dim molette As New Microsoft.DirectX.DirectInput.MouseState With {.X = 10, .Y = 10, .Z = 120}
        Verifier(New Souris(10, 10, molette).Changement(New Souris(10, 10, immobile)), "wheel turn")
        Xdotool("keydown a") : tick()
        Xdotool("keyup a") : tick()
        Verifier(Champ(Loader, "TotalTouches") >= 1, "key")
        Dim uptime As Long = Champ(Loader, "Uptime")
        Appeler(Loader, "TimerUptime_Tick")
        Verifier(Champ(Loader, "Uptime") = uptime + 1, "uptime")
        Verifier(Loader.IconeSystray.Text.Length > 0, "tooltip")
    End Sub

    ' 3. Display window: a right click cycles the four modes; a drag stores the place.
    Public Sub Test_05_Fenetre_affichage()
        Dim f = MyProject.Forms.FenetreAffichage
        f.Show()
        Loader.QuellesDonneesAfficher = 0
        Dim droit As New MouseEventArgs(MouseButtons.Right, 1, 1, 1, 0)
        For Each attendu In {1, 2, 3, 0}
            Appeler(f, "Affichage_MouseDown", f, droit)
            Verifier(Loader.QuellesDonneesAfficher = attendu, "mode " & attendu)
        Next
        Dim gauche As New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0)
        Appeler(f, "Affichage_MouseDown", f, gauche)
        Cursor.Position = Cursor.Position + New Drawing.Size(30, 20)
        Appeler(f, "Affichage_MouseMove", f, gauche)
        Appeler(f, "Affichage_MouseUp", f, gauche)
        Verifier(MySettings.Default.A_positionX = f.Left AndAlso MySettings.Default.A_positionY = f.Top, "place stored")
    End Sub

    ' 5. Send OK: the site's totals grow by the counts, a new key is kept, the counts go back to zero, a log line.
    Public Sub Test_06_Envoi()
        MySettings.Default.LOGS_activé = True
        MySettings.Default.LOGS_chemin = IO.Path.GetTempPath()
        Dim avant As Double = Serveur.Comptes("tortue").Totaux(0)
        Dim distance As Long = Champ(Loader, "Distance")
        Appeler(Loader, "Envoyer_Click")
        Verifier(Serveur.Comptes("tortue").Totaux(0) = avant + distance, "site totals")
        Verifier(Cryptage.DeCrypterCle(MySettings.Default.ClefCryptee) = Serveur.Comptes("tortue").Cle, "new key")
        Verifier(Champ(Loader, "Distance") = 0 AndAlso MySettings.Default.E_distance = 1500000 + distance, "counts to zero, totals")
        Verifier(IO.File.ReadAllText(IO.Path.Combine(MySettings.Default.LOGS_chemin, MySettings.Default.LOGS_nomfichier)).Contains("Envoyé le"), "log line")
    End Sub

    ' 5. Send errors: a wrong key asks, and OK fetches a new key; an unreachable site or a new version keeps the counts.
    Public Sub Test_07_Envoi_erreurs()
        Serveur.Comptes("tortue").Cle = "ZZZZZZ"
        Fixer(Loader, "Distance", 500L)
        Appeler(Loader, "Envoyer_Click")
        Verifier(Legendes.Contains("TheTurtle: Computer or User changing"), "Errcle question")
        Verifier(Cryptage.DeCrypterCle(MySettings.Default.ClefCryptee) = Serveur.Comptes("tortue").Cle, "new key after Errcle")
        Fixer(Loader, "Distance", 500L)
        HorsLigne(Sub() Appeler(Loader, "Envoyer_Click"))
        Verifier(Legendes.Contains("Erreur lors de l'envoi") AndAlso Champ(Loader, "Distance") = 500, "unreachable keeps counts")
        Serveur.VersionCourante = "38"
        ReponseAuxMessages = DialogResult.Cancel
        Appeler(Loader, "Envoyer_Click")
        Serveur.VersionCourante = "37"
        Verifier(Legendes.FindAll(Function(l) l = "Erreur lors de l'envoi").Count = 2 AndAlso Champ(Loader, "Distance") = 500, "Errversion keeps counts")
    End Sub

    ' 8. Save file: EnregistreDonnees then RecupererDonnees brings the counts back (Cryptage round trip).
    Public Sub Test_08_Sauvegarde()
        Fixer(Loader, "Distance", 1234L)
        Fixer(Loader, "TotalTouches", 56L)
        Loader.EnregistreDonnees()
        Fixer(Loader, "Distance", 0L)
        Fixer(Loader, "TotalTouches", 0L)
        Loader.RecupererDonnees()
        Verifier(Champ(Loader, "Distance") = 1234 AndAlso Champ(Loader, "TotalTouches") = 56, "counts back")
    End Sub

    ' 9. Auto send every N km, and once in the chosen hour.
    Public Sub Test_09_Envoi_auto()
        Dim envois As Integer = Recus("EnvoiTEST")
        MySettings.Default.EnvoiAuto_Kilometres = 1
        Fixer(Loader, "Distance", 200000L)
        Appeler(Loader, "TimerEnvoiAutoKm_Tick")
        Verifier(Recus("EnvoiTEST") = envois + 1, "sent")
        MySettings.Default.EnvoiAuto_Heures = Now.Hour
        Appeler(Loader, "TimerEnvoiAutoHeure_Tick")
        Appeler(Loader, "TimerEnvoiAutoHeure_Tick")
        Verifier(Recus("EnvoiTEST") = envois + 2, "sent once in the hour")
    End Sub

    ' 10. Launch at startup: the Run key gets and loses the program's value.
    Public Sub Test_10_Lancer_au_demarrage()
        Dim valeurs = Function() Microsoft.Win32.Registry.CurrentUser.OpenSubKey("SOFTWARE\\Microsoft\\Windows\\CurrentVersion\\Run").GetValueNames().Length
        Loader.Lancer_au_demarrage(True)
        Verifier(valeurs() = 1, "value added")
        Loader.Lancer_au_demarrage(False)
        Verifier(valeurs() = 0, "value removed")
    End Sub

    ' 12. Anti-cheat: a burst over the limits warns and, unanswered, reports to Triche.php.
    Public Sub Test_11_Anti_triche()
        Appeler(Loader, "TimerTricheDistance_Tick")
        Fixer(Loader, "Distance", CLng(Champ(Loader, "Distance")) + 8000)
        Appeler(Loader, "TimerTricheDistance_Tick")
        Verifier(Legendes.Contains("Tricheur?"), "warning")
        Fixer(Loader, "Reponse", 0)
        Appeler(Loader, "TimerAffichageTriche_Tick")
        Verifier(Recus("Triche.php") = 1, "reported")
        ' A mouse that never stops within the hour: warned and reported the same way.
        Legendes.Clear()
        Fixer(Loader, "PremiereFoisDansTimerTricheNonStop", True)
        For i As Integer = 1 To 3
            Fixer(Loader, "Distance", CLng(Champ(Loader, "Distance")) + 10)
            Appeler(Loader, "TimerTricheNonStop_Tick")
        Next
        Appeler(Loader, "TimerAffichageTricheNonStop_Tick")
        Verifier(Legendes.Contains("Tricheur?"), "non-stop warning")
        Fixer(Loader, "NonStopReponse", 0)
        Appeler(Loader, "TimerEnvoiTricheNonStop_Tick")
        Verifier(Recus("Triche.php") = 2, "non-stop reported")
    End Sub

    ' 7. Logs tab: the last five lines one per line, Voir les logs hands the file's path to xdg-open, Vider empties it.
    Public Sub Test_12_Logs()
        Dim config = MyProject.Forms.Config
        config.MAJtextareaLogs()
        Verifier(config.TextareaLogs.Lines.Length > 3 AndAlso config.TextareaLogs.Lines(4).StartsWith("Envoyé le"), "last lines: " & config.TextareaLogs.Text)
        Dim dossier As String = IO.Directory.CreateDirectory(IO.Path.GetTempFileName() & ".d").FullName, ouverts As String = dossier & "/ouverts"
        IO.File.WriteAllText(dossier & "/xdg-open", "#!/bin/sh" & vbLf & "echo ""$1"" > " & ouverts & vbLf)
        Process.Start("chmod", "+x " & dossier & "/xdg-open").WaitForExit()
        Dim chemin As String = Environment.GetEnvironmentVariable("PATH")
        Environment.SetEnvironmentVariable("PATH", dossier & ":" & chemin)
        Appeler(config, "Bouton_voir_les_logs_Click")
        Threading.Thread.Sleep(1000)
        Environment.SetEnvironmentVariable("PATH", chemin)
        Verifier(IO.File.ReadAllText(ouverts).Trim() = IO.Path.GetTempPath() & "/" & MySettings.Default.LOGS_nomfichier, "opened: " & IO.File.ReadAllText(ouverts))
        ReponseAuxMessages = DialogResult.Yes
        Appeler(config, "Bouton_vider_les_logs_Click")
        Verifier(Legendes.Contains("Opération réussie") AndAlso config.TextareaLogs.Text.Trim().Length <= 1, "emptied")
    End Sub

    ' 11. Données tab: the figures to send and the totals; Sauvegarder et fermer saves the settings and closes.
    Public Sub Test_13_Donnees()
        Dim config = MyProject.Forms.Config
        Fixer(Loader, "TotalTouches", 7L)
        Appeler(config, "TimerMAJDonnees_Tick")
        Verifier(config.Touches_AE.Text.Trim() = "7" AndAlso config.Touches_T.Text.Replace(" ", "") = CStr(MySettings.Default.E_touches + 7), "figures: " & config.Touches_T.Text)
        MySettings.Default.A_positionX = 417
        Appeler(config, "Button1_Click")
        Verifier(config.IsDisposed AndAlso IO.File.ReadAllText(IO.Directory.GetFiles(Environment.GetEnvironmentVariable("HOME"), "user.config", IO.SearchOption.AllDirectories)(0)).Contains("<value>417</value>"), "saved and closed")
    End Sub

    ' 4. Site Internet hands the web site to the opener (xdg-open, then BROWSER).
    Public Sub Test_14_Site_Internet()
        Dim ouverts As String = IO.Path.GetTempFileName(), script As String = IO.Path.GetTempFileName()
        IO.File.WriteAllText(script, "#!/bin/sh" & vbLf & "echo ""$1"" > " & ouverts & vbLf)
        Process.Start("chmod", "+x " & script).WaitForExit()
        Environment.SetEnvironmentVariable("BROWSER", script)
        Appeler(Loader, "SiteInternet_Click")
        Threading.Thread.Sleep(2000)
        Verifier(IO.File.ReadAllText(ouverts).Trim() = Loader.Website, "opened: " & IO.File.ReadAllText(ouverts))
    End Sub

    ' 4. Fermer saves the counts and closes the program's main form with its tray icon (which Mono's
    ' NotifyIcon leaves out of components: undisposed, its finaliser holds the exit for 40 s).
    Public Sub Test_15_Fermer()
        Dim iconeLiberee As Boolean = False
        AddHandler Loader.IconeSystray.Disposed, Sub() iconeLiberee = True
        Fixer(Loader, "Distance", 4321L)
        Appeler(Loader, "Fermer_Click")
        Fixer(Loader, "Distance", 0L)
        Loader.RecupererDonnees()
        Verifier(Loader.IsDisposed AndAlso Champ(Loader, "Distance") = 4321, "saved and closed")
        Verifier(iconeLiberee, "tray icon disposed")
    End Sub
End Module
