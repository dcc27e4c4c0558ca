<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormVCxml
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents listeVC As System.Windows.Forms.ComboBox
    Friend WithEvents LabelCarbEbauche As System.Windows.Forms.Label
    Friend WithEvents LabelCarFin As System.Windows.Forms.Label
    Friend WithEvents LabelARSEbau As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents LabelNameMaterial As System.Windows.Forms.Label
    Friend WithEvents TextVar1 As System.Windows.Forms.TextBox
    Friend WithEvents TextVar2 As System.Windows.Forms.TextBox
    Friend WithEvents TextVar3 As System.Windows.Forms.TextBox
    Friend WithEvents Textnom As System.Windows.Forms.TextBox
    Friend WithEvents BtnSave As System.Windows.Forms.Button
    Friend WithEvents TextVar4 As System.Windows.Forms.TextBox
    Friend WithEvents ButtonClose As System.Windows.Forms.Button
    Friend WithEvents LabelDensite As System.Windows.Forms.Label
    Friend WithEvents TextDensite As System.Windows.Forms.TextBox
    Friend WithEvents LabelARSFinit As System.Windows.Forms.Label

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormVCxml))
        Me.listeVC = New System.Windows.Forms.ComboBox()
        Me.TextVar1 = New System.Windows.Forms.TextBox()
        Me.LabelCarbEbauche = New System.Windows.Forms.Label()
        Me.LabelCarFin = New System.Windows.Forms.Label()
        Me.TextVar2 = New System.Windows.Forms.TextBox()
        Me.LabelARSEbau = New System.Windows.Forms.Label()
        Me.TextVar3 = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TextDensite = New System.Windows.Forms.TextBox()
        Me.LabelDensite = New System.Windows.Forms.Label()
        Me.LabelARSFinit = New System.Windows.Forms.Label()
        Me.TextVar4 = New System.Windows.Forms.TextBox()
        Me.BtnSave = New System.Windows.Forms.Button()
        Me.LabelNameMaterial = New System.Windows.Forms.Label()
        Me.Textnom = New System.Windows.Forms.TextBox()
        Me.ButtonClose = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'listeVC
        '
        Me.listeVC.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.listeVC.Location = New System.Drawing.Point(16, 16)
        Me.listeVC.Name = "listeVC"
        Me.listeVC.Size = New System.Drawing.Size(232, 21)
        Me.listeVC.TabIndex = 0
        '
        'TextVar1
        '
        Me.TextVar1.Location = New System.Drawing.Point(8, 80)
        Me.TextVar1.Name = "TextVar1"
        Me.TextVar1.Size = New System.Drawing.Size(88, 20)
        Me.TextVar1.TabIndex = 1
        Me.TextVar1.Text = "0"
        '
        'LabelCarbEbauche
        '
        Me.LabelCarbEbauche.Location = New System.Drawing.Point(8, 64)
        Me.LabelCarbEbauche.Name = "LabelCarbEbauche"
        Me.LabelCarbEbauche.Size = New System.Drawing.Size(92, 16)
        Me.LabelCarbEbauche.TabIndex = 2
        Me.LabelCarbEbauche.Text = "Carbure rough"
        '
        'LabelCarFin
        '
        Me.LabelCarFin.Location = New System.Drawing.Point(104, 64)
        Me.LabelCarFin.Name = "LabelCarFin"
        Me.LabelCarFin.Size = New System.Drawing.Size(88, 16)
        Me.LabelCarFin.TabIndex = 4
        Me.LabelCarFin.Text = "Carbide Finishing"
        '
        'TextVar2
        '
        Me.TextVar2.Location = New System.Drawing.Point(104, 80)
        Me.TextVar2.Name = "TextVar2"
        Me.TextVar2.Size = New System.Drawing.Size(88, 20)
        Me.TextVar2.TabIndex = 3
        Me.TextVar2.Text = "0"
        '
        'LabelARSEbau
        '
        Me.LabelARSEbau.Location = New System.Drawing.Point(200, 64)
        Me.LabelARSEbau.Name = "LabelARSEbau"
        Me.LabelARSEbau.Size = New System.Drawing.Size(117, 16)
        Me.LabelARSEbau.TabIndex = 6
        Me.LabelARSEbau.Text = "HSS rough"
        '
        'TextVar3
        '
        Me.TextVar3.Location = New System.Drawing.Point(200, 80)
        Me.TextVar3.Name = "TextVar3"
        Me.TextVar3.Size = New System.Drawing.Size(96, 20)
        Me.TextVar3.TabIndex = 5
        Me.TextVar3.Text = "0"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TextDensite)
        Me.GroupBox1.Controls.Add(Me.LabelDensite)
        Me.GroupBox1.Controls.Add(Me.LabelARSFinit)
        Me.GroupBox1.Controls.Add(Me.TextVar4)
        Me.GroupBox1.Controls.Add(Me.BtnSave)
        Me.GroupBox1.Controls.Add(Me.LabelNameMaterial)
        Me.GroupBox1.Controls.Add(Me.Textnom)
        Me.GroupBox1.Controls.Add(Me.LabelCarFin)
        Me.GroupBox1.Controls.Add(Me.LabelARSEbau)
        Me.GroupBox1.Controls.Add(Me.LabelCarbEbauche)
        Me.GroupBox1.Controls.Add(Me.TextVar3)
        Me.GroupBox1.Controls.Add(Me.TextVar1)
        Me.GroupBox1.Controls.Add(Me.TextVar2)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 48)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(424, 151)
        Me.GroupBox1.TabIndex = 7
        Me.GroupBox1.TabStop = False
        '
        'TextDensite
        '
        Me.TextDensite.Location = New System.Drawing.Point(8, 122)
        Me.TextDensite.Name = "TextDensite"
        Me.TextDensite.Size = New System.Drawing.Size(88, 20)
        Me.TextDensite.TabIndex = 13
        Me.TextDensite.Text = "0"
        '
        'LabelDensite
        '
        Me.LabelDensite.Location = New System.Drawing.Point(8, 104)
        Me.LabelDensite.Name = "LabelDensite"
        Me.LabelDensite.Size = New System.Drawing.Size(96, 16)
        Me.LabelDensite.TabIndex = 12
        Me.LabelDensite.Text = "Density Kg/dm3"
        '
        'LabelARSFinit
        '
        Me.LabelARSFinit.Location = New System.Drawing.Point(312, 64)
        Me.LabelARSFinit.Name = "LabelARSFinit"
        Me.LabelARSFinit.Size = New System.Drawing.Size(88, 16)
        Me.LabelARSFinit.TabIndex = 11
        Me.LabelARSFinit.Text = "HSS finish"
        '
        'TextVar4
        '
        Me.TextVar4.Location = New System.Drawing.Point(312, 80)
        Me.TextVar4.Name = "TextVar4"
        Me.TextVar4.Size = New System.Drawing.Size(96, 20)
        Me.TextVar4.TabIndex = 10
        Me.TextVar4.Text = "0"
        '
        'BtnSave
        '
        Me.BtnSave.Location = New System.Drawing.Point(304, 30)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(104, 24)
        Me.BtnSave.TabIndex = 9
        Me.BtnSave.Text = "Save"
        '
        'LabelNameMaterial
        '
        Me.LabelNameMaterial.Location = New System.Drawing.Point(8, 16)
        Me.LabelNameMaterial.Name = "LabelNameMaterial"
        Me.LabelNameMaterial.Size = New System.Drawing.Size(96, 16)
        Me.LabelNameMaterial.TabIndex = 8
        Me.LabelNameMaterial.Text = "Name material"
        '
        'Textnom
        '
        Me.Textnom.Location = New System.Drawing.Point(8, 32)
        Me.Textnom.Name = "Textnom"
        Me.Textnom.Size = New System.Drawing.Size(288, 20)
        Me.Textnom.TabIndex = 7
        Me.Textnom.Text = "0"
        '
        'ButtonClose
        '
        Me.ButtonClose.Location = New System.Drawing.Point(336, 13)
        Me.ButtonClose.Name = "ButtonClose"
        Me.ButtonClose.Size = New System.Drawing.Size(104, 24)
        Me.ButtonClose.TabIndex = 10
        Me.ButtonClose.Text = "Close"
        '
        'FormVCxml
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(448, 211)
        Me.Controls.Add(Me.ButtonClose)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.listeVC)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormVCxml"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Adjust the cutting speed"
        Me.TopMost = True
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
