<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ListeAdd
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ListeAdd))
        Me.LabelNomdeLaListe = New System.Windows.Forms.Label()
        Me.BtnAjouterListe = New System.Windows.Forms.Button()
        Me.BtnAnnuler = New System.Windows.Forms.Button()
        Me.TextNomListe = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'LabelNomdeLaListe
        '
        Me.LabelNomdeLaListe.Location = New System.Drawing.Point(2, 9)
        Me.LabelNomdeLaListe.Name = "LabelNomdeLaListe"
        Me.LabelNomdeLaListe.Size = New System.Drawing.Size(99, 23)
        Me.LabelNomdeLaListe.TabIndex = 0
        Me.LabelNomdeLaListe.Text = "Nom de la liste :"
        Me.LabelNomdeLaListe.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BtnAjouterListe
        '
        Me.BtnAjouterListe.Location = New System.Drawing.Point(184, 44)
        Me.BtnAjouterListe.Name = "BtnAjouterListe"
        Me.BtnAjouterListe.Size = New System.Drawing.Size(130, 23)
        Me.BtnAjouterListe.TabIndex = 2
        Me.BtnAjouterListe.Text = "Ajouter cette liste"
        Me.BtnAjouterListe.UseVisualStyleBackColor = True
        '
        'BtnAnnuler
        '
        Me.BtnAnnuler.Location = New System.Drawing.Point(97, 44)
        Me.BtnAnnuler.Name = "BtnAnnuler"
        Me.BtnAnnuler.Size = New System.Drawing.Size(81, 23)
        Me.BtnAnnuler.TabIndex = 3
        Me.BtnAnnuler.Text = "Annuler"
        Me.BtnAnnuler.UseVisualStyleBackColor = True
        '
        'TextNomListe
        '
        Me.TextNomListe.Location = New System.Drawing.Point(107, 11)
        Me.TextNomListe.Name = "TextNomListe"
        Me.TextNomListe.Size = New System.Drawing.Size(193, 20)
        Me.TextNomListe.TabIndex = 4
        '
        'ListeAdd
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(323, 76)
        Me.Controls.Add(Me.TextNomListe)
        Me.Controls.Add(Me.BtnAnnuler)
        Me.Controls.Add(Me.BtnAjouterListe)
        Me.Controls.Add(Me.LabelNomdeLaListe)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ListeAdd"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Nouvelle liste d'outils"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelNomdeLaListe As System.Windows.Forms.Label
    Friend WithEvents BtnAjouterListe As System.Windows.Forms.Button
    Friend WithEvents BtnAnnuler As System.Windows.Forms.Button
    Friend WithEvents TextNomListe As System.Windows.Forms.TextBox
End Class
