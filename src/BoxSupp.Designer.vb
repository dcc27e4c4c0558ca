<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BoxSupp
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BoxSupp))
        Me.LabelSuppressToolMode = New System.Windows.Forms.Label()
        Me.BtnSuppListe = New System.Windows.Forms.Button()
        Me.BtnSuppToutesListes = New System.Windows.Forms.Button()
        Me.BtnAnnuler = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'LabelSuppressToolMode
        '
        Me.LabelSuppressToolMode.Location = New System.Drawing.Point(12, 3)
        Me.LabelSuppressToolMode.Name = "LabelSuppressToolMode"
        Me.LabelSuppressToolMode.Size = New System.Drawing.Size(399, 23)
        Me.LabelSuppressToolMode.TabIndex = 0
        Me.LabelSuppressToolMode.Text = "Comment voulez vous supprimer cet outil ?"
        Me.LabelSuppressToolMode.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BtnSuppListe
        '
        Me.BtnSuppListe.Location = New System.Drawing.Point(5, 29)
        Me.BtnSuppListe.Name = "BtnSuppListe"
        Me.BtnSuppListe.Size = New System.Drawing.Size(141, 23)
        Me.BtnSuppListe.TabIndex = 1
        Me.BtnSuppListe.Text = "Supprimer de cette liste"
        Me.BtnSuppListe.UseVisualStyleBackColor = True
        '
        'BtnSuppToutesListes
        '
        Me.BtnSuppToutesListes.Location = New System.Drawing.Point(152, 29)
        Me.BtnSuppToutesListes.Name = "BtnSuppToutesListes"
        Me.BtnSuppToutesListes.Size = New System.Drawing.Size(178, 23)
        Me.BtnSuppToutesListes.TabIndex = 2
        Me.BtnSuppToutesListes.Text = "Supprimer de toutes les listes"
        Me.BtnSuppToutesListes.UseVisualStyleBackColor = True
        '
        'BtnAnnuler
        '
        Me.BtnAnnuler.Location = New System.Drawing.Point(336, 29)
        Me.BtnAnnuler.Name = "BtnAnnuler"
        Me.BtnAnnuler.Size = New System.Drawing.Size(81, 23)
        Me.BtnAnnuler.TabIndex = 3
        Me.BtnAnnuler.Text = "Annuler"
        Me.BtnAnnuler.UseVisualStyleBackColor = True
        '
        'BoxSupp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(423, 58)
        Me.Controls.Add(Me.BtnAnnuler)
        Me.Controls.Add(Me.BtnSuppToutesListes)
        Me.Controls.Add(Me.BtnSuppListe)
        Me.Controls.Add(Me.LabelSuppressToolMode)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "BoxSupp"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = " Suppression"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LabelSuppressToolMode As System.Windows.Forms.Label
    Friend WithEvents BtnSuppListe As System.Windows.Forms.Button
    Friend WithEvents BtnSuppToutesListes As System.Windows.Forms.Button
    Friend WithEvents BtnAnnuler As System.Windows.Forms.Button
End Class
