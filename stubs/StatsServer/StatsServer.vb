' STAND-IN for the two stats web sites that the program talks to, http://turtle-stats.example/
' (Request_cle.php, EnvoiTEST.php, Triche.php) and http://stats.example/ (CheckData.php,
' Teams.php, ChangementEquipe.php), which can't be reached here. It listens on 127.0.0.1 only and
' is reached as the HTTP proxy (http_proxy=http://127.0.0.1:PORT): it answers each request by its
' host and path. Accounts and teams are loaded from comptes.txt and kept in memory; every request
' is recorded (printed, and kept in Recus). Keys and data are (de)coded with the program's Cryptage.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading
Imports TheTurtle5

''' <summary>
''' Each connection is handled in turn: Ecouter reads the request line, skips the headers and passes
''' the requested address to Repondre. Repondre, under a lock on Comptes, picks a handler and reads
''' the Data or Id field, which is decoded with Net_DeCrypte and split on apostrophes. Request_cle
''' and a successful EnvoiTEST both replace the account's six-character key and return it encoded
''' with CrypterCle, so each send must carry the key from the previous answer. EnvoiTEST first needs
''' exactly 28 fields and the current version, then checks the login, password and key, and adds
''' eight of the fields to the totals.
''' </summary>
Public Class Compte
    Public Login, MotDePasse, Equipe, Cle As String
    ''' <summary>Distance, clics gauches, droits, spéciaux, scrolls, touches, uptime, usetime.</summary>
    Public Totaux(7) As Double
End Class

Public Class StatsServer
    Public ReadOnly Comptes As New Dictionary(Of String, Compte)
    Public ReadOnly Equipes As New List(Of String)
    Public ReadOnly Recus As New List(Of String)
    ''' <summary>The version that EnvoiTEST.php takes; a newer one published makes the program's Errversion.</summary>
    Public VersionCourante As String = "37"
    Private ReadOnly Hasard As New Random
    Private Ecouteur As TcpListener

    Public Shared Sub Main(ByVal args As String())
        Dim serveur As New StatsServer(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "comptes.txt"))
        serveur.Demarrer(If(args.Length > 0, CInt(args(0)), 8080)).Join()
    End Sub

    Public Sub New(ByVal fichier As String)
        For Each ligne As String In File.ReadAllLines(fichier)
            Dim champs As String() = ligne.Split(";"c)
            If champs(0) = "equipe" Then Equipes.Add(champs(1))
            If champs(0) = "compte" Then
                Dim c As New Compte With {.Login = champs(1), .MotDePasse = champs(2), .Equipe = champs(3), .Cle = NouvelleCle()}
                For i As Integer = 0 To 7
                    c.Totaux(i) = Val(champs(4 + i))
                Next
                Comptes(c.Login) = c
            End If
        Next
    End Sub

    Public Function Demarrer(ByVal port As Integer) As Thread
        Ecouteur = New TcpListener(IPAddress.Loopback, port)
        Ecouteur.Start()
        Dim fil As New Thread(AddressOf Ecouter) With {.IsBackground = True}
        fil.Start()
        Return fil
    End Function

    Public Sub Arreter()
        Ecouteur.Stop()
    End Sub

    Private Sub Ecouter()
        Try
            Do
                Using client As TcpClient = Ecouteur.AcceptTcpClient(), flux As NetworkStream = client.GetStream()
                    Dim lecteur As New StreamReader(flux, Encoding.ASCII)
                    Dim demande As String = lecteur.ReadLine()
                    Do While lecteur.ReadLine() <> ""
                    Loop
                    Dim corps As Byte() = Encoding.UTF8.GetBytes(Repondre(demande.Split(" "c)(1)))
                    Dim entete As String = "HTTP/1.0 200 OK" & vbCrLf & "Content-Type: text/plain; charset=utf-8" & vbCrLf &
                        "Content-Length: " & corps.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf
                    flux.Write(Encoding.ASCII.GetBytes(entete), 0, entete.Length)
                    flux.Write(corps, 0, corps.Length)
                End Using
            Loop
        Catch ex As SocketException
        Catch ex As ObjectDisposedException
        End Try
    End Sub

    ''' <summary>La réponse du site à une adresse demandée en entier (http://hôte/page?requête).</summary>
    Public Function Repondre(ByVal adresse As String) As String
        Dim uri As New Uri(adresse)
        Dim q As New Dictionary(Of String, String)
        For Each paire As String In uri.Query.TrimStart("?"c).Split("&"c)
            Dim cv As String() = paire.Split(New Char() {"="c}, 2)
            If cv.Length = 2 Then q(cv(0)) = Uri.UnescapeDataString(cv(1).Replace("+", " "))
        Next
        Dim reponse As String
        SyncLock Comptes
            Select Case uri.Host & uri.AbsolutePath
                Case "turtle-stats.example/Request_cle.php" : reponse = RequestCle(Champs(q, "Data"))
                Case "turtle-stats.example/EnvoiTEST.php" : reponse = Envoi(Champs(q, "Data"))
                Case "turtle-stats.example/Triche.php" : reponse = "OK"
                Case "stats.example/CheckData.php" : reponse = CheckData(Champs(q, "Id"))
                Case "stats.example/Teams.php" : reponse = Teams()
                Case "stats.example/ChangementEquipe.php" : reponse = ChangementEquipe(q)
                Case Else : reponse = ""
            End Select
            Recus.Add(uri.Host & uri.AbsolutePath & " " & String.Join("&", q.Keys) & " -> " & reponse)
        End SyncLock
        Console.WriteLine("{0} {1} -> {2}", uri.Host & uri.AbsolutePath, uri.Query, reponse)
        Return reponse
    End Function

    Private Shared Function Champs(ByVal q As Dictionary(Of String, String), ByVal nom As String) As String()
        If Not q.ContainsKey(nom) Then Return New String() {}
        Return Cryptage.Net_DeCrypte(q(nom)).Split("'"c)
    End Function

    ''' <summary>Le compte du login et du mot de passe, ou Nothing avec l'erreur du site.</summary>
    Private Function Identifier(ByVal f As String(), ByVal errLogin As String, ByVal errPwd As String, ByRef erreur As String) As Compte
        If f.Length < 2 OrElse Not Comptes.ContainsKey(f(0)) Then
            erreur = errLogin
            Return Nothing
        End If
        If Comptes(f(0)).MotDePasse <> f(1) Then
            erreur = errPwd
            Return Nothing
        End If
        Return Comptes(f(0))
    End Function

    Private Function RequestCle(ByVal f As String()) As String
        Dim erreur As String = ""
        Dim c As Compte = Identifier(f, "Errlogin", "Errpwd", erreur)
        If c Is Nothing Then Return erreur
        c.Cle = NouvelleCle()
        Return "OK:" & Cryptage.CrypterCle(c.Cle)
    End Function

    Private Function Envoi(ByVal f As String()) As String
        If f.Length <> 28 OrElse f(0) <> VersionCourante Then Return "Errversion"
        Dim erreur As String = ""
        Dim c As Compte = Identifier(f.Skip(1).ToArray(), "Errlogin", "Errpwd", erreur)
        If c Is Nothing Then Return erreur
        If f(3) <> c.Cle Then Return "Errcle"
        Dim places As Integer() = {4, 10, 11, 12, 15, 7, 18, 21}
        For i As Integer = 0 To 7
            c.Totaux(i) += Val(f(places(i)))
        Next
        c.Cle = NouvelleCle()
        Return "OK : " & Cryptage.CrypterCle(c.Cle)
    End Function

    Private Function CheckData(ByVal f As String()) As String
        Dim erreur As String = ""
        Dim c As Compte = Identifier(f, "ErrPseudo", "ErrPwd", erreur)
        If c Is Nothing Then Return erreur
        Dim valeurs As New List(Of String)
        For Each t As Double In c.Totaux
            valeurs.Add(CStr(Fix(t)))
        Next
        valeurs.Add(c.Equipe)
        Return String.Join(";", valeurs)
    End Function

    Private Function Teams() As String
        Dim liste As New List(Of String) From {CStr(Equipes.Count)}
        For Each nom As String In Equipes
            liste.Add(nom & " (-" & Comptes.Values.Where(Function(c) c.Equipe = nom).Count() & " membres-)")
        Next
        Return String.Join(";;;;", liste)
    End Function

    Private Function ChangementEquipe(ByVal q As Dictionary(Of String, String)) As String
        If Not q.ContainsKey("Pseudo") OrElse Not q.ContainsKey("Equipe") OrElse Not Comptes.ContainsKey(q("Pseudo")) OrElse Not Equipes.Contains(q("Equipe")) Then Return "Erreur"
        Comptes(q("Pseudo")).Equipe = q("Equipe")
        Return "OK"
    End Function

    Private Function NouvelleCle() As String
        Dim cle As String = ""
        For i As Integer = 1 To 6
            cle &= "ABCDEFGHIJKLMNOPQRSTUVWXYZ0123456789"(Hasard.Next(36))
        Next
        Return cle
    End Function
End Class
