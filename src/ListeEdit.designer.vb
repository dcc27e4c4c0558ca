<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ListeEdit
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ListeEdit))
        Me.LabelNomDeLaListe = New System.Windows.Forms.Label()
        Me.BtnSuppListe = New System.Windows.Forms.Button()
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.TextNomListe = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'LabelNomDeLaListe
        '
        Me.LabelNomDeLaListe.Location = New System.Drawing.Point(12, 8)
        Me.LabelNomDeLaListe.Name = "LabelNomDeLaListe"
        Me.LabelNomDeLaListe.Size = New System.Drawing.Size(99, 23)
        Me.LabelNomDeLaListe.TabIndex = 0
        Me.LabelNomDeLaListe.Text = "Nom de la liste :"
        Me.LabelNomDeLaListe.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BtnSuppListe
        '
        Me.BtnSuppListe.Location = New System.Drawing.Point(12, 39)
        Me.BtnSuppListe.Name = "BtnSuppListe"
        Me.BtnSuppListe.Size = New System.Drawing.Size(130, 23)
        Me.BtnSuppListe.TabIndex = 2
        Me.BtnSuppListe.Text = "Supprimer cette liste"
        Me.BtnSuppListe.UseVisualStyleBackColor = True
        '
        'BtnSave
        '
        Me.BtnSave.Location = New System.Drawing.Point(230, 39)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(81, 23)
        Me.BtnSave.TabIndex = 3
        Me.BtnSave.Text = "Enregistrer"
        Me.BtnSave.UseVisualStyleBackColor = True
        '
        'TextNomListe
        '
        Me.TextNomListe.Location = New System.Drawing.Point(115, 10)
        Me.TextNomListe.Name = "TextNomListe"
        Me.TextNomListe.Size = New System.Drawing.Size(193, 20)
        Me.TextNomListe.TabIndex = 4
        '
        'ListeEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(323, 72)
        Me.Controls.Add(Me.TextNomListe)
        Me.Controls.Add(Me.BtnSave)
        Me.Controls.Add(Me.BtnSuppListe)
        Me.Controls.Add(Me.LabelNomDeLaListe)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ListeEdit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Modifier liste d'outils"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelNomDeLaListe As System.Windows.Forms.Label
    Friend WithEvents BtnSuppListe As System.Windows.Forms.Button
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents TextNomListe As System.Windows.Forms.TextBox
End Class
