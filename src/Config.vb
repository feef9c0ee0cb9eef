' Declares the controls and shared state of a Windows Forms settings window. It covers display
' options (always on top, font size, transparency, colors), a pseudonym and password block, log
' recording with a path and a viewer, and a team selector. The constructor builds the controls
' through InitializeComponent. Dispose releases the components container before handing off to the
' base form. Police_couleur and Couleur_background are Public, so other forms can read or change
' the chosen colors.
Imports System.Text

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Config
  Inherits System.Windows.Forms.Form

#Region "Déclaration des variables"
  ' Déclaration de variables générales globales (accesibles depuis ce Form UNIQUEMENT)
  Dim OnPeutActiverLaFonctionAFFICHAGE_CheckedChanged As Boolean
  ''' <summary>
  ''' Field initializers run before the constructor body, so this is already False while
  ''' InitializeComponent builds the controls and raises any events during that setup.
  ''' </summary>
  Dim LeLOADestTerminé As Boolean = False
  ''' <summary>
  ''' Encoding.UTF8 carries a byte-order-mark preamble, so a StreamWriter given this field starts a
  ''' new file with those bytes.
  ''' </summary>
  Dim Encodage As Encoding = Encoding.UTF8

  ' Déclaration de variables générales globales (accèrssibles par d'autres Forms)
  Public Police_couleur As Color
  ''' <summary>
  ''' Color is a structure, so both colors hold Color.Empty rather than Nothing until something
  ''' assigns them.
  ''' </summary>
  Public Couleur_background As Color
#End Region

  ''' <summary>
  ''' Every WithEvents field below is Nothing until InitializeComponent returns, so any code added
  ''' here that touches a control must come after this call.
  ''' </summary>
  Public Sub New()
    InitializeComponent()
  End Sub

  'Form remplace la méthode Dispose pour nettoyer la liste des composants.
  <System.Diagnostics.DebuggerNonUserCode()> _
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    ' The Finally guarantees the base form is disposed even if releasing the components container
    ' throws.
    Try
      ' A disposing value of False means the call comes from the finalizer, where managed objects
      ' such as the container must not be touched.
      If disposing AndAlso components IsNot Nothing Then
        components.Dispose()
      End If
    Finally
      MyBase.Dispose(disposing)
    End Try
  End Sub

  'Requise par le Concepteur Windows Form
  Private components As System.ComponentModel.IContainer

  ''' <summary>
  ''' WithEvents lets Handles clauses bind to these fields, and assigning a new control to a field
  ''' moves those handlers onto it.
  ''' </summary>
  Friend WithEvents A_toujours_au_premier_plan As System.Windows.Forms.CheckBox
  Friend WithEvents Police_taille As System.Windows.Forms.NumericUpDown
  Friend WithEvents Transparence As System.Windows.Forms.NumericUpDown
  Friend WithEvents Transparence_text As System.Windows.Forms.Label
  Friend WithEvents Bouton_Police_Couleur As System.Windows.Forms.Button
  Friend WithEvents Label16 As System.Windows.Forms.Label
  Friend WithEvents BoiteCouleur As System.Windows.Forms.ColorDialog
  Friend WithEvents Bouton_Couleur_Background As System.Windows.Forms.Button
  Friend WithEvents Info_affichage_2 As System.Windows.Forms.Label
  Friend WithEvents Info_affichage_1 As System.Windows.Forms.Label
  Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
  Friend WithEvents MotDePasse_text As System.Windows.Forms.Label
  Friend WithEvents MotDePasse_valeur As System.Windows.Forms.TextBox
  Friend WithEvents Pseudonyme_text As System.Windows.Forms.Label
  Friend WithEvents Pseudonyme_valeur As System.Windows.Forms.TextBox
  Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
  Friend WithEvents Label17 As System.Windows.Forms.Label
  Friend WithEvents Bouton_verifier_les_donnees As System.Windows.Forms.Button
  Friend WithEvents Bouton_effacer_login As System.Windows.Forms.Button
  Friend WithEvents Bouton_enregistrer_login As System.Windows.Forms.Button
  Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
  Friend WithEvents Enregistrer_les_logs As System.Windows.Forms.CheckBox
  Friend WithEvents Bouton_voir_les_logs As System.Windows.Forms.Button
  Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
  Friend WithEvents Dernier_log_text As System.Windows.Forms.Label
  Friend WithEvents Taille_des_logs_valeur As System.Windows.Forms.Label
  Friend WithEvents Taille_des_logs_texte As System.Windows.Forms.Label
  Friend WithEvents Bouton_vider_les_logs As System.Windows.Forms.Button
  Friend WithEvents Label19 As System.Windows.Forms.Label
  Friend WithEvents apropos_titrelog As System.Windows.Forms.Label
  Friend WithEvents Label21 As System.Windows.Forms.Label
  Friend WithEvents Label20 As System.Windows.Forms.Label
  Friend WithEvents Label25 As System.Windows.Forms.Label
  Friend WithEvents Label24 As System.Windows.Forms.Label
  Friend WithEvents Label23 As System.Windows.Forms.Label
  Friend WithEvents Button1 As System.Windows.Forms.Button
  ''' <summary>
  ''' A Windows Forms Timer raises Tick on the UI thread, so its handlers can update these controls
  ''' directly.
  ''' </summary>
  Friend WithEvents TimerMAJDonnees As System.Windows.Forms.Timer
  Friend WithEvents Bloc_couleur_bg As System.Windows.Forms.Panel
  Friend WithEvents Bloc_couleur_police As System.Windows.Forms.Panel
  Friend WithEvents BoiteRepertoire As System.Windows.Forms.FolderBrowserDialog
  Friend WithEvents Chemin_enregistrement_des_logs As System.Windows.Forms.TextBox
  Friend WithEvents Bouton_Parcourir As System.Windows.Forms.Button
  Friend WithEvents TextareaLogs As System.Windows.Forms.TextBox
  Friend WithEvents Label18 As System.Windows.Forms.Label
  Friend WithEvents Label26 As System.Windows.Forms.Label
  Friend WithEvents Label22 As System.Windows.Forms.Label
  Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
  Friend WithEvents ListeDesTeams As System.Windows.Forms.ComboBox
  Friend WithEvents Team As System.Windows.Forms.Label
  Friend WithEvents ChangerTeam As System.Windows.Forms.Button

End Class
