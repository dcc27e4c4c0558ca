<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Options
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

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Options))
        Me.BtnReInitCV = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'BtnReInitCV
        '
        Me.BtnReInitCV.Location = New System.Drawing.Point(105, 12)
        Me.BtnReInitCV.Name = "BtnReInitCV"
        Me.BtnReInitCV.Size = New System.Drawing.Size(232, 23)
        Me.BtnReInitCV.TabIndex = 0
        Me.BtnReInitCV.Text = "Re Initialisation des Vitesses de Coupe"
        Me.BtnReInitCV.UseVisualStyleBackColor = True
        '
        'Options
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(349, 86)
        Me.Controls.Add(Me.BtnReInitCV)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Options"
        Me.Text = "Options"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BtnReInitCV As System.Windows.Forms.Button
End Class
