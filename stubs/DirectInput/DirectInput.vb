' STAND-IN for Managed DirectX's DirectInput, a Windows device library that can't be had here.
' It holds only the members that TheTurtle5 calls, and reads the input of this machine's X11
' display through libX11 (XQueryPointer, XQueryKeymap), so that a user's mouse and keyboard, or
' xdotool under Xvfb, drive the counters.
Imports System.Runtime.InteropServices

Namespace Microsoft.DirectX.DirectInput

    Public Enum CooperativeLevelFlags
        Exclusive = 1
        NonExclusive = 2
        Foreground = 4
        Background = 8
    End Enum

    Public NotInheritable Class SystemGuid
        Public Shared ReadOnly Mouse As New Guid(1, 0, 0, 0, 0, 0, 0, 0, 0, 0, 1)
        Public Shared ReadOnly Keyboard As New Guid(1, 0, 0, 0, 0, 0, 0, 0, 0, 0, 2)
    End Class

    Public Class DeviceProperties
        Public Property AxisModeAbsolute As Boolean
    End Class

    ''' <summary>Absolute pointer position, wheel position and the buttons (left, right, middle).</summary>
    Public Class MouseState
        Public X, Y, Z As Integer
        Friend Boutons(7) As Byte

        Public Function GetMouseButtons() As Byte()
            Return Boutons
        End Function
    End Class

    Public Class Device
        Private Const Bouton1 As UInteger = 1 << 8, Bouton2 As UInteger = 1 << 9, Bouton3 As UInteger = 1 << 10
        Private Const Bouton4 As UInteger = 1 << 11, Bouton5 As UInteger = 1 << 12
        Private Shared Ecran As IntPtr = IntPtr.Zero
        Private ReadOnly Genre As Guid
        Private Acquis As Boolean
        Private Molette As Integer
        Private MasqueAvant As UInteger
        Public ReadOnly Property Properties As New DeviceProperties

        Public Sub New(ByVal genre As Guid)
            Me.Genre = genre
        End Sub

        Public Sub SetCooperativeLevel(ByVal parent As Control, ByVal flags As CooperativeLevelFlags)
            'X11 lets every client read the pointer and the keymap: nothing to negotiate.
        End Sub

        Public Sub Acquire()
            Acquis = True
        End Sub

        Public Sub Unacquire()
            Acquis = False
        End Sub

        Private Shared Function Affichage() As IntPtr
            If Ecran = IntPtr.Zero Then Ecran = XOpenDisplay(IntPtr.Zero)
            Return Ecran
        End Function

        Public ReadOnly Property CurrentMouseState As MouseState
            Get
                Dim etat As New MouseState
                If Not Acquis OrElse Genre <> SystemGuid.Mouse OrElse Affichage() = IntPtr.Zero Then Return etat
                Dim racine, enfant As IntPtr, fx, fy As Integer, masque As UInteger
                XQueryPointer(Ecran, XDefaultRootWindow(Ecran), racine, enfant, etat.X, etat.Y, fx, fy, masque)
                'The wheel is buttons 4 and 5 on X11: each new press is one step.
                If (masque And Bouton4) <> 0 AndAlso (MasqueAvant And Bouton4) = 0 Then Molette += 120
                If (masque And Bouton5) <> 0 AndAlso (MasqueAvant And Bouton5) = 0 Then Molette -= 120
                MasqueAvant = masque
                etat.Z = Molette
                If (masque And Bouton1) <> 0 Then etat.Boutons(0) = &H80
                If (masque And Bouton3) <> 0 Then etat.Boutons(1) = &H80
                If (masque And Bouton2) <> 0 Then etat.Boutons(2) = &H80
                Return etat
            End Get
        End Property

        ''' <summary>The X11 key codes of the keys held down now.</summary>
        Public Function GetPressedKeys() As Integer()
            Dim touches As New List(Of Integer)
            If Acquis AndAlso Genre = SystemGuid.Keyboard AndAlso Affichage() <> IntPtr.Zero Then
                Dim carte(31) As Byte
                XQueryKeymap(Ecran, carte)
                For code As Integer = 0 To 255
                    If (carte(code \ 8) And (1 << (code Mod 8))) <> 0 Then touches.Add(code)
                Next
            End If
            Return touches.ToArray()
        End Function

        <DllImport("libX11.so.6")>
        Private Shared Function XOpenDisplay(ByVal nom As IntPtr) As IntPtr
        End Function
        <DllImport("libX11.so.6")>
        Private Shared Function XDefaultRootWindow(ByVal ecran As IntPtr) As IntPtr
        End Function
        <DllImport("libX11.so.6")>
        Private Shared Function XQueryPointer(ByVal ecran As IntPtr, ByVal fenetre As IntPtr, ByRef racine As IntPtr, ByRef enfant As IntPtr,
                                              ByRef racineX As Integer, ByRef racineY As Integer, ByRef x As Integer, ByRef y As Integer, ByRef masque As UInteger) As Boolean
        End Function
        <DllImport("libX11.so.6")>
        Private Shared Function XQueryKeymap(ByVal ecran As IntPtr, ByVal touches As Byte()) As Integer
        End Function
    End Class

End Namespace
