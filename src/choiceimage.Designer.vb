<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class choiceimage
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(choiceimage))
        Me.Panel_Images = New System.Windows.Forms.Panel()
        Me.BtnLoadImage = New System.Windows.Forms.Button()
        Me.p_supp = New System.Windows.Forms.PictureBox()
        CType(Me.p_supp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel_Images
        '
        Me.Panel_Images.AutoScroll = True
        Me.Panel_Images.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Images.Location = New System.Drawing.Point(12, 12)
        Me.Panel_Images.Name = "Panel_Images"
        Me.Panel_Images.Size = New System.Drawing.Size(563, 374)
        Me.Panel_Images.TabIndex = 0
        '
        'BtnLoadImage
        '
        Me.BtnLoadImage.Location = New System.Drawing.Point(415, 392)
        Me.BtnLoadImage.Name = "BtnLoadImage"
        Me.BtnLoadImage.Size = New System.Drawing.Size(160, 23)
        Me.BtnLoadImage.TabIndex = 1
        Me.BtnLoadImage.Text = "Upload image ..."
        Me.BtnLoadImage.UseVisualStyleBackColor = True
        '
        'p_supp
        '
        Me.p_supp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.p_supp.Image = CType(resources.GetObject("p_supp.Image"), System.Drawing.Image)
        Me.p_supp.Location = New System.Drawing.Point(12, 399)
        Me.p_supp.Name = "p_supp"
        Me.p_supp.Size = New System.Drawing.Size(18, 16)
        Me.p_supp.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.p_supp.TabIndex = 28
        Me.p_supp.TabStop = False
        Me.p_supp.Visible = False
        '
        'choiceimage
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(587, 420)
        Me.Controls.Add(Me.p_supp)
        Me.Controls.Add(Me.BtnLoadImage)
        Me.Controls.Add(Me.Panel_Images)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "choiceimage"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Chose an image"
        Me.TopMost = True
        CType(Me.p_supp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel_Images As System.Windows.Forms.Panel
    Friend WithEvents BtnLoadImage As System.Windows.Forms.Button
    Friend WithEvents p_supp As System.Windows.Forms.PictureBox
End Class
