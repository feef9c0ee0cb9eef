<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FenetreAffichage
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Affichage_ligne1 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'Affichage_ligne1
        '
        Me.Affichage_ligne1.AutoSize = True
        Me.Affichage_ligne1.Location = New System.Drawing.Point(0, 0)
        Me.Affichage_ligne1.Name = "Affichage_ligne1"
        Me.Affichage_ligne1.Padding = New System.Windows.Forms.Padding(3)
        Me.Affichage_ligne1.TabIndex = 0
        '
        'FenetreAffichage
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ClientSize = New System.Drawing.Size(120, 60)
        Me.Controls.Add(Me.Affichage_ligne1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FenetreAffichage"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "The Turtle"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Affichage_ligne1 As System.Windows.Forms.Label
End Class
