<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ToolAdd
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
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ToolAdd))
        Me.DataGridTools = New System.Windows.Forms.DataGridView()
        Me.Titre_tool = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.type_tool = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BtnFermer = New System.Windows.Forms.Button()
        Me.iml = New System.Windows.Forms.ImageList(Me.components)
        CType(Me.DataGridTools, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGridTools
        '
        Me.DataGridTools.AllowUserToAddRows = False
        Me.DataGridTools.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridTools.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridTools.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DataGridTools.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridTools.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Titre_tool, Me.type_tool})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridTools.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridTools.Location = New System.Drawing.Point(3, 27)
        Me.DataGridTools.Name = "DataGridTools"
        Me.DataGridTools.RowHeadersVisible = False
        Me.DataGridTools.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridTools.Size = New System.Drawing.Size(410, 407)
        Me.DataGridTools.TabIndex = 9
        '
        'Titre_tool
        '
        Me.Titre_tool.HeaderText = "Titre"
        Me.Titre_tool.Name = "Titre_tool"
        Me.Titre_tool.ReadOnly = True
        '
        'type_tool
        '
        Me.type_tool.HeaderText = "Type"
        Me.type_tool.Name = "type_tool"
        Me.type_tool.ReadOnly = True
        '
        'BtnFermer
        '
        Me.BtnFermer.Location = New System.Drawing.Point(279, 443)
        Me.BtnFermer.Name = "BtnFermer"
        Me.BtnFermer.Size = New System.Drawing.Size(134, 23)
        Me.BtnFermer.TabIndex = 10
        Me.BtnFermer.Text = "Fermer cette fenêtre"
        Me.BtnFermer.UseVisualStyleBackColor = True
        '
        'iml
        '
        Me.iml.ImageStream = CType(resources.GetObject("iml.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.iml.TransparentColor = System.Drawing.Color.Transparent
        Me.iml.Images.SetKeyName(0, "add.png")
        Me.iml.Images.SetKeyName(1, "cancel.png")
        Me.iml.Images.SetKeyName(2, "clipboard_gray.png")
        Me.iml.Images.SetKeyName(3, "clipboard.png")
        Me.iml.Images.SetKeyName(4, "wrench.png")
        '
        'ToolAdd
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(418, 471)
        Me.Controls.Add(Me.BtnFermer)
        Me.Controls.Add(Me.DataGridTools)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ToolAdd"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ajouter des outils existants"
        Me.TopMost = True
        CType(Me.DataGridTools, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DataGridTools As System.Windows.Forms.DataGridView
    Friend WithEvents Titre_tool As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents type_tool As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BtnFermer As System.Windows.Forms.Button
    Friend WithEvents iml As System.Windows.Forms.ImageList
End Class
