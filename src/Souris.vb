' Wraps one DirectInput MouseState reading: position, wheel value and the three button bytes. A
' caller keeps the previous Souris and passes it to the comparison methods, which report movement,
' a new press of each button, or a wheel change since that earlier reading. Position is stored
' twice: once as given, and once as the raw MouseState values, which Changement uses to decide
' whether the device reported anything.
Option Explicit On
Imports System.Math
Imports Microsoft.Win32
Imports System
Imports Microsoft.DirectX.DirectInput

Class Souris

    Dim PosX As Integer = 0
    Dim PosY As Integer = 0
    Dim PosScroll As Integer = 0
    Dim BoutonGauche As Byte = 0
    Dim BoutonDroit As Byte = 0
    Dim BoutonMilieu As Byte = 0
    'une deuxième création est nécessaire (cf. plus bas) car nous avons besoin d'une position différente non modifiée
    Dim PosXMouseState As Integer = 0
    Dim PosYMouseState As Integer = 0


    Public Sub New(ByVal recup As MouseState)
        PosX = recup.X
        PosY = recup.Y
        PosScroll = recup.Z
        BoutonGauche = recup.GetMouseButtons(0)
        BoutonDroit = recup.GetMouseButtons(1)
        BoutonMilieu = recup.GetMouseButtons(2)
        PosXMouseState = recup.X
        PosYMouseState = recup.Y
    End Sub

    ''' <summary>
    ''' The caller supplies the position here, but the raw X and Y still come from recup. Two
    ''' readings with equal raw values and wheel therefore count as unchanged, even if the supplied
    ''' positions differ.
    ''' </summary>
    Public Sub New(ByVal positionX As Integer, ByVal positionY As Integer, ByVal recup As MouseState)
        PosX = positionX
        PosY = positionY
        PosScroll = recup.Z
        BoutonGauche = recup.GetMouseButtons(0)
        BoutonDroit = recup.GetMouseButtons(1)
        BoutonMilieu = recup.GetMouseButtons(2)
        PosXMouseState = recup.X
        PosYMouseState = recup.Y
    End Sub

    Public Sub New()
        PosX = 0
        PosY = 0
        PosScroll = 0
        BoutonGauche = 0
        BoutonDroit = 0
        BoutonMilieu = 0
        PosXMouseState = 0
        PosYMouseState = 0
    End Sub

    ''' <summary>
    ''' Only the stored position, the wheel and the buttons are checked, not the raw fields. So a
    ''' reading built with position 0,0, no wheel and no buttons counts as null even when its raw X
    ''' and Y are nonzero.
    ''' </summary>
    Public Function isNull() As Boolean
        If PosX = 0 And PosY = 0 And PosScroll = 0 And BoutonGauche = 0 And BoutonDroit = 0 And BoutonMilieu = 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    Public Function Changement(ByVal prev As Souris) As Boolean
        ' And binds tighter than Or, so this reads as prev.isNull Or (raw X, raw Y and wheel
        ' equal): a wheel turn with the mouse still is a change too.
        If prev.isNull Or PosXMouseState = prev.PosXMouseState And PosYMouseState = prev.PosYMouseState And PosScroll = prev.PosScroll Then Return False
        If prev.PosX <> PosX Or prev.PosY <> PosY Or prev.PosScroll <> PosScroll Then Return True
        Return False
    End Function

    Public Function YaEuUnClickDroit(ByVal prev As Souris) As Boolean
        ' This catches a rising edge only. A button released at the previous poll and held now
        ' gives True, and a button held across both polls gives False, so one press is counted
        ' once.
        If prev.Bdroit = 0 And Bdroit <> 0 Then Return True
        Return False
    End Function

    Public Function YaEuUnClickGauche(ByVal prev As Souris) As Boolean
        If prev.Bgauche = 0 And Bgauche <> 0 Then Return True
        Return False
    End Function

    Public Function YaEuUnClickSpecial(ByVal prev As Souris) As Boolean
        If prev.Bmilieu = 0 And Bmilieu <> 0 Then Return True
        Return False
    End Function


    ''' <summary>
    ''' Any difference counts, in either direction and of any size.
    ''' </summary>
    Public Function YaEuUnScroll(ByVal prev As Souris) As Boolean
        If prev.Pscroll <> Pscroll Then
            Return True
        End If
        Return False
    End Function

    Public ReadOnly Property Px As Integer
        Get
            Return PosX
        End Get
    End Property

    Public ReadOnly Property Py As Integer
        Get
            Return PosY
        End Get
    End Property

    Public ReadOnly Property Pscroll As Integer
        Get
            Return PosScroll
        End Get
    End Property

    Public ReadOnly Property Bgauche As Boolean
        Get
            ' Any nonzero button byte counts as pressed.
            Return BoutonGauche > 0
        End Get
    End Property

    Public ReadOnly Property Bdroit As Boolean
        Get
            Return BoutonDroit > 0
        End Get
    End Property

    Public ReadOnly Property Bmilieu As Boolean
        Get
            Return BoutonMilieu > 0
        End Get
    End Property

End Class
