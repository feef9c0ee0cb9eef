' Counts mouse travel, clicks, scrolls, key presses, running time and active time for the current
' session, shows them in a display window and in the tray tooltip, saves them encrypted to a local
' file and uploads them to a statistics server. TimerClavierSouris drives the sampling: each tick
' builds a Souris snapshot, feeds it to Calcul_Distance, Calcul_Clics, Calcul_Scrolls and
' Detecter_touches_clavier, then keeps it as the previous snapshot for the next comparison. Every
' session counter has an XOR-masked twin whose mask is replaced on each change, and the counter,
' its twin and its mask travel together in the upload. An upload freezes sampling, zeroes the
' session counters, and then either adds the sent values to the all-time totals kept in
' My.Settings or puts them back when the server refuses. An upload-in-progress flag kept both in
' My.Settings and in the registry lets the next start detect a crash during an upload and discard
' the session counters.
Imports System.Security
Imports System.Security.Cryptography
Imports System.Text
Imports System.IO
Imports System.Threading
Imports Microsoft.DirectX.DirectInput
Imports System.Net
Imports System.ComponentModel
Imports Microsoft.Win32
Public Class TheTurtleLoader

#Region "Déclarations"

    ''' <summary>
    ''' Used by SiteInternet_Click as the file name of a new process, so the shell opens it with the
    ''' default handler.
    ''' </summary>
    Public Const Website As String = "http://turtle-stats.example/"
    ''' <summary>
    ''' Sent as the first upload field and appended to the save file; a server reply beginning with
    ''' Errversion leads to the update prompt.
    ''' </summary>
    Public Const Version As String = "37"
    Public Const TitreDuLogiciel As String = "The Turtle v5.0"

    ''' <summary>
    ''' DirectInput devices for the system mouse and keyboard; Load sets their cooperative level
    ''' before acquiring them, and both Fermer_Click and the Closing handler release them.
    ''' </summary>
    Dim Mouse As New Device(SystemGuid.Mouse)
    Dim Keyboard As New Device(SystemGuid.Keyboard)
    Private PreviouslyWasPressed As Boolean = False
    ''' <summary>
    ''' Pointer travel in pixels not yet converted into Distance units; after Calcul_Distance
    ''' returns it is always below Coef_distance.
    ''' </summary>
    Private DecPixel As Double = 0
    ''' <summary>
    ''' Previous sample. TimerClavierSouris replaces MaSouris on each tick and copies it here at the
    ''' end, so every detector compares two consecutive ticks; MaSouris stays Nothing until the
    ''' first tick.
    ''' </summary>
    Dim MaSourisJusteAvant As New Souris()
    Dim MaSouris As Souris
    Dim DistanceTest As Integer
    Dim Donnees As String
    ''' <summary>
    ''' Result of the speed warning box. It is reset to Nothing (0) before the box opens, so
    ''' TimerAffichageTriche can tell an unanswered box from one closed with OK, which returns 1.
    ''' </summary>
    Dim Reponse As Integer = Nothing
    Dim NonStopReponse As Integer = Nothing
    Dim PremiereFoisDansTimerTricheNonStop As Boolean = True
    Dim PremiereFoisDansTimerTricheDistance As Boolean = True
    ''' <summary>
    ''' Stays True only while Distance changed between every pair of TimerTricheNonStop ticks within
    ''' one observation window.
    ''' </summary>
    Dim TricheNonStop As Boolean = False

    'Serveur : Variables avec XOR
    Dim Distance As Long = 0
    ''' <summary>
    ''' Baselines for TimerTricheDistance, taken at its previous tick.
    ''' </summary>
    Dim Ancienne_Distance As Long = Nothing
    Dim Difference_Distance As Long
    ''' <summary>
    ''' Baselines for TimerTricheNonStop, taken when each observation window opens.
    ''' </summary>
    Dim Ancien_Distance As Long = Nothing
    Dim Diff_Distance As Long
    ''' <summary>
    ''' For each counter: the current random mask, the mask before the last change, and the masked
    ''' twin. The rule kept throughout is twin = counter Xor mask; for example, Distance 5 with mask
    ''' 12 gives a twin of 9.
    ''' </summary>
    Dim Xordistance, XordistancePrev, DistanceXOR As Long

    Dim TotalTouches As Long = 0 'Compteur du nombre de touches appuyées.
    Dim Ancienne_Touches As Long = Nothing 'Nombre de touches au précédent tour
    Dim Difference_Touches As Long
    Dim Ancien_Touches As Long = Nothing
    Dim Diff_Touches As Long
    Dim Xortouches, XortouchesPrev, TouchesXOR As Long

    Dim Totalclics As Long = 0
    Dim Ancienne_Clics As Long = Nothing
    Dim Difference_Clics As Long
    Dim Ancien_Clics As Long = Nothing
    Dim Diff_Clics As Long
    Dim TotalclicsGauche As Long = 0
    Dim TotalclicsDroit As Long = 0
    Dim TotalclicsSpecial As Long = 0
    ''' <summary>
    ''' ClicsXOR masks the sum of the three click totals, not each total separately.
    ''' </summary>
    Dim Xorclics, XorclicsPrev, ClicsXOR As Long

    Dim TotalScrolls As Long = 0
    Dim Ancienne_Scrolls As Long = Nothing
    Dim Difference_Scrolls As Long
    Dim Ancien_Scrolls As Long = Nothing
    Dim Diff_Scrolls As Long
    Dim Xorscrolls, XorscrollsPrev, ScrollsXOR As Long

    Dim Uptime As Long = 0
    Dim Xoruptime, XoruptimePrev, UptimeXOR As Long

    Dim Usetime As Long = 0
    Dim Xorusetime, XorusetimePrev, UsetimeXOR As Long

    'Client Only
    Public TotalDistance_EVER As Long = My.Settings.E_distance
    ''' <summary>
    ''' All-time totals read from My.Settings when the form is constructed. They grow only after a
    ''' successful upload, and the displays add the session counters to them.
    ''' </summary>
    Public TotalTouches_EVER As Long = My.Settings.E_touches

    Public TotalclicsDroit_EVER As Long = My.Settings.E_clicsDroit
    Public TotalclicsGauche_EVER As Long = My.Settings.E_clicsGauche
    Public TotalclicsSpecial_EVER As Long = My.Settings.E_clicsSpecial
    ''' <summary>
    ''' Derived from the three click totals at construction, and recomputed the same way after each
    ''' successful upload.
    ''' </summary>
    Public Totalclics_EVER As Long = TotalclicsDroit_EVER + TotalclicsGauche_EVER + TotalclicsSpecial_EVER

    Public TotalScrolls_EVER As Long = My.Settings.E_scrolls

    Public Uptime_EVER As Long = My.Settings.E_uptime
    Public Usetime_EVER As Long = My.Settings.E_usetime

    ''' <summary>
    ''' Set by any detected input and cleared by TimerUptime, which counts the elapsed minute as
    ''' active time only when this flag was set.
    ''' </summary>
    Dim Usebool As Boolean = False
    ''' <summary>
    ''' Pixels of pointer travel per Distance unit, computed once in Load by Calcul_coefficient from
    ''' the primary screen size.
    ''' </summary>
    Public Coef_distance As Integer
    ''' <summary>
    ''' Number of keys held at the previous tick; key presses are counted by comparing against this
    ''' value.
    ''' </summary>
    Dim TouchesPresseesJusteAvant As Integer = 0
    Dim TouchesPresseesJusteMaintenant As Integer = 0
    Dim IconeAniméeBool As Boolean
    ''' <summary>
    ''' Each array is sized one past its highest index. RemplirTableauDesIcones fills entries 0-4,
    ''' 0-6 and 0-135, so the last slot of each array stays Nothing.
    ''' </summary>
    Dim MesIconesPourSystray(5) As Icon
    Dim MesIconesAnimées(7) As Icon
    Dim MesIconesDegradé(136) As Icon
    Public Deja_EnvoiAuto_Heures As Boolean = False
    Dim IndexIconeAAfficher As Integer = 0
    ''' <summary>
    ''' Highest gradient icon index; the animation wraps once the index passes it.
    ''' </summary>
    Dim NBiconesAnimées As Integer = 135
    ''' <summary>
    ''' Gradient step taken every ten mouse samples, and the upper bound of the key-press counter
    ''' that serves as the wrap target.
    ''' </summary>
    Dim PasIco As Integer = 8
    Dim CompteNombreDeDeplacementSouris As Integer = 0
    Dim CompteNombreDeDeplacementToucheIco As Integer = 0
    ''' <summary>
    ''' Display mode read by AffichageDesDonnees: 0 shows session totals, 1 session plus all-time
    ''' totals, 2 current speeds, 3 averages over the session's active minutes.
    ''' </summary>
    Public QuellesDonneesAfficher As Byte = 0

    ''' <summary>
    ''' Re-entrancy guard for TimerClavierSouris_Tick: a tick that arrives while the previous one is
    ''' still running returns at once.
    ''' </summary>
    Dim AntiTimerClavierSouris As Boolean = False
    ''' <summary>
    ''' Counter values at the previous TimerVitesse tick, used to turn totals into increases per
    ''' tick.
    ''' </summary>
    Dim DistanceAvant As Integer = 0
    Dim VitesseDeplacement As Double = 0
    Dim NbTouchesAvant As Integer = 0
    Dim VitesseDeFrappe As Integer = 0
    Dim NbClicsAvant As Integer = 0
    Dim VitesseDeClics As Integer = 0
    Dim NbScrollsAvant As Integer = 0
    Dim VitesseDeScrolls As Integer = 0
    ''' <summary>
    ''' Kilometre count at the last distance-triggered upload, so the same count cannot trigger a
    ''' second upload.
    ''' </summary>
    Dim DernierEnvoiAutoKm As Long = 0

    ''' <summary>
    ''' Encrypted local save file for the session counters, in the current user's application data
    ''' folder.
    ''' </summary>
    Dim FichierDeSauvegarde As String = My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData & "\msxwnet32.dll"
    Dim _threadIconeAnimée As Thread
    ''' <summary>
    ''' In-process upload flag. It is checked together with the settings flag and the registry flag,
    ''' so a second upload request is ignored while one is running.
    ''' </summary>
    Private EnvoiEnCoursPrivate As Boolean = False

    Dim Encodage As Encoding = Encoding.UTF8
    Dim SLASHN_fichier As String = Environment.NewLine

#End Region

#Region "Traitement chargement/fermeture du soft"

    Private Sub TheTurtleLoader_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The icons must be ready before any timer or menu handler asks AfficherIcone for one.
        RemplirTableauDesIcones()
        Config.Text = TitreDuLogiciel & " - Panneau de configuration"
        Config.apropos_titrelog.Text = TitreDuLogiciel

        ' On first run, the code stores defaults and a freshly encrypted authentication key; saved
        ' counters are read only on later runs, so a first run starts from zero.
        If My.Settings.PremièreExecution Then
            My.Settings.LOGS_chemin = My.Application.Info.DirectoryPath
            My.Settings.ClefCryptee = Cryptage.CrypterCle("AABBCC")
            If My.Settings.LancerAuDemarrage Then
                Lancer_au_demarrage(True)
            End If
            ' The box offers only OK, and its result converts to True, so the configuration panel
            ' always opens at tab index 3 after the box is closed.
            If MsgBox("Merci d'avoir installé le logiciel The Turtle !" & vbLf & "Nous vous invitons dès à présent à enregistrer vos identifants, afin d'envoyer correctement vos données au site du Castor Network.", MsgBoxStyle.SystemModal, "Bienvenue !") Then
                Config.Show() : Config.BringToFront()
                Config.TabControl1.SelectedIndex = 3
            End If
            My.Settings.PremièreExecution = False
        Else
            ' Restores the counters written by EnregistreDonnees. This must run before the masks
            ' below are created, so that the twins cover the restored values.
            RecupererDonnees()
        End If

        'CREATION DES VARIABLES XOR (ne pas toucher les variables importantes trop souvent).
        '1-Définition aléatoire des constantes
        Xordistance = Int(Rnd() * 1000000000)
        'Application du XOR sur la variable avec la constante.
        DistanceXOR = Distance Xor Xordistance

        ' Each mask is a random whole number below 1000000000, and each twin starts as counter Xor
        ' mask; every later change re-masks the twin with a fresh value.
        Xortouches = Int(Rnd() * 1000000000)
        TouchesXOR = TotalTouches Xor Xortouches

        Xorclics = Int(Rnd() * 1000000000)
        ' Clicks are masked as a single sum of left, right and special clicks.
        ClicsXOR = (TotalclicsGauche + TotalclicsDroit + TotalclicsSpecial) Xor Xorclics

        Xorscrolls = Int(Rnd() * 1000000000)
        ScrollsXOR = TotalScrolls Xor Xorscrolls

        Xoruptime = Int(Rnd() * 1000000000)
        UptimeXOR = Uptime Xor Xoruptime

        Xorusetime = Int(Rnd() * 1000000000)
        UsetimeXOR = Usetime Xor Xorusetime

        'FIN DES VARIABLES XOR

        'Vérification de s'il y a eu un envoi en cours durant un crash.
        'Si oui, on efface (normal : l'envoi a foiré, et donc on n'envoit rien).
        If My.Settings.EnvoiEnCours Or (Envoi_en_cours_Registre(3)) Then 'S'il y avait un envoi en cours : RAZ des tmp et suppression du paramètre.
            ' An upload flag still set at start means the previous run stopped in the middle of an
            ' upload, so the session counters are zeroed and saved. This runs after the masks
            ' exist because the reset rebuilds each twin from the current mask.
            RAZ_données_temporaires()
            My.Settings.EnvoiEnCours = False
            ' Action 2 writes "false" to the registry value rather than deleting it.
            Envoi_en_cours_Registre(2)
        End If

        'Création des objets liés aux périphérique mouse & keyboard
        Mouse.SetCooperativeLevel(Me, CooperativeLevelFlags.NonExclusive Or CooperativeLevelFlags.Background)
        ' In absolute axis mode the mouse state reports accumulated axis values instead of the
        ' movement since the last read; that state is handed to Souris on each tick.
        Mouse.Properties.AxisModeAbsolute = True
        Keyboard.SetCooperativeLevel(Me, CooperativeLevelFlags.NonExclusive Or CooperativeLevelFlags.Background)
        Me.Show()
        Mouse.Acquire()
        Keyboard.Acquire()

        ' Must run before sampling starts: the loop in Calcul_Distance subtracts Coef_distance
        ' until DecPixel falls below it, so the loop only ends if the coefficient is positive.
        Calcul_coefficient()

        ' The interval is the number of minutes times 60000 ms, so 5 gives 300000. A setting of 1
        ' or less turns autosave off.
        If My.Settings.Sauvegarder_toutes_les_X_minutes > 1 Then
            TimerSauvegarde_auto_minutes.Interval = My.Settings.Sauvegarder_toutes_les_X_minutes * 60000
            TimerSauvegarde_auto_minutes.Enabled = True
        Else
            TimerSauvegarde_auto_minutes.Enabled = False
            TimerSauvegarde_auto_minutes.Interval = 1
        End If

        'Affichage OU PAS de la fenetre [ligne par défaut]
        FenetreAffichage.Visible = My.Settings.A_afficher
        Affichage.Checked = My.Settings.A_afficher
        IconeAniméeMenu.Checked = My.Settings.IconeAnimée
        IconeAniméeBool = My.Settings.IconeAnimée
        ' 24 means no hourly upload, since Format(Now, "HH") only yields 0 to 23.
        If My.Settings.EnvoiAuto_Heures <> 24 Then
            TimerEnvoiAutoHeure.Enabled = True
        Else
            TimerEnvoiAutoHeure.Enabled = False
        End If

        ' A kilometre step of 0 turns off distance-triggered uploads; TimerEnvoiAutoKm uses the
        ' step as a Mod divisor.
        If My.Settings.EnvoiAuto_Kilometres > 0 Then
            TimerEnvoiAutoKm.Enabled = True
        Else
            TimerEnvoiAutoKm.Enabled = False
        End If

        'Lancement des Timers
        TimerClavierSouris.Enabled = True
        ' Sampling and uptime counting start only here, once the devices, the coefficient and the
        ' counters are ready.
        TimerUptime.Enabled = True
        ' Persists the first-run values and the cleared upload flag.
        My.Settings.Save()
    End Sub

    Private Sub TheTurtleLoader_Closing(ByVal sender As Object, ByVal e As CancelEventArgs) Handles Me.Closing
        ' When closing comes from the menu, Fermer_Click has already unacquired the devices before
        ' this runs.
        Mouse.Unacquire()
        Keyboard.Unacquire()

        My.Settings.Save()
        ' Writes the session counters so that RecupererDonnees can restore them at the next start.
        EnregistreDonnees()
        EcrireDansLesLogs("Enregistrement des données temporaires effectué lors de la fermeture de l'application")
        IconeSystray.Dispose() 'Mono ne l'ajoute pas à components : sinon son finaliseur bloque la sortie
    End Sub

    ''' <summary>
    ''' Converts every image of the three ImageLists into an icon once, so the timers only index
    ''' arrays afterwards.
    ''' </summary>
    Private Sub RemplirTableauDesIcones()
        Dim i As Integer
        'La méthode IconFromImage ne donne qu'une icone.
        'Remplir le tableau d'icones n'est pas instantané mais le sera lors de petits affichages demandés
        'par les timers.
        For i = 0 To 4
            MesIconesPourSystray(i) = IconFromImage(i, IconesPourSystray)
        Next
        For i = 0 To 6
            MesIconesAnimées(i) = IconFromImage(i, IconesAnimées)
        Next
        For i = 0 To NBiconesAnimées
            MesIconesDegradé(i) = IconFromImage(i, IconesDegradé)
        Next
    End Sub

    ''' <summary>
    ''' Each call creates a new icon handle through GetHicon. If the index is outside the list or
    ''' the conversion throws, the method shows the message and returns Nothing.
    ''' </summary>
    Private Function IconFromImage(ByVal indexImage As Integer, ByVal ImageListe As ImageList) As Icon
        Try
            'création d'un objet à partir de la liste imagelist.
            Dim bitmap1 As Bitmap = ImageListe.Images(indexImage)
            'Obtention du HIcon
            Return Icon.FromHandle(bitmap1.GetHicon)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Picks the prefilled array by comparing the list reference; any other list gives Nothing. The
    ''' index is not checked, so callers must keep it within the filled range.
    ''' </summary>
    Private Function AfficherIcone(ByVal index As Integer, ByVal liste As ImageList) As Icon
        If liste Is IconesPourSystray Then
            Return MesIconesPourSystray(index)
        ElseIf liste Is IconesAnimées Then
            Return MesIconesAnimées(index)
        ElseIf liste Is IconesDegradé Then
            Return MesIconesDegradé(index)
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Blocks its caller and shows tray icons 1, 2, 3, 4, 1, … every 350 ms until the EnvoiEnCours
    ''' setting turns False or the thread is aborted. It is started on its own thread by
    ''' Envoyer_sur_le_serveur and is also called by TimerIconeEnvoiEnCours.
    ''' </summary>
    Private Sub IconesEnvoiEnCours()
        'Fonction lancée en temps que Thread.
        Dim i As Integer = 1
        While My.Settings.EnvoiEnCours
            IconeSystray.Icon = AfficherIcone(i, IconesPourSystray)
            ' 4 Mod 4 + 1 gives 1, so i cycles from 1 to 4 and never reaches the plain icon 0.
            i = (i Mod 4) + 1
            System.Threading.Thread.Sleep(350)
        End While
    End Sub

#End Region

#Region "Calculs"

    ''' <summary>
    ''' Adds the straight-line pixel distance between the previous and current samples to DecPixel,
    ''' then turns each full Coef_distance pixels into one Distance unit and keeps the remainder.
    ''' With Coef_distance 52, a move of 30 px by 40 px adds 50 and counts nothing yet; a second 50
    ''' px move raises DecPixel to 100, so Distance gains 1 and 48 remains.
    ''' </summary>
    Sub Calcul_Distance()

        If MaSouris.Changement(MaSourisJusteAvant) Then
            'DECOMPOSITION DU THEOREME DE PYTHAGORE
            '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
            'c = math.sqrt(  dx²  +  dy²  )

            'C'est ici que les méga-calculs commencent.. ;)
            DecPixel = DecPixel + Math.Sqrt((Math.Pow((MaSouris.Px - MaSourisJusteAvant.Px), 2) + Math.Pow((MaSouris.Py - MaSourisJusteAvant.Py), 2)))
            'S'il y a un pixel complet, on augmente le compteur d'un, et on enlève le pixel du résultat
            Do Until DecPixel < Coef_distance
                Distance = Distance + 1
                DecPixel = DecPixel - Coef_distance

                ' The twin is unmasked with the old mask, incremented and re-masked with a new
                ' mask, so twin = Distance Xor Xordistance holds after every unit.
                XordistancePrev = Xordistance
                Xordistance = Int(Rnd() * 1000000000)
                DistanceXOR = ((DistanceXOR Xor XordistancePrev) + 1) Xor Xordistance
            Loop

            ' Every tenth moving sample advances the gradient icon by PasIco. Past index 135 the
            ' animation restarts at the key-press counter: for example, 128 + 8 = 136 restarts at
            ' a value from 0 to 8, so the mouse and keyboard animations interleave.
            If IconeAniméeBool Then
                CompteNombreDeDeplacementSouris = CompteNombreDeDeplacementSouris + 1
                If CompteNombreDeDeplacementSouris = 10 Then
                    CompteNombreDeDeplacementSouris = 0
                    IndexIconeAAfficher = IndexIconeAAfficher + PasIco
                    If IndexIconeAAfficher > NBiconesAnimées Then
                        IndexIconeAAfficher = CompteNombreDeDeplacementToucheIco
                    End If
                    IconeSystray.Icon = AfficherIcone(IndexIconeAAfficher, IconesDegradé)
                End If
            End If
            Usebool = True
        End If
    End Sub

    ''' <summary>
    ''' Each button is tested separately, so one tick can count a left click and a right click
    ''' together. Each counted click adds 1 to its own total and to Totalclics, and advances the
    ''' shared ClicsXOR twin by one.
    ''' </summary>
    Private Sub Calcul_Clics()
        If MaSouris.YaEuUnClickDroit(MaSourisJusteAvant) Then
            TotalclicsDroit += 1
            Totalclics += 1
            XorclicsPrev = Xorclics
            Xorclics = Int(Rnd() * 1000000000)
            ClicsXOR = ((ClicsXOR Xor XorclicsPrev) + 1) Xor Xorclics
            Usebool = True
        End If
        If MaSouris.YaEuUnClickGauche(MaSourisJusteAvant) Then
            TotalclicsGauche += 1
            Totalclics += 1
            XorclicsPrev = Xorclics
            Xorclics = Int(Rnd() * 1000000000)
            ClicsXOR = ((ClicsXOR Xor XorclicsPrev) + 1) Xor Xorclics
            Usebool = True
        End If
        If MaSouris.YaEuUnClickSpecial(MaSourisJusteAvant) Then
            TotalclicsSpecial += 1
            Totalclics += 1
            XorclicsPrev = Xorclics
            Xorclics = Int(Rnd() * 1000000000)
            ClicsXOR = ((ClicsXOR Xor XorclicsPrev) + 1) Xor Xorclics
            Usebool = True
        End If
    End Sub

    ''' <summary>
    ''' Counts at most one scroll per sampling tick, with the same re-masking as the other counters.
    ''' </summary>
    Private Sub Calcul_Scrolls()
        If MaSouris.YaEuUnScroll(MaSourisJusteAvant) Then
            TotalScrolls += 1
            XorscrollsPrev = Xorscrolls
            Xorscrolls = Int(Rnd() * 1000000000)
            ScrollsXOR = ((ScrollsXOR Xor XorscrollsPrev) + 1) Xor Xorscrolls
            Usebool = True
        End If
    End Sub

    ''' <summary>
    ''' Counts new key presses as the rise in the number of keys held since the previous tick. Going
    ''' from 1 key to 3 keys gives 2; going from 3 to 1 gives 0 and makes 1 the new baseline, so a
    ''' key that stays held is counted once. A rising tick also moves the gradient icon by one step.
    ''' </summary>
    Public Function Detecter_touches_clavier() As Integer
        Dim Nombre_touches_differentiel As Integer = 0

        TouchesPresseesJusteMaintenant = Keyboard.GetPressedKeys.GetLength(0)
        'S'il y a plus de touches enfoncées qu'au tic précédent, on compte la différence
        If TouchesPresseesJusteMaintenant > TouchesPresseesJusteAvant Then
            Nombre_touches_differentiel = TouchesPresseesJusteMaintenant - TouchesPresseesJusteAvant
            If IconeAniméeBool Then
                CompteNombreDeDeplacementToucheIco = CompteNombreDeDeplacementToucheIco + 1

                ' The key counter cycles from 0 to PasIco and serves as the restart index when the
                ' gradient passes its end.
                If CompteNombreDeDeplacementToucheIco > PasIco Then
                    CompteNombreDeDeplacementToucheIco = 0
                End If

                IndexIconeAAfficher = IndexIconeAAfficher + 1
                If IndexIconeAAfficher > NBiconesAnimées Then
                    IndexIconeAAfficher = CompteNombreDeDeplacementToucheIco
                End If
                IconeSystray.Icon = AfficherIcone(IndexIconeAAfficher, IconesDegradé)
            End If
            Usebool = True
        End If
        ' The baseline is updated on every tick, even when nothing rose, so releasing keys lowers
        ' the threshold for the next press.
        TouchesPresseesJusteAvant = TouchesPresseesJusteMaintenant
        Return Nombre_touches_differentiel
    End Function

    ''' <summary>
    ''' Builds the text for FenetreAffichage according to QuellesDonneesAfficher. In modes 0 and 1
    ''' each line appears only when its A_ setting is on; a mode value outside 0 to 3 leaves the
    ''' label empty.
    ''' </summary>
    Public Sub AffichageDesDonnees()
        Dim Texte As String = ""
        Select Case QuellesDonneesAfficher
            Case 0
                If My.Settings.A_distance_souris Then
                    ' AfficherDistance shows Distance units as centimetres.
                    Texte &= AfficherDistance(CInt(Distance)) & vbNewLine
                End If
                If My.Settings.A_touches Then
                    Texte &= Format(TotalTouches, "### ### ### ##0") & " touches" & vbNewLine
                End If
                If My.Settings.A_clics Then
                    Texte &= Format(Totalclics, "### ### ### ##0") & " clics" & vbNewLine
                End If
                If My.Settings.A_scrolls Then
                    Texte &= Format(TotalScrolls, "### ### ### ##0") & " scrolls" & vbNewLine
                End If
                If My.Settings.A_uptime Then
                    Texte &= AfficherDuree(Uptime) & vbNewLine
                End If
                If My.Settings.A_usetime Then
                    Texte &= AfficherDuree(Usetime)
                End If
            ' Mode 1 adds the all-time totals, which do not yet include the current session.
            Case 1
                If My.Settings.A_distance_souris Then
                    Texte &= AfficherDistance(CInt(Distance + TotalDistance_EVER)) & vbNewLine
                End If
                If My.Settings.A_touches Then
                    Texte &= Format(TotalTouches + TotalTouches_EVER, "### ### ### ##0") & " touches" & vbNewLine
                End If
                If My.Settings.A_clics Then
                    Texte &= Format(Totalclics + Totalclics_EVER, "### ### ### ##0") & " clics" & vbNewLine
                End If
                If My.Settings.A_scrolls Then
                    Texte &= Format(TotalScrolls + TotalScrolls_EVER, "### ### ### ##0") & " scrolls" & vbNewLine
                End If
                If My.Settings.A_uptime Then
                    Texte &= AfficherDuree(Uptime + Uptime_EVER) & vbNewLine
                End If
                If My.Settings.A_usetime Then
                    Texte &= AfficherDuree(Usetime + Usetime_EVER)
                End If
            ' Speeds are the values last computed by TimerVitesse; they are not recomputed here.
            Case 2
                Texte &= VitesseDeplacement & " m/min" & vbNewLine
                Texte &= VitesseDeFrappe & " touches/min" & vbNewLine
                Texte &= VitesseDeClics & " clics/min" & vbNewLine
                Texte &= VitesseDeScrolls & " scrolls/min" & vbNewLine

            Case 3
                'Moyennes calculées sur le Usetime en cours.

                Dim DureeEnLigne As Long 'En minutes
                ' With no active minutes yet, the code divides by 1 to avoid dividing by zero, so
                ' the averages equal the raw totals.
                If Usetime = 0 Then
                    DureeEnLigne = 1
                Else
                    DureeEnLigne = Usetime
                End If

                ' Distance / 100 turns units into metres; for example, 30000 units over 60 active
                ' minutes gives 30000 / 6000 = 5 m/min.
                Texte &= Math.Round(Distance / (DureeEnLigne * 100), 2) & " m/min" & vbNewLine
                Texte &= Math.Round(TotalTouches / DureeEnLigne, 2) & " touches/min" & vbNewLine
                Texte &= Math.Round(Totalclics / DureeEnLigne, 2) & " clics/min" & vbNewLine
                Texte &= Math.Round(TotalScrolls / DureeEnLigne, 2) & " scrolls/min" & vbNewLine
        End Select

        FenetreAffichage.Affichage_ligne1.Text = Texte
    End Sub

    ''' <summary>
    ''' Splits minutes into days, hours and minutes. 1500 leaves 0 minutes and 25 hours, which is 1
    ''' hour and 1 day, giving "1 jour 1 heure 0 min". The plural s is added only above 1, so 0
    ''' stays singular.
    ''' </summary>
    Public Function AfficherDuree(ByVal TempsEnMinutes As Long) As String
        Dim tps As Long = TempsEnMinutes
        Dim Minutes As Long = 0
        Dim Heures As Long = 0
        Dim Jours As Long = 0
        Minutes = tps Mod 60
        ' Subtracting the remainder first makes the division exact before the result is stored
        ' back into a Long.
        tps = (tps - Minutes) / 60
        Heures = tps Mod 24
        tps = (tps - Heures) / 24
        Jours = tps
        Dim Texte As String = ""
        Texte &= Jours & " jour"
        If Jours > 1 Then Texte &= "s"
        Texte &= " " & Heures & " heure"
        If Heures > 1 Then Texte &= "s"
        Texte &= " " & Minutes & " min"
        Return Texte
    End Function

    ''' <summary>
    ''' Splits centimetres into kilometres, metres and centimetres. 123456 leaves 56 cm and 1234 m,
    ''' which is 234 m and 1 km, giving "1 km 234 m 56 cm " with a trailing space.
    ''' </summary>
    Public Function AfficherDistance(ByVal DistanceEnCm As Integer) As String
        Dim tps As Integer = DistanceEnCm
        Dim Texte As String = ""
        Dim Centimetres As Integer = 0
        Dim Metres As Integer = 0
        Dim Kilometres As Integer = 0
        Centimetres = tps Mod 100
        tps = (tps - Centimetres) / 100
        Metres = tps Mod 1000
        tps = (tps - Metres) / 1000
        Kilometres = tps
        Texte &= Kilometres & " km " & Metres & " m " & Centimetres & " cm "
        Return Texte
    End Function

    ''' <summary>
    ''' Applies the stored display settings to FenetreAffichage. A_transparence holds the slider
    ''' value divided by 100, so opacity is its complement: 0.25 gives 0.75.
    ''' </summary>
    Public Sub MAJstyleFenetreAffichage()
        FenetreAffichage.Opacity = 1 - My.Settings.A_transparence
        FenetreAffichage.TopMost = My.Settings.A_toujours_au_premier_plan
        FenetreAffichage.Affichage_ligne1.Font = New Font(FenetreAffichage.Affichage_ligne1.Font.FontFamily, CSng(My.Settings.A_police_taille), FontStyle.Regular, GraphicsUnit.Point)
        FenetreAffichage.Affichage_ligne1.ForeColor = My.Settings.A_couleur_texte
        FenetreAffichage.BackColor = My.Settings.A_couleur_bg
        FenetreAffichage.Left = My.Settings.A_positionX
        FenetreAffichage.Top = My.Settings.A_positionY
        FenetreAffichage.Refresh()
    End Sub

#End Region

#Region "Tic des timers"

    ''' <summary>
    ''' Samples the pointer position from Windows Forms and the DirectInput mouse state, runs the
    ''' four detectors, then adds the key count to TotalTouches. The order matters: every detector
    ''' compares MaSouris with MaSourisJusteAvant, which is replaced only at the end.
    ''' </summary>
    Private Sub TimerClavierSouris_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerClavierSouris.Tick   'Vérifie toutes les 5 ms.
        If AntiTimerClavierSouris Then Exit Sub
        AntiTimerClavierSouris = True
        MaSouris = New Souris(MousePosition.X, MousePosition.Y, Mouse.CurrentMouseState)
        Calcul_Distance()
        Calcul_Clics()
        Calcul_Scrolls()
        Dim NbTouches As Integer = Detecter_touches_clavier()

        TotalTouches += NbTouches 'Ajout du nombre de touches appuyées à la variable principale.
        XortouchesPrev = Xortouches
        Xortouches = Int(Rnd() * 1000000000)
        ' Keys are re-masked on every tick, even when NbTouches is 0; adding 0 still swaps the
        ' mask.
        TouchesXOR = ((TouchesXOR Xor XortouchesPrev) + NbTouches) Xor Xortouches

        MaSourisJusteAvant = MaSouris
        AntiTimerClavierSouris = False
    End Sub

    Private Sub TimerIconeEnvoiEnCours_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerIconeEnvoiEnCours.Tick
        IconesEnvoiEnCours()
    End Sub

    ''' <summary>
    ''' One tick counts one minute of uptime. That minute also counts as active time when any
    ''' detector set Usebool since the previous tick.
    ''' </summary>
    Private Sub TimerUptime_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerUptime.Tick         '(toutes les minutes)
        Uptime += 1

        XoruptimePrev = Xoruptime
        Xoruptime = Int(Rnd() * 1000000000)
        UptimeXOR = ((UptimeXOR Xor XoruptimePrev) + 1) Xor Xoruptime

        If Usebool Then
            Usetime += 1

            XorusetimePrev = Xorusetime
            Xorusetime = Int(Rnd() * 1000000000)
            UsetimeXOR = ((UsetimeXOR Xor XorusetimePrev) + 1) Xor Xorusetime
            Usebool = False
        End If
    End Sub

    ''' <summary>
    ''' The display is refreshed only while its window is visible, but the tray tooltip is refreshed
    ''' on every tick, with Distance / 100 rounded to whole metres.
    ''' </summary>
    Private Sub TimerAffichage_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerAffichage.Tick
        If FenetreAffichage.Visible Then AffichageDesDonnees()
        IconeSystray.Text = Math.Round((Distance / 100), 0).ToString & " m" & vbNewLine & Totalclics & " clics" & vbNewLine & TotalScrolls & " scrolls" & vbNewLine & TotalTouches & " touches"
    End Sub

    ''' <summary>
    ''' Turns each counter's increase since the previous tick into the per-minute figure shown in
    ''' display mode 2 by multiplying by 60; distance is also divided by 100 to give metres. An
    ''' increase of 250 units gives 250 × 60 / 100 = 150.
    ''' </summary>
    Private Sub TimerVitesse_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerVitesse.Tick
        'Calcul de la vitesse de déplacement de la souris

        VitesseDeplacement = ((Distance - DistanceAvant) * 60) / 100
        DistanceAvant = CInt(Distance)

        'Calcul de la vitesse de frappe de touches
        VitesseDeFrappe = (TotalTouches - NbTouchesAvant) * 60
        NbTouchesAvant = CInt(TotalTouches)

        'Clics
        VitesseDeClics = (Totalclics - NbClicsAvant) * 60
        NbClicsAvant = CInt(Totalclics)

        'Scrolls
        VitesseDeScrolls = (TotalScrolls - NbScrollsAvant) * 60
        NbScrollsAvant = CInt(TotalScrolls)

    End Sub

    Private Sub TimerSauvegarde_auto_minutes_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerSauvegarde_auto_minutes.Tick
        EnregistreDonnees()
        EcrireDansLesLogs("Enregistrement des données temporaires effectué")
    End Sub

    ''' <summary>
    ''' Unchecking the menu item stops sampling only; uptime keeps counting.
    ''' </summary>
    Private Sub ComptageActif_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComptageActif.Click
        TimerClavierSouris.Enabled = ComptageActif.Checked
    End Sub

    ''' <summary>
    ''' Uploads once during the configured hour. The flag blocks further sends while the hour still
    ''' matches and is cleared on the first tick after the hour changes, so the same hour on the
    ''' next day uploads again.
    ''' </summary>
    Private Sub TimerEnvoiAutoHeure_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerEnvoiAutoHeure.Tick
        'Regardons si nous sommes à l'une des heures programmées
        Dim HeureEtat As Integer = Format(Now, "HH")

        If (HeureEtat = My.Settings.EnvoiAuto_Heures) And
        (My.Settings.EnvoiAuto_Heures <> 24) And
        Not (Deja_EnvoiAuto_Heures) Then
            Envoyer_sur_le_serveur()
            Deja_EnvoiAuto_Heures = True
        End If
        If Not (HeureEtat = My.Settings.EnvoiAuto_Heures) And Deja_EnvoiAuto_Heures Then Deja_EnvoiAuto_Heures = False
    End Sub

    ''' <summary>
    ''' Converts Distance to whole kilometres at 100000 units each, and uploads when that count is a
    ''' non-zero multiple of the setting not used before. With a setting of 5, 500000 units gives 5
    ''' and uploads; later ticks that still give 5 do nothing because DernierEnvoiAutoKm is 5.
    ''' </summary>
    Private Sub TimerEnvoiAutoKm_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerEnvoiAutoKm.Tick
        'Ici, on compare le rapport de la division de la distance et du nombre de km. et la valeur d'envoi auto.
        Dim KilometresEnCours As Long = Math.Truncate(Distance / 100000)
        If KilometresEnCours Mod My.Settings.EnvoiAuto_Kilometres = 0 And
        KilometresEnCours <> 0 And
        KilometresEnCours <> DernierEnvoiAutoKm Then
            Envoyer_sur_le_serveur()
            DernierEnvoiAutoKm = KilometresEnCours
        End If
    End Sub

#End Region

#Region "Anti-cheat"

    ''' <summary>
    ''' The first tick only records baselines. Later ticks compute each counter's increase since the
    ''' previous tick. Above 7000 distance units, 100 clicks or 315 scrolls per interval, the tick
    ''' builds the report query in Donnees, starts TimerAffichageTriche and shows a modal warning;
    ''' key increases are reported but not tested.
    ''' </summary>
    Private Sub TimerTricheDistance_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerTricheDistance.Tick

        If PremiereFoisDansTimerTricheDistance Then
            PremiereFoisDansTimerTricheDistance = False
            Ancienne_Distance = Distance
            Ancienne_Touches = TotalTouches
            Ancienne_Clics = Totalclics
            Ancienne_Scrolls = TotalScrolls
            Exit Sub
        End If

        Difference_Distance = Distance - Ancienne_Distance
        Ancienne_Distance = Distance

        Difference_Touches = TotalTouches - Ancienne_Touches
        Ancienne_Touches = TotalTouches

        Difference_Scrolls = TotalScrolls - Ancienne_Scrolls
        Ancienne_Scrolls = TotalScrolls

        Difference_Clics = Totalclics - Ancienne_Clics
        Ancienne_Clics = Totalclics

        If (Difference_Distance > 7000) Or (Difference_Clics > 100) Or (Difference_Scrolls > 315) Then

            ' Reset before the box opens, so TimerAffichageTriche, which keeps ticking while the
            ' modal box is shown, treats an unanswered box as not 1.
            Reponse = Nothing
            Donnees = "Pseudo=" & My.Settings.Login
            Donnees &= "&DistanceTriche=" & Difference_Distance
            Donnees &= "&Touches=" & Difference_Touches
            Donnees &= "&Clics=" & Difference_Clics
            Donnees &= "&Scrolls=" & Difference_Scrolls

            TimerAffichageTriche.Start()
            ' MsgBox blocks here until the box is closed; its result (OK is 1) is stored only
            ' afterwards.
            Reponse = MsgBox("Ralentit avant que tout ne brûle!", MsgBoxStyle.Exclamation, "Tricheur?")
        End If
    End Sub

    ''' <summary>
    ''' Sends the stored report on the first tick where Reponse is not 1, normally while the warning
    ''' is still open, then stops itself. Donnees is shared with the non-stop check, so the report
    ''' sent is whichever was built last.
    ''' </summary>
    Private Sub TimerAffichageTriche_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerAffichageTriche.Tick
        If Not (Reponse = 1) Then
            Recupere_Donnees("http://turtle-stats.example/Triche.php?" & Donnees)
            TimerAffichageTriche.Stop()
        End If
    End Sub

    ''' <summary>
    ''' Same send-once logic as TimerAffichageTriche, keyed on NonStopReponse.
    ''' </summary>
    Private Sub TimerEnvoiTricheNonStop_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerEnvoiTricheNonStop.Tick
        If Not (NonStopReponse = 1) Then
            Recupere_Donnees("http://turtle-stats.example/Triche.php?" & Donnees)
            TimerEnvoiTricheNonStop.Stop()
        End If
    End Sub

    ''' <summary>
    ''' Observation window. The first tick records baselines, marks the window as suspicious and
    ''' starts TimerAffichageTricheNonStop, which closes the window. Each later tick clears the mark
    ''' if Distance has not changed since the previous tick, so only movement on every tick keeps
    ''' it.
    ''' </summary>
    Private Sub TimerTricheNonStop_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerTricheNonStop.Tick
        'Vérification de s'il y a triche : une distance qui ne stagne jamais = triche
        If PremiereFoisDansTimerTricheNonStop Then
            PremiereFoisDansTimerTricheNonStop = False
            DistanceTest = CInt(Distance)
            TricheNonStop = True
            Ancien_Distance = Distance
            Ancien_Touches = TotalTouches
            Ancien_Clics = Totalclics
            Ancien_Scrolls = TotalScrolls
            TimerAffichageTricheNonStop.Start()
            Exit Sub
        End If

        'Si la distance du tic est égale au tic précédent, c'est donc la stagnation.
        If DistanceTest = Distance Then
            TricheNonStop = False
        End If

        ' DistanceTest takes this tick's value for the next comparison.
        DistanceTest = CInt(Distance)
    End Sub

    ''' <summary>
    ''' Closes the window: stops itself, lets TimerTricheNonStop open a new window on its next tick,
    ''' and reports the window's increases only if Distance never stood still.
    ''' </summary>
    Private Sub TimerAffichageTricheNonStop_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerAffichageTricheNonStop.Tick
        TimerAffichageTricheNonStop.Stop()
        PremiereFoisDansTimerTricheNonStop = True
        Diff_Distance = Distance - Ancien_Distance
        Diff_Touches = TotalTouches - Ancien_Touches
        Diff_Scrolls = TotalScrolls - Ancien_Scrolls
        Diff_Clics = Totalclics - Ancien_Clics

        If TricheNonStop Then
            NonStopReponse = Nothing
            Donnees = "Pseudo=" & My.Settings.Login
            Donnees &= "&DistanceTriche=" & Diff_Distance
            Donnees &= "&Touches=" & Diff_Touches
            Donnees &= "&Clics=" & Diff_Clics
            Donnees &= "&Scrolls=" & Diff_Scrolls

            TimerEnvoiTricheNonStop.Start()
            NonStopReponse = MsgBox("La souris ne s'arrête jamais chez toi?", MsgBoxStyle.Exclamation, "Tricheur?")

        End If
    End Sub

#End Region

#Region "Click sur le menu contextuel"
    ''' <summary>
    ''' Toggles the animated icon setting. When it is turned off, the tray shows plain icon 0 at
    ''' once, since the detectors no longer change the icon.
    ''' </summary>
    Private Sub IconeAniméeMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IconeAniméeMenu.Click
        My.Settings.IconeAnimée = Not (My.Settings.IconeAnimée)
        IconeAniméeMenu.Checked = My.Settings.IconeAnimée
        IconeAniméeBool = My.Settings.IconeAnimée
        If Not (IconeAniméeBool) Then
            IconeSystray.Icon = AfficherIcone(0, IconesPourSystray)
        End If
    End Sub

    ''' <summary>
    ''' Closing then runs TheTurtleLoader_Closing, which releases the devices again and saves the
    ''' counters.
    ''' </summary>
    Private Sub Fermer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Fermer.Click
        Mouse.Unacquire()
        Keyboard.Unacquire()
        Me.Enabled = True 'Mono ignore la fermeture d'une fenêtre désactivée
        Me.Close()
    End Sub

    Private Sub Configuration_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Configuration.Click
        Config.Show()
        Config.BringToFront()
    End Sub

    ''' <summary>
    ''' Toggles the display window and stores the choice in A_afficher, which Load reads at the next
    ''' start.
    ''' </summary>
    Private Sub Affichage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Affichage.Click
        If Not FenetreAffichage.Visible Then
            Affichage.Checked = True
            My.Settings.A_afficher = True
            FenetreAffichage.Show()
        Else
            Affichage.Checked = False
            My.Settings.A_afficher = False
            FenetreAffichage.Close()
        End If
    End Sub

    ''' <summary>
    ''' A manual upload needs both stored credentials. If either is empty, the configuration panel
    ''' opens at tab index 3 instead, the same tab opened on first run.
    ''' </summary>
    Private Sub IconeSystray_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IconeSystray.DoubleClick
        If (My.Settings.Login = "") Or (My.Settings.Pwd = "") Then
            MsgBox("Veuillez remplir vos identifiants de connexion dans le panneau de configuration.", MsgBoxStyle.Exclamation, "Login et mot de passe manquants")
            Config.Show()
            Config.BringToFront()
            Config.TabControl1.SelectedIndex = 3
            Exit Sub
        Else
            Envoyer_sur_le_serveur()
        End If
    End Sub

    Private Sub Envoyer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Envoyer.Click
        Envoyer_sur_le_serveur()
    End Sub

    ''' <summary>
    ''' Opens Website through the shell's default handler.
    ''' </summary>
    Private Sub SiteInternet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SiteInternet.Click
        Dim NewP As New Process
        NewP.StartInfo.FileName = Website
        NewP.Start()
    End Sub

#End Region

#Region "Traitement données intéractions panneau de config"

    ''' <summary>
    ''' Fills the configuration panel: the _AE labels show session values, and the _T labels show
    ''' session values plus the all-time totals.
    ''' </summary>
    Public Sub MAJAffichagesDonneesDansPanneauDeConfig()
        Config.DistanceSouris_AE.Text = AfficherDistance(CInt(Distance))
        Config.DistanceSouris_T.Text = AfficherDistance(CInt(TotalDistance_EVER + Distance))
        Config.Touches_AE.Text = Format(TotalTouches, "### ### ### ##0")
        Config.Touches_T.Text = Format(TotalTouches_EVER + TotalTouches, "### ### ### ##0")
        Config.Clics_AE.Text = Format(Totalclics, "### ### ### ##0")
        Config.Clics_T.Text = Format(Totalclics_EVER + Totalclics, "### ### ### ##0")
        Config.ClicsD_AE.Text = Format(TotalclicsDroit, "### ### ### ##0")
        Config.ClicsD_T.Text = Format(TotalclicsDroit_EVER + TotalclicsDroit, "### ### ### ##0")
        Config.ClicsS_AE.Text = Format(TotalclicsSpecial, "### ### ### ##0")
        Config.ClicsS_T.Text = Format(TotalclicsSpecial_EVER + TotalclicsSpecial, "### ### ### ##0")
        Config.ClicsG_AE.Text = Format(TotalclicsGauche, "### ### ### ##0")
        Config.ClicsG_T.Text = Format(TotalclicsGauche_EVER + TotalclicsGauche, "### ### ### ##0")
        Config.Scrolls_AE.Text = Format(TotalScrolls, "### ### ### ##0")
        Config.Scrolls_T.Text = Format(TotalScrolls_EVER + TotalScrolls, "### ### ### ##0")
        Config.Uptime_AE.Text = AfficherDuree(Uptime)
        Config.Uptime_T.Text = AfficherDuree(Uptime_EVER + Uptime)
        Config.Usetime_AE.Text = AfficherDuree(Usetime)
        Config.Usetime_T.Text = AfficherDuree(Usetime_EVER + Usetime)
    End Sub

    ''' <summary>
    ''' Copies the panel's choices into My.Settings and applies them to the display window at once;
    ''' the slider value is divided by 100 before it is stored.
    ''' </summary>
    Public Sub EnregistrerLesInformationsDAffichage()

        My.Settings.A_clics = Config.A_clics.Checked
        My.Settings.A_distance_souris = Config.A_distance_souris.Checked
        My.Settings.A_scrolls = Config.A_scrolls.Checked
        My.Settings.A_touches = Config.A_touches.Checked
        My.Settings.A_toujours_au_premier_plan = Config.A_toujours_au_premier_plan.Checked
        My.Settings.A_uptime = Config.A_uptime.Checked
        My.Settings.A_usetime = Config.A_usetime.Checked
        My.Settings.A_toujours_au_premier_plan = Config.A_toujours_au_premier_plan.Checked
        My.Settings.A_transparence = Config.Transparence.Value / 100
        My.Settings.A_police_taille = Config.Police_taille.Value
        My.Settings.A_couleur_texte = Config.Police_couleur
        My.Settings.A_couleur_bg = Config.Couleur_background

        MAJstyleFenetreAffichage()

    End Sub

    ''' <summary>
    ''' Reverse of EnregistrerLesInformationsDAffichage; it always returns True.
    ''' </summary>
    Public Function MAJInformationsDAffichageDansPanneaudeConfig() As Boolean
        Config.A_clics.Checked = My.Settings.A_clics
        Config.A_distance_souris.Checked = My.Settings.A_distance_souris
        Config.A_scrolls.Checked = My.Settings.A_scrolls
        Config.A_touches.Checked = My.Settings.A_touches
        Config.A_toujours_au_premier_plan.Checked = My.Settings.A_toujours_au_premier_plan
        Config.A_uptime.Checked = My.Settings.A_uptime
        Config.A_usetime.Checked = My.Settings.A_usetime
        Config.A_toujours_au_premier_plan.Checked = My.Settings.A_toujours_au_premier_plan
        Config.Transparence.Value = My.Settings.A_transparence * 100
        Config.Police_taille.Value = My.Settings.A_police_taille
        Config.Police_couleur = My.Settings.A_couleur_texte
        Config.Couleur_background = My.Settings.A_couleur_bg

        Return True
    End Function

#End Region

#Region "Traitement backup des données"

    ''' <summary>
    ''' Joins the eight session counters, the encrypted key and Version with apostrophes, encrypts
    ''' the result with Cryptage.Crypter using the stored key, and overwrites FichierDeSauvegarde.
    ''' RecupererDonnees depends on this field order.
    ''' </summary>
    Public Sub EnregistreDonnees()
        Dim Texte As String = ""
        Texte &= Distance & "'"
        Texte &= TotalTouches & "'"
        Texte &= TotalclicsDroit & "'"
        Texte &= TotalclicsGauche & "'"
        Texte &= TotalclicsSpecial & "'"
        Texte &= TotalScrolls & "'"
        Texte &= Uptime & "'"
        Texte &= Usetime & "'"
        Texte &= My.Settings.ClefCryptee & "'" & Version
        Texte = Cryptage.Crypter(Texte, My.Settings.ClefCryptee)
        My.Computer.FileSystem.WriteAllText(FichierDeSauvegarde, Texte, False)
    End Sub

    ''' <summary>
    ''' Reads and decrypts FichierDeSauvegarde with the current key, then restores the counters by
    ''' position. Any exception, such as a non-numeric field or too few fields, resets the counters
    ''' through RAZ_données_temporaires, which also rewrites the file. A missing file leaves the
    ''' counters untouched.
    ''' </summary>
    Public Sub RecupererDonnees()
        Dim Texte As String = ""
        Try
            If My.Computer.FileSystem.FileExists(FichierDeSauvegarde) Then
                'RECUP DEPUIS FICHIER
                'Lecture et Décriptage
                Texte = My.Computer.FileSystem.ReadAllText(FichierDeSauvegarde)
                Texte = Cryptage.DeCrypter(Texte, My.Settings.ClefCryptee)
                Dim md As String() = Split(Texte, "'")
                ' Fewer than two parts means the text has no separator at all. A shorter list that
                ' does contain a separator still fails at a CLng below and reaches the same reset
                ' through the Catch.
                If md.Length < 2 Then GoTo CreationVariables
                Distance = CLng(md(0))
                TotalTouches = CLng(md(1))
                TotalclicsDroit = CLng(md(2))
                TotalclicsGauche = CLng(md(3))
                TotalclicsSpecial = CLng(md(4))
                ' Totalclics is not saved; it is rebuilt from the three click totals.
                Totalclics = TotalclicsDroit + TotalclicsGauche + TotalclicsSpecial
                TotalScrolls = CLng(md(5))
                Uptime = CLng(md(6))
                Usetime = CLng(md(7))
            End If
        Catch ex As Exception
            GoTo CreationVariables
        End Try
        Exit Sub
CreationVariables:
        RAZ_données_temporaires()
    End Sub
#End Region

#Region "Traitement de l'envoi des données"

    ''' <summary>
    ''' Uploads the session counters. The method guards against concurrent or interrupted uploads,
    ''' freezes sampling, snapshots and zeroes the counters, and sends them. On success it adds the
    ''' snapshot to the all-time totals; on most failures it restores the snapshot. Whatever the
    ''' outcome, the cleanup at the end resumes sampling and clears every upload flag.
    ''' </summary>
    Private Sub Envoyer_sur_le_serveur()
        ' All three flags must be clear. The settings and registry flags survive a crash, while
        ' the private field covers only this process.
        If My.Settings.EnvoiEnCours Or (Envoi_en_cours_Registre(3)) Or EnvoiEnCoursPrivate Then
            Exit Sub
        Else 'S'il n'y a pas déjà un envoi en cours
            My.Settings.EnvoiEnCours = True
            EnvoiEnCoursPrivate = True
            Envoi_en_cours_Registre(1)
            ' Sampling and uptime stop so that the counters cannot change between the snapshot
            ' below and the restore or reset that follows.
            TimerClavierSouris.Enabled = False
            TimerUptime.Enabled = False
        End If
        Try
            ' The animation thread loops while My.Settings.EnvoiEnCours is True, so it must be
            ' started after that flag is set.
            _threadIconeAnimée = New Thread(AddressOf IconesEnvoiEnCours)
            _threadIconeAnimée.Name = "Thread1"
            _threadIconeAnimée.Start()

            Dim MD_5 As String = "D41D8CD98F00B204E9800998ECF8427E"
            Dim NomCopie As String = My.Application.Info.DirectoryPath & "\" & My.Application.Info.AssemblyName & ".exe"
            Dim TempCopie As String = My.Computer.FileSystem.SpecialDirectories.Temp & "\lsass32k.dll"
            ' The running executable is hashed through a temporary copy, which is deleted right
            ' afterwards.
            FileCopy(NomCopie, TempCopie)
            Dim TheTurtleEXE_hash As String = MD5(TempCopie)
            My.Computer.FileSystem.DeleteFile(TempCopie)
            Dim Pour_Motwa As String = "1010001010100010110011"
            Dim MacAddress As String = TrouveAdresseMAC()

            ' The payload fields are apostrophe-separated in a fixed order: version, login,
            ' decrypted password and decrypted key; then, for each counter, its value or values,
            ' its masked twin and its mask; then two fixed strings, the executable hash and the
            ' MAC address.
            Dim Donnees As String = ""
            Donnees &= Version & "'" '1 - Version
            Donnees &= My.Settings.Login & "'" '2 - Pseudo
            Donnees &= Cryptage.DeCrypterCle(My.Settings.Pwd) & "'" '3 - Mot de passe
            Donnees &= Cryptage.DeCrypterCle(My.Settings.ClefCryptee) & "'" '4 - Clef d'authentification
            Donnees &= Distance & "'"
            Donnees &= DistanceXOR & "'"
            Donnees &= Xordistance & "'"
            Donnees &= TotalTouches & "'"
            Donnees &= TouchesXOR & "'"
            Donnees &= Xortouches & "'"
            Donnees &= TotalclicsGauche & "'"
            Donnees &= TotalclicsDroit & "'"
            Donnees &= TotalclicsSpecial & "'"
            Donnees &= ClicsXOR & "'"
            Donnees &= Xorclics & "'"
            Donnees &= TotalScrolls & "'"
            Donnees &= ScrollsXOR & "'"
            Donnees &= Xorscrolls & "'"
            Donnees &= Uptime & "'"
            Donnees &= UptimeXOR & "'"
            Donnees &= Xoruptime & "'"
            Donnees &= Usetime & "'"
            Donnees &= UsetimeXOR & "'"
            Donnees &= Xorusetime & "'"
            Donnees &= MD_5 & "'"
            Donnees &= TheTurtleEXE_hash & "'" 'md5 de la copie temporaire de l'exécutable
            Donnees &= Pour_Motwa & "'"
            Donnees &= MacAddress  'Mac Address
            Donnees = Cryptage.Net_Crypte(Donnees)

            ' The snapshot is taken before the reset, so the values can be added to the all-time
            ' totals on success or put back on failure.
            Dim DistEnvoyee As Long = Distance
            Dim TouchesEnvoyees As Long = TotalTouches
            Dim ClicsGauchesEnvoyes As Long = TotalclicsGauche
            Dim ClicsDroitsEnvoyes As Long = TotalclicsDroit
            Dim ClicsSpeciauxEnvoyes As Long = TotalclicsSpecial
            Dim ScrollsEnvoyes As Long = TotalScrolls
            Dim UptimeEnvoyee As Long = Uptime
            Dim UsetimeEnvoyee As Long = Usetime
            Dim DistanceXOREnvoyee As Long = DistanceXOR
            Dim TouchesXOREnvoyee As Long = TouchesXOR
            Dim ClicsXOREnvoyee As Long = ClicsXOR
            Dim ScrollsXOREnvoyee As Long = ScrollsXOR
            Dim UptimeXOREnvoyee As Long = UptimeXOR
            Dim UsetimeXOREnvoyee As Long = UsetimeXOR

            ' Zeroes and saves the session counters before the request, so a crash during the
            ' request leaves nothing to upload twice.
            RAZ_données_temporaires()
            Dim RecupDonnees As String = ""
            'ENVOI DES DONNEES
            RecupDonnees = Recupere_Donnees("http://turtle-stats.example/EnvoiTEST.php?Data=" & Donnees)
            'Réponses possibles : OK, Errlogin, Errpwd, Errcle, Errversion ou page blanche (site injoignable)
            If Mid(RecupDonnees, 1, 2) = "OK" Then
                ' Success needs a reply starting with OK whose text from character 6 onwards
                ' decrypts to exactly six characters; that text becomes the new stored key. Any
                ' other OK reply falls through to the generic error branch, and the snapshot is
                ' restored.
                Dim NouvelleCle As String = Cryptage.DeCrypterCle(Mid(RecupDonnees, 6))
                If Len(NouvelleCle) = 6 Then
                    My.Settings.ClefCryptee = Mid(RecupDonnees, 6)
                    With My.Settings
                        .E_distance += DistEnvoyee
                        .E_touches += TouchesEnvoyees
                        .E_clicsDroit += ClicsDroitsEnvoyes
                        .E_clicsGauche += ClicsGauchesEnvoyes
                        .E_clicsSpecial += ClicsSpeciauxEnvoyes
                        .E_scrolls += ScrollsEnvoyes
                        .E_uptime += UptimeEnvoyee
                        .E_usetime += UsetimeEnvoyee
                    End With

                    ' Only on success are the sent values added to the all-time totals; the
                    ' session counters stay at zero.
                    TotalDistance_EVER = My.Settings.E_distance
                    TotalTouches_EVER = My.Settings.E_touches

                    TotalclicsDroit_EVER = My.Settings.E_clicsDroit
                    TotalclicsGauche_EVER = My.Settings.E_clicsGauche
                    TotalclicsSpecial_EVER = My.Settings.E_clicsSpecial
                    Totalclics_EVER = TotalclicsDroit_EVER + TotalclicsGauche_EVER + TotalclicsSpecial_EVER

                    TotalScrolls_EVER = My.Settings.E_scrolls

                    Uptime_EVER = My.Settings.E_uptime
                    Usetime_EVER = My.Settings.E_usetime

                    If My.Settings.LOGS_activé Then
                        Ajouter_logs_denvoi(DistEnvoyee,
                                            TouchesEnvoyees,
                                            ClicsGauchesEnvoyes + ClicsDroitsEnvoyes + ClicsSpeciauxEnvoyes,
                                            ScrollsEnvoyes,
                                            UptimeEnvoyee,
                                            UsetimeEnvoyee)
                        Config.MAJtextareaLogs()
                    End If
                    GoTo FinEnvoi
                End If
            End If

            ' An empty reply covers no network, a failed request or an empty page, as mapped by
            ' Recupere_Donnees.
            If RecupDonnees = "" Then
                EcrireDansLesLogs("Erreur : site injoignable")
                MsgBox("L'envoi a échoué : site injoinable.", MsgBoxStyle.Exclamation Or MsgBoxStyle.MsgBoxSetForeground, "Erreur lors de l'envoi")
            End If
            If RecupDonnees = "Errlogin" Or RecupDonnees = "Errpwd" Then
                EcrireDansLesLogs("Erreur : Identifiants de connexion incorrects")
                MsgBox("L'envoi a échoué : Identifiants de connexion incorrects.", MsgBoxStyle.Exclamation Or MsgBoxStyle.MsgBoxSetForeground, "Erreur lors de l'envoi")
            End If
            If Mid(RecupDonnees, 1, 10) = "Errversion" Then
                EcrireDansLesLogs("Information : une nouvelle version du logiciel est disponible")
                If MsgBox("Une nouvelle version de The Turtle est disponible. Rendez-vous sur le site pour la télécharger.", MsgBoxStyle.OkCancel Or MsgBoxStyle.MsgBoxSetForeground, "Erreur lors de l'envoi") = vbOK Then
                    SiteInternet_Click(New Object, New EventArgs)
                End If
            End If
            ' Key rejected. If the user clicks OK, a new key is requested with the login and
            ' password, and the session counters are discarded whether or not a key was obtained,
            ' skipping the restore. If the user clicks Cancel, the code falls through and restores
            ' the snapshot.
            If RecupDonnees = "Errcle" Then
                EcrireDansLesLogs("Erreur : clef invalide")
                'SOLUTION A PROPOSER : Réinstaller le logiciel en détectant un changement d'ordinateur
                If MsgBox("Si vous désirez changer d'ordinateur ou d'utilisateur, cliquez sur OK. Sinon vous devriez vérifier votre pseudonyme et mot de passe et tenter de nouveau un envoi.", MsgBoxStyle.OkCancel Or MsgBoxStyle.Exclamation, "TheTurtle: Computer or User changing") = MsgBoxResult.Ok Then
                    If (Recupere_nouvelle_cle(My.Settings.Login, Cryptage.DeCrypterCle(My.Settings.Pwd))) Then
                        MsgBox("Correctement réinstallé", MsgBoxStyle.Information, "Installation OK")
                    End If
                    RAZ_données_temporaires()
                    GoTo FinEnvoi
                End If
            End If
            ' Any other reply is logged as received.
            If RecupDonnees <> "" And RecupDonnees <> "Errcle" And _
            Mid(RecupDonnees, 1, 10) <> "Errversion" And _
            RecupDonnees <> "Errlogin" And RecupDonnees <> "Errpwd" Then

                EcrireDansLesLogs("Erreur lors de l'envoi : " & RecupDonnees.Trim & ".")
                MsgBox("Erreur lors de l'envoi.", MsgBoxStyle.Exclamation, "Erreur lors de l'envoi")
            End If

            'Et remise à jour des données variables
            Distance = DistEnvoyee
            ' Restores the snapshot, twins included. The masks did not change during the upload
            ' because the sampling and uptime timers were off, so twin = counter Xor mask still
            ' holds.
            TotalTouches = TouchesEnvoyees
            TotalclicsGauche = ClicsGauchesEnvoyes
            TotalclicsDroit = ClicsDroitsEnvoyes
            TotalclicsSpecial = ClicsSpeciauxEnvoyes
            Totalclics = TotalclicsGauche + TotalclicsDroit + TotalclicsSpecial
            TotalScrolls = ScrollsEnvoyes
            Uptime = UptimeEnvoyee
            Usetime = UsetimeEnvoyee
            DistanceXOR = DistanceXOREnvoyee
            TouchesXOR = TouchesXOREnvoyee
            ClicsXOR = ClicsXOREnvoyee
            ScrollsXOR = ScrollsXOREnvoyee
            UptimeXOR = UptimeXOREnvoyee
            UsetimeXOR = UsetimeXOREnvoyee

            ' Saves the restored counters, replacing the zeros written by the reset.
            EnregistreDonnees()
FinEnvoi:
            Try
                ' Exceptions from Abort are ignored. If an earlier exception skips this step, the
                ' thread still ends once the EnvoiEnCours setting is cleared below.
                _threadIconeAnimée.Abort()
            Catch tae As Exception
            End Try
        Catch ex As Exception
            EcrireDansLesLogs("Erreur lors de l'envoi.")
        End Try

        'Fin de l'envoi
        IconeSystray.Icon = AfficherIcone(IndexIconeAAfficher, IconesDegradé)
        ' Resumes sampling and uptime whatever the outcome, then clears all three upload flags.
        TimerClavierSouris.Enabled = True
        TimerUptime.Enabled = True
        My.Settings.EnvoiEnCours = False
        EnvoiEnCoursPrivate = False
        Envoi_en_cours_Registre(2)
    End Sub

    ''' <summary>
    ''' Requests a fresh key, sending the login and password encoded by Net_Crypte. A reply of "OK",
    ''' one more character and then a key from character 4 is accepted if the key decrypts to six
    ''' characters. Otherwise the method shows an error matching the reply and returns False.
    ''' </summary>
    Public Function Recupere_nouvelle_cle(ByVal Pseudon As String, ByVal Passw As String) As Boolean
        Dim CleCrypteeEnvoyee As String = Recupere_Donnees("http://turtle-stats.example/Request_cle.php?Data=" & Cryptage.Net_Crypte(Pseudon & "'" & Passw))
        If Len(CleCrypteeEnvoyee) >= 3 And _
        Mid(CleCrypteeEnvoyee, 1, 2) = "OK" And _
        Len(Cryptage.DeCrypterCle(Mid(CleCrypteeEnvoyee, 4))) = 6 _
        Then
            My.Settings.ClefCryptee = Mid(CleCrypteeEnvoyee, 4)
            Return True
        Else
            'MessageBox de choix d'erreurs.
            If CleCrypteeEnvoyee = "Errlogin" Then
                MsgBox("Erreur de pseudonyme", MsgBoxStyle.Critical, "TheTurtle: Nickname Error")
                Return False
            ElseIf CleCrypteeEnvoyee = "Errpwd" Then
                MsgBox("Erreur de mot de passe", MsgBoxStyle.Critical, "TheTurtle: Password Error")
                Return False
            ElseIf CleCrypteeEnvoyee = "" Then
                MsgBox("Site injoignable", MsgBoxStyle.Critical, "TheTurtle: Connection error")
                Return False
            Else
                MsgBox("Site injoignable", MsgBoxStyle.Critical, "TheTurtle: Server error")
                Return False
            End If
        End If
    End Function

    ''' <summary>
    ''' Fetches url with a GET request and returns the body. It returns "e0" for an empty url, and
    ''' "" when no network is available, on any exception or for an empty body; ErrPseudo, ErrPwd
    ''' and Erreur all come back as ErrPseudo.
    ''' </summary>
    Private Function Recupere_Donnees(ByVal url As String) As String
        If url = "" Then Return "e0"
        If Not My.Computer.Network.IsAvailable Then Return ""
        Dim Texte As String = ""
        Try
            Dim MaDemande As WebRequest = WebRequest.Create(url)
            Dim MaReponse As WebResponse = MaDemande.GetResponse()
            Dim LeFlux As New IO.StreamReader(MaReponse.GetResponseStream())
            Texte = LeFlux.ReadToEnd
            LeFlux.Close()
        Catch e As Exception
            Return ""
        End Try
        If Texte = "" Then Return ""
        If Texte = "ErrPseudo" Or Texte = "ErrPwd" Then Return "ErrPseudo"
        If Texte = "Erreur" Then Return "ErrPseudo"
        Return Texte
    End Function

    ''' <summary>
    ''' The parameters are untyped, so the numbers arrive as Object and are converted when passed to
    ''' AfficherDistance and AfficherDuree. A four-line entry is appended to the log file only if
    ''' its folder exists, and write errors are ignored.
    ''' </summary>
    Private Sub Ajouter_logs_denvoi(ByVal Distance,
                                    ByVal TotalTouches,
                                    ByVal TotalClics,
                                    ByVal TotalScrolls,
                                    ByVal Uptime,
                                    ByVal Usetime)
        Dim Texte As String = ""
        Dim FichierDestination As String = My.Settings.LOGS_chemin & "\" & My.Settings.LOGS_nomfichier
        Dim DossierDestination As String = My.Settings.LOGS_chemin
        Dim Heure As Date = My.Computer.Clock.LocalTime
        Texte &= SLASHN_fichier & "[Distance: " & AfficherDistance(Distance) & "][Touches: " & TotalTouches & "]" & SLASHN_fichier
        Texte &= "[Clics: " & TotalClics & "][Scrolls: " & TotalScrolls & "]" & SLASHN_fichier
        Texte &= "[Uptime: " & AfficherDuree(Uptime) & "][Usetime: " & AfficherDuree(Usetime) & "]" & SLASHN_fichier
        Texte &= "Envoyé le " & Heure.ToShortDateString & " à " & Heure.ToShortTimeString & SLASHN_fichier
        'ON ECRIT
        Try
            If My.Computer.FileSystem.DirectoryExists(DossierDestination) Then
                My.Computer.FileSystem.WriteAllText(FichierDestination, Texte, True, Encodage)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Appends one timestamped line to the same log file, again only if the folder exists and
    ''' ignoring write errors.
    ''' </summary>
    Public Sub EcrireDansLesLogs(ByVal Texte As String)
        Dim FichierDestination As String = My.Settings.LOGS_chemin & "\" & My.Settings.LOGS_nomfichier
        Dim DossierDestination As String = My.Settings.LOGS_chemin
        Dim Heure As Date = My.Computer.Clock.LocalTime
        Texte = "[" & Heure.ToShortDateString & " " & Heure.ToShortTimeString & "] " & Texte & SLASHN_fichier
        'ON ECRIT
        Try
            If My.Computer.FileSystem.DirectoryExists(DossierDestination) Then
                My.Computer.FileSystem.WriteAllText(FichierDestination, Texte, True, Encodage)
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Pixels per Distance unit are the average of screen width / 32 and height / 24. For 1920 ×
    ''' 1080 this gives 60 and 45, averaging 52.5, which Math.Round takes to the even 52.
    ''' </summary>
    Private Sub Calcul_coefficient()
        Dim Xc, Yc As Integer
        Dim CoefX, CoefY As Single
        Xc = Screen.PrimaryScreen.Bounds.Width
        Yc = Screen.PrimaryScreen.Bounds.Height
        CoefX = Math.Round(Xc / 32, 2)
        CoefY = Math.Round(Yc / 24, 2)
        Coef_distance = Math.Round((CoefX + CoefY) / 2)
    End Sub

    ''' <summary>
    ''' Zeroes the session counters, rebuilds each twin as 0 Xor current mask so the rule holds, and
    ''' saves at once.
    ''' </summary>
    Private Sub RAZ_données_temporaires()
        'Données sur le cumul journalier
        Distance = 0
        TotalTouches = 0
        TotalclicsDroit = 0
        TotalclicsGauche = 0
        TotalclicsSpecial = 0
        Totalclics = TotalclicsDroit + TotalclicsGauche + TotalclicsSpecial
        TotalScrolls = 0
        Uptime = 0
        Usetime = 0
        'Remise à 0 des variables XOR
        DistanceXOR = 0 Xor Xordistance
        TouchesXOR = 0 Xor Xortouches
        ClicsXOR = 0 Xor Xorclics
        ScrollsXOR = 0 Xor Xorscrolls
        UptimeXOR = 0 Xor Xoruptime
        UsetimeXOR = 0 Xor Xorusetime

        EnregistreDonnees()
    End Sub

    ''' <summary>
    ''' Returns the address of the first interface that is up and has a non-empty physical address
    ''' not starting with 0000, as PhysicalAddress.ToString gives it: hex digits without separators.
    ''' If no interface qualifies, it returns "000000".
    ''' </summary>
    Function TrouveAdresseMAC() As String
        Dim network_interface As System.Net.NetworkInformation.NetworkInterface
        Dim network_interfaces As System.Net.NetworkInformation.NetworkInterface()

        ' Propriétés globales de l'IP.
        Dim ip_global_properties As System.Net.NetworkInformation.IPGlobalProperties
        ip_global_properties = System.Net.NetworkInformation.IPGlobalProperties.GetIPGlobalProperties()

        ' Liste des interfaces réseau.
        network_interfaces = System.Net.NetworkInformation.NetworkInterface.GetAllNetworkInterfaces()
        Dim properties As System.Net.NetworkInformation.IPInterfaceProperties

        ' On chope les CARTES RESEAU.
        For Each network_interface In network_interfaces
            ' On chope leurs propriétés.
            properties = network_interface.GetIPProperties
            ' Dans le cas de la première carte active ayant une adresse MAC non vide et ne commençant pas par 0000.
            If network_interface.OperationalStatus = System.Net.NetworkInformation.OperationalStatus.Up And _
            network_interface.GetPhysicalAddress().ToString() <> "" And _
            Not (network_interface.GetPhysicalAddress().ToString().StartsWith("0000")) _
            Then
                Return network_interface.GetPhysicalAddress.ToString
            End If
        Next network_interface
        Return "000000"
    End Function

    ''' <summary>
    ''' Hashes the file's bytes and returns two uppercase hex digits per byte, with a leading 0
    ''' below 16; a missing file gives "". If opening the file fails, Finally throws
    ''' FileNotFoundException in place of the original error.
    ''' </summary>
    Public Function MD5(ByVal file As String) As String
        If System.IO.File.Exists(file) Then
            Dim fs As System.IO.FileStream = Nothing
            Try
                fs = System.IO.File.Open(file, System.IO.FileMode.Open, System.IO.FileAccess.Read)
                Dim fournisseurMD5 As New System.Security.Cryptography.MD5CryptoServiceProvider()
                Dim ret As Byte() = fournisseurMD5.ComputeHash(fs)
                Dim stringHash As String = ""
                For Each b As Byte In ret
                    If b < 16 Then
                        stringHash &= "0" & b.ToString("X")
                    Else
                        stringHash &= b.ToString("X")
                    End If
                Next
                Return stringHash
            Catch ex As Exception
                Throw
            Finally
                If fs IsNot Nothing Then
                    fs.Close()
                Else
                    Throw New System.IO.FileNotFoundException("Fichier non trouvé.", file)
                End If

            End Try
        Else
            Return ""
        End If
    End Function

    ''' <summary>
    ''' Adds or removes a value named The Turtle, pointing at this executable, under the current
    ''' user's Run key, and records the choice in LancerAuDemarrage.
    ''' </summary>
    Public Sub Lancer_au_demarrage(ByVal AjouterOuSupprimer As Boolean)
        Dim Nom As String = "The Turtle"
        Dim Executable As String = My.Application.Info.DirectoryPath & "\" & My.Application.Info.AssemblyName & ".exe"

        Dim Registre As RegistryKey = Registry.CurrentUser.OpenSubKey("SOFTWARE\\Microsoft\\Windows\\CurrentVersion\\Run", True)

        If AjouterOuSupprimer Then
            Registre.SetValue(Nom, Executable)
            Registre.Close()
            Registre = Nothing
            My.Settings.LancerAuDemarrage = True
        Else
            Registre.DeleteValue(Nom, False)
            Registre.Close()
            My.Settings.LancerAuDemarrage = False
        End If

    End Sub

    ''' <summary>
    ''' Registry copy of the upload flag, kept under the current user's SOFTWARE\TheTurtle key.
    ''' Action 1 creates the key and writes "true"; action 2 writes "false" rather than deleting it.
    ''' Action 3 returns True only when the value reads "true", and returns False when the key is
    ''' missing, because the Nothing returned then throws; any other action returns False.
    ''' </summary>
    Private Function Envoi_en_cours_Registre(ByVal QueFaire As Byte) As Boolean
        'QueFaire = 1 : Ajouter la clef "Envoi en cours"
        'QueFaire = 2 : Supprimer la clef "Envoi en cours"
        'QueFaire = 3 : Tester l'existence de la clef "Envoi en cours" (Existe = True, N'existe pas = False)
        'Retour     Au départ = False, si la clef existe = True.
        'Actions possibles : return false (pas d'envoi en cours / action voulue), Return True (envoi en cours).
        Dim Nom As String = "EnvoiEnCours_TheTurtle"
        Dim Registre As RegistryKey = Registry.CurrentUser.OpenSubKey("SOFTWARE", True)

        If QueFaire = 1 Then
            Registre.CreateSubKey("TheTurtle")
            Registre = Registre.OpenSubKey("TheTurtle", True)
            Registre.SetValue(Nom, "true", RegistryValueKind.String)
            Return True
        ElseIf QueFaire = 2 Then
            Registre = Registre.OpenSubKey("TheTurtle", True)
            Registre.SetValue(Nom, "false")
            Return False
        ElseIf QueFaire = 3 Then
            Try
                Registre = Registre.OpenSubKey("TheTurtle", False)
                If Registre.GetValue(Nom) = "true" Then
                    Return True
                Else
                    Return False
                End If
            Catch
                Return False
            End Try
        End If

    End Function

#End Region

End Class
