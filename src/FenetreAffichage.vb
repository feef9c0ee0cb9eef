' La petite fenêtre des chiffres. Clic droit : bascule entre à envoyer, total, vitesse
' instantanée et vitesse moyenne (TheTurtleLoader.QuellesDonneesAfficher). Clic gauche : la
' déplace, et sa place est gardée dans My.Settings.A_positionX / A_positionY.
Public Class FenetreAffichage

    Dim PointDePrise As Point
    Dim Deplacement As Boolean = False

    Private Sub FenetreAffichage_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TheTurtleLoader.MAJstyleFenetreAffichage()
    End Sub

    Private Sub Affichage_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Me.MouseDown, Affichage_ligne1.MouseDown
        If e.Button = MouseButtons.Left Then
            PointDePrise = Cursor.Position - New Size(Me.Location)
            Deplacement = True
        ElseIf e.Button = MouseButtons.Right Then
            TheTurtleLoader.QuellesDonneesAfficher = (TheTurtleLoader.QuellesDonneesAfficher + 1) Mod 4
            TheTurtleLoader.AffichageDesDonnees()
        End If
    End Sub

    Private Sub Affichage_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Me.MouseMove, Affichage_ligne1.MouseMove
        If Deplacement Then Me.Location = Cursor.Position - New Size(PointDePrise)
    End Sub

    Private Sub Affichage_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Me.MouseUp, Affichage_ligne1.MouseUp
        If Deplacement Then
            Deplacement = False
            My.Settings.A_positionX = Me.Left
            My.Settings.A_positionY = Me.Top
        End If
    End Sub

End Class
