<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormP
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormP))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.PanelAddTool = New System.Windows.Forms.Panel()
        Me.Add_Op = New System.Windows.Forms.Button()
        Me.ChoixTitre = New System.Windows.Forms.ComboBox()
        Me.LabelAddTools = New System.Windows.Forms.Label()
        Me.InfosTools = New System.Windows.Forms.GroupBox()
        Me.BtnAnnuler = New System.Windows.Forms.Button()
        Me.ComboImages = New System.Windows.Forms.ComboBox()
        Me.tool_vue = New System.Windows.Forms.PictureBox()
        Me.Ntool = New System.Windows.Forms.Label()
        Me.BtnSaveTool = New System.Windows.Forms.Button()
        Me.PosteGroupe = New System.Windows.Forms.TextBox()
        Me.TypeOutil = New System.Windows.Forms.TextBox()
        Me.LabelTypeOutil = New System.Windows.Forms.Label()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.LabelType = New System.Windows.Forms.Label()
        Me.longueur = New System.Windows.Forms.NumericUpDown()
        Me.diametre = New System.Windows.Forms.NumericUpDown()
        Me.LabelComment = New System.Windows.Forms.Label()
        Me.commentaire = New System.Windows.Forms.TextBox()
        Me.LabelDiametre = New System.Windows.Forms.Label()
        Me.titre = New System.Windows.Forms.TextBox()
        Me.LabelTitre = New System.Windows.Forms.Label()
        Me.LabelLongueurUtile = New System.Windows.Forms.Label()
        Me.Mtool = New System.Windows.Forms.Label()
        Me.GroupBoxMatiereTool = New System.Windows.Forms.GroupBox()
        Me.ChoixMat0 = New System.Windows.Forms.RadioButton()
        Me.NbDents = New System.Windows.Forms.NumericUpDown()
        Me.ChoixMat2 = New System.Windows.Forms.RadioButton()
        Me.ChoixMat3 = New System.Windows.Forms.RadioButton()
        Me.AvanceParDent = New System.Windows.Forms.NumericUpDown()
        Me.ChoixMat1 = New System.Windows.Forms.RadioButton()
        Me.LabelNbDents = New System.Windows.Forms.Label()
        Me.LabelAvanceParDent = New System.Windows.Forms.Label()
        Me.LifeTool = New System.Windows.Forms.GroupBox()
        Me.DateAchat = New System.Windows.Forms.DateTimePicker()
        Me.ListTools = New System.Windows.Forms.GroupBox()
        Me.BtnAddToolExist = New System.Windows.Forms.Button()
        Me.ComboGroupe = New System.Windows.Forms.ComboBox()
        Me.BtnAddGroupe = New System.Windows.Forms.Button()
        Me.BtnEditGroupe = New System.Windows.Forms.Button()
        Me.Labelversion = New System.Windows.Forms.Label()
        Me.DataGridTools = New System.Windows.Forms.DataGridView()
        Me.Titre_tool = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.type_tool = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LabelAfficher = New System.Windows.Forms.Label()
        Me.CalculCoupe = New System.Windows.Forms.GroupBox()
        Me.PanelTurn = New System.Windows.Forms.Panel()
        Me.NumericDiaT = New System.Windows.Forms.NumericUpDown()
        Me.LabelPourUnDiametreDe = New System.Windows.Forms.Label()
        Me.AvaT = New System.Windows.Forms.TextBox()
        Me.LabelAvanceF2 = New System.Windows.Forms.Label()
        Me.RotG97 = New System.Windows.Forms.TextBox()
        Me.RotG96 = New System.Windows.Forms.TextBox()
        Me.LabelRotationG96 = New System.Windows.Forms.Label()
        Me.LabelRotationG97 = New System.Windows.Forms.Label()
        Me.PanelMilling = New System.Windows.Forms.Panel()
        Me.AvaF = New System.Windows.Forms.TextBox()
        Me.RotF = New System.Windows.Forms.TextBox()
        Me.LabelRotationN = New System.Windows.Forms.Label()
        Me.LabelAvanceF = New System.Windows.Forms.Label()
        Me.BtnVC = New System.Windows.Forms.Button()
        Me.listeVC = New System.Windows.Forms.ComboBox()
        Me.LabelMateriauUsine = New System.Windows.Forms.Label()
        Me.TimerEfface = New System.Windows.Forms.Timer(Me.components)
        Me.iml = New System.Windows.Forms.ImageList(Me.components)
        Me.PanelHelp = New System.Windows.Forms.Panel()
        Me.LabelH1R = New System.Windows.Forms.Label()
        Me.LabelH2L = New System.Windows.Forms.Label()
        Me.HelpH1R = New System.Windows.Forms.PictureBox()
        Me.HelpH2L = New System.Windows.Forms.PictureBox()
        Me.logo = New System.Windows.Forms.PictureBox()
        Me.ContextMenuTools = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ImprimerCetteListeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DébloquerLeLogicielToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InfosSurLaDernièreVersionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptionsTool = New System.Windows.Forms.ToolStripMenuItem()
        Me.LangagesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AideToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Cmenu = New System.Windows.Forms.Label()
        Me.PrintListe = New System.Drawing.Printing.PrintDocument()
        Me.PrintPreviewListe = New System.Windows.Forms.PrintPreviewDialog()
        Me.LabelMODEDEMO = New System.Windows.Forms.Label()
        Me.Helpcnc = New System.Windows.Forms.HelpProvider()
        Me.TimerVC = New System.Windows.Forms.Timer(Me.components)
        Me.PanelAddTool.SuspendLayout()
        Me.InfosTools.SuspendLayout()
        CType(Me.tool_vue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.longueur, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.diametre, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxMatiereTool.SuspendLayout()
        CType(Me.NbDents, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AvanceParDent, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LifeTool.SuspendLayout()
        Me.ListTools.SuspendLayout()
        CType(Me.DataGridTools, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CalculCoupe.SuspendLayout()
        Me.PanelTurn.SuspendLayout()
        CType(Me.NumericDiaT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelMilling.SuspendLayout()
        Me.PanelHelp.SuspendLayout()
        CType(Me.HelpH1R, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HelpH2L, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.logo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuTools.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelAddTool
        '
        Me.PanelAddTool.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelAddTool.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelAddTool.Controls.Add(Me.Add_Op)
        Me.PanelAddTool.Controls.Add(Me.ChoixTitre)
        Me.PanelAddTool.Controls.Add(Me.LabelAddTools)
        Me.PanelAddTool.Location = New System.Drawing.Point(438, 8)
        Me.PanelAddTool.Name = "PanelAddTool"
        Me.PanelAddTool.Size = New System.Drawing.Size(517, 47)
        Me.PanelAddTool.TabIndex = 2
        '
        'Add_Op
        '
        Me.Add_Op.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Add_Op.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.Add_Op.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Add_Op.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Add_Op.Image = CType(resources.GetObject("Add_Op.Image"), System.Drawing.Image)
        Me.Add_Op.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Add_Op.Location = New System.Drawing.Point(477, 9)
        Me.Add_Op.Name = "Add_Op"
        Me.Add_Op.Size = New System.Drawing.Size(30, 29)
        Me.Add_Op.TabIndex = 54
        Me.Add_Op.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Add_Op.UseVisualStyleBackColor = False
        '
        'ChoixTitre
        '
        Me.ChoixTitre.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.ChoixTitre.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ChoixTitre.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChoixTitre.FormattingEnabled = True
        Me.ChoixTitre.Items.AddRange(New Object() {"Foret à pointer", "Foret Diamètre 10", "Foret Diamètre 12", "Foret Diamètre 14", "Foret Diamètre 16", "Foret Diamètre 3.3", "Foret Diamètre 6", "Foret Diamètre 8", "Fraise Diamètre 10", "Fraise Diamètre 12", "Fraise Diamètre 14", "Fraise Diamètre 16", "Fraise Diamètre 8", "Outil à Gorge extérieur", "Outil à Gorge intérieur", "Outil alésage tournage", "Outil Couteau", "Outil Filetage extérieur", "Outil Filetage intérieur", "Tourteau Diamètre 63", "Tourteau Diamètre 80"})
        Me.ChoixTitre.Location = New System.Drawing.Point(204, 10)
        Me.ChoixTitre.Name = "ChoixTitre"
        Me.ChoixTitre.Size = New System.Drawing.Size(268, 26)
        Me.ChoixTitre.Sorted = True
        Me.ChoixTitre.TabIndex = 0
        '
        'LabelAddTools
        '
        Me.LabelAddTools.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelAddTools.Location = New System.Drawing.Point(4, 13)
        Me.LabelAddTools.Name = "LabelAddTools"
        Me.LabelAddTools.Size = New System.Drawing.Size(201, 22)
        Me.LabelAddTools.TabIndex = 2
        Me.LabelAddTools.Text = "Ajout d'un outil :"
        Me.LabelAddTools.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'InfosTools
        '
        Me.InfosTools.Controls.Add(Me.LifeTool)
        Me.InfosTools.Controls.Add(Me.BtnAnnuler)
        Me.InfosTools.Controls.Add(Me.ComboImages)
        Me.InfosTools.Controls.Add(Me.tool_vue)
        Me.InfosTools.Controls.Add(Me.Ntool)
        Me.InfosTools.Controls.Add(Me.BtnSaveTool)
        Me.InfosTools.Controls.Add(Me.PosteGroupe)
        Me.InfosTools.Controls.Add(Me.TypeOutil)
        Me.InfosTools.Controls.Add(Me.LabelTypeOutil)
        Me.InfosTools.Controls.Add(Me.RadioButton3)
        Me.InfosTools.Controls.Add(Me.RadioButton2)
        Me.InfosTools.Controls.Add(Me.RadioButton1)
        Me.InfosTools.Controls.Add(Me.LabelType)
        Me.InfosTools.Controls.Add(Me.longueur)
        Me.InfosTools.Controls.Add(Me.diametre)
        Me.InfosTools.Controls.Add(Me.LabelComment)
        Me.InfosTools.Controls.Add(Me.commentaire)
        Me.InfosTools.Controls.Add(Me.LabelDiametre)
        Me.InfosTools.Controls.Add(Me.titre)
        Me.InfosTools.Controls.Add(Me.LabelTitre)
        Me.InfosTools.Controls.Add(Me.LabelLongueurUtile)
        Me.InfosTools.Controls.Add(Me.Mtool)
        Me.InfosTools.Controls.Add(Me.GroupBoxMatiereTool)
        Me.InfosTools.Enabled = False
        Me.InfosTools.Location = New System.Drawing.Point(394, 71)
        Me.InfosTools.Name = "InfosTools"
        Me.InfosTools.Size = New System.Drawing.Size(377, 369)
        Me.InfosTools.TabIndex = 3
        Me.InfosTools.TabStop = False
        Me.InfosTools.Text = "Informations outil :"
        '
        'BtnAnnuler
        '
        Me.BtnAnnuler.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnAnnuler.Location = New System.Drawing.Point(169, 333)
        Me.BtnAnnuler.Name = "BtnAnnuler"
        Me.BtnAnnuler.Size = New System.Drawing.Size(88, 23)
        Me.BtnAnnuler.TabIndex = 59
        Me.BtnAnnuler.Text = "Annuler"
        Me.BtnAnnuler.UseVisualStyleBackColor = True
        '
        'ComboImages
        '
        Me.ComboImages.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboImages.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboImages.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboImages.FormattingEnabled = True
        Me.ComboImages.Location = New System.Drawing.Point(256, 149)
        Me.ComboImages.Name = "ComboImages"
        Me.ComboImages.Size = New System.Drawing.Size(100, 20)
        Me.ComboImages.TabIndex = 58
        Me.ComboImages.Visible = False
        '
        'tool_vue
        '
        Me.tool_vue.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tool_vue.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tool_vue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tool_vue.Cursor = System.Windows.Forms.Cursors.Hand
        Me.tool_vue.Location = New System.Drawing.Point(256, 58)
        Me.tool_vue.Name = "tool_vue"
        Me.tool_vue.Size = New System.Drawing.Size(100, 100)
        Me.tool_vue.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.tool_vue.TabIndex = 57
        Me.tool_vue.TabStop = False
        '
        'Ntool
        '
        Me.Ntool.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Ntool.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Ntool.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ntool.ForeColor = System.Drawing.Color.Lime
        Me.Ntool.Location = New System.Drawing.Point(246, 10)
        Me.Ntool.Name = "Ntool"
        Me.Ntool.Size = New System.Drawing.Size(126, 20)
        Me.Ntool.TabIndex = 56
        Me.Ntool.Text = "Nouvel outil !"
        Me.Ntool.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Ntool.Visible = False
        '
        'BtnSaveTool
        '
        Me.BtnSaveTool.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnSaveTool.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSaveTool.Location = New System.Drawing.Point(263, 333)
        Me.BtnSaveTool.Name = "BtnSaveTool"
        Me.BtnSaveTool.Size = New System.Drawing.Size(96, 23)
        Me.BtnSaveTool.TabIndex = 55
        Me.BtnSaveTool.Text = "Enregistrer"
        Me.BtnSaveTool.UseVisualStyleBackColor = True
        '
        'PosteGroupe
        '
        Me.PosteGroupe.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PosteGroupe.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PosteGroupe.Location = New System.Drawing.Point(216, 114)
        Me.PosteGroupe.Name = "PosteGroupe"
        Me.PosteGroupe.ReadOnly = True
        Me.PosteGroupe.Size = New System.Drawing.Size(34, 18)
        Me.PosteGroupe.TabIndex = 54
        Me.PosteGroupe.Visible = False
        '
        'TypeOutil
        '
        Me.TypeOutil.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TypeOutil.Location = New System.Drawing.Point(98, 87)
        Me.TypeOutil.Name = "TypeOutil"
        Me.TypeOutil.Size = New System.Drawing.Size(142, 20)
        Me.TypeOutil.TabIndex = 53
        '
        'LabelTypeOutil
        '
        Me.LabelTypeOutil.Location = New System.Drawing.Point(5, 90)
        Me.LabelTypeOutil.Name = "LabelTypeOutil"
        Me.LabelTypeOutil.Size = New System.Drawing.Size(91, 13)
        Me.LabelTypeOutil.TabIndex = 52
        Me.LabelTypeOutil.Text = "Type d'outil :"
        Me.LabelTypeOutil.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(246, 35)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(55, 17)
        Me.RadioButton3.TabIndex = 14
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Text = "Autres"
        Me.RadioButton3.UseVisualStyleBackColor = True
        Me.RadioButton3.Visible = False
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(169, 35)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(71, 17)
        Me.RadioButton2.TabIndex = 13
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "Tournage"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(98, 35)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(65, 17)
        Me.RadioButton1.TabIndex = 12
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Fraisage"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'LabelType
        '
        Me.LabelType.Location = New System.Drawing.Point(34, 35)
        Me.LabelType.Name = "LabelType"
        Me.LabelType.Size = New System.Drawing.Size(58, 13)
        Me.LabelType.TabIndex = 11
        Me.LabelType.Text = "Type :"
        Me.LabelType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'longueur
        '
        Me.longueur.Location = New System.Drawing.Point(98, 114)
        Me.longueur.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.longueur.Name = "longueur"
        Me.longueur.Size = New System.Drawing.Size(102, 20)
        Me.longueur.TabIndex = 10
        Me.longueur.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'diametre
        '
        Me.diametre.DecimalPlaces = 2
        Me.diametre.Location = New System.Drawing.Point(98, 142)
        Me.diametre.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.diametre.Name = "diametre"
        Me.diametre.Size = New System.Drawing.Size(102, 20)
        Me.diametre.TabIndex = 8
        Me.diametre.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelComment
        '
        Me.LabelComment.Location = New System.Drawing.Point(6, 178)
        Me.LabelComment.Name = "LabelComment"
        Me.LabelComment.Size = New System.Drawing.Size(87, 13)
        Me.LabelComment.TabIndex = 5
        Me.LabelComment.Text = "Commentaire :"
        Me.LabelComment.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'commentaire
        '
        Me.commentaire.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.commentaire.Location = New System.Drawing.Point(98, 175)
        Me.commentaire.Multiline = True
        Me.commentaire.Name = "commentaire"
        Me.commentaire.Size = New System.Drawing.Size(261, 32)
        Me.commentaire.TabIndex = 6
        Me.commentaire.Text = "d"
        '
        'LabelDiametre
        '
        Me.LabelDiametre.Location = New System.Drawing.Point(22, 145)
        Me.LabelDiametre.Name = "LabelDiametre"
        Me.LabelDiametre.Size = New System.Drawing.Size(74, 13)
        Me.LabelDiametre.TabIndex = 4
        Me.LabelDiametre.Text = "Diametre :"
        Me.LabelDiametre.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'titre
        '
        Me.titre.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.titre.Location = New System.Drawing.Point(98, 58)
        Me.titre.Name = "titre"
        Me.titre.Size = New System.Drawing.Size(142, 20)
        Me.titre.TabIndex = 1
        '
        'LabelTitre
        '
        Me.LabelTitre.Location = New System.Drawing.Point(31, 62)
        Me.LabelTitre.Name = "LabelTitre"
        Me.LabelTitre.Size = New System.Drawing.Size(63, 13)
        Me.LabelTitre.TabIndex = 0
        Me.LabelTitre.Text = "Titre :"
        Me.LabelTitre.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelLongueurUtile
        '
        Me.LabelLongueurUtile.Location = New System.Drawing.Point(6, 118)
        Me.LabelLongueurUtile.Name = "LabelLongueurUtile"
        Me.LabelLongueurUtile.Size = New System.Drawing.Size(89, 13)
        Me.LabelLongueurUtile.TabIndex = 9
        Me.LabelLongueurUtile.Text = "Longueur utile :"
        Me.LabelLongueurUtile.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Mtool
        '
        Me.Mtool.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Mtool.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Mtool.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Mtool.ForeColor = System.Drawing.Color.Yellow
        Me.Mtool.Location = New System.Drawing.Point(202, 10)
        Me.Mtool.Name = "Mtool"
        Me.Mtool.Size = New System.Drawing.Size(170, 20)
        Me.Mtool.TabIndex = 60
        Me.Mtool.Text = "Edition d'un outil"
        Me.Mtool.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Mtool.Visible = False
        '
        'GroupBoxMatiereTool
        '
        Me.GroupBoxMatiereTool.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxMatiereTool.Controls.Add(Me.ChoixMat0)
        Me.GroupBoxMatiereTool.Controls.Add(Me.NbDents)
        Me.GroupBoxMatiereTool.Controls.Add(Me.ChoixMat2)
        Me.GroupBoxMatiereTool.Controls.Add(Me.ChoixMat3)
        Me.GroupBoxMatiereTool.Controls.Add(Me.AvanceParDent)
        Me.GroupBoxMatiereTool.Controls.Add(Me.ChoixMat1)
        Me.GroupBoxMatiereTool.Controls.Add(Me.LabelNbDents)
        Me.GroupBoxMatiereTool.Controls.Add(Me.LabelAvanceParDent)
        Me.GroupBoxMatiereTool.Location = New System.Drawing.Point(17, 213)
        Me.GroupBoxMatiereTool.Name = "GroupBoxMatiereTool"
        Me.GroupBoxMatiereTool.Size = New System.Drawing.Size(342, 94)
        Me.GroupBoxMatiereTool.TabIndex = 51
        Me.GroupBoxMatiereTool.TabStop = False
        Me.GroupBoxMatiereTool.Text = "Utilisation générale"
        '
        'ChoixMat0
        '
        Me.ChoixMat0.AutoSize = True
        Me.ChoixMat0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChoixMat0.Location = New System.Drawing.Point(27, 19)
        Me.ChoixMat0.Name = "ChoixMat0"
        Me.ChoixMat0.Size = New System.Drawing.Size(122, 17)
        Me.ChoixMat0.TabIndex = 45
        Me.ChoixMat0.TabStop = True
        Me.ChoixMat0.Text = "CARBURE ébauche"
        Me.ChoixMat0.UseVisualStyleBackColor = True
        '
        'NbDents
        '
        Me.NbDents.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NbDents.Location = New System.Drawing.Point(281, 65)
        Me.NbDents.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.NbDents.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NbDents.Name = "NbDents"
        Me.NbDents.Size = New System.Drawing.Size(54, 20)
        Me.NbDents.TabIndex = 47
        Me.NbDents.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NbDents.Value = New Decimal(New Integer() {4, 0, 0, 0})
        '
        'ChoixMat2
        '
        Me.ChoixMat2.AutoSize = True
        Me.ChoixMat2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChoixMat2.Location = New System.Drawing.Point(27, 42)
        Me.ChoixMat2.Name = "ChoixMat2"
        Me.ChoixMat2.Size = New System.Drawing.Size(92, 17)
        Me.ChoixMat2.TabIndex = 43
        Me.ChoixMat2.TabStop = True
        Me.ChoixMat2.Text = "ARS ébauche"
        Me.ChoixMat2.UseVisualStyleBackColor = True
        '
        'ChoixMat3
        '
        Me.ChoixMat3.AutoSize = True
        Me.ChoixMat3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChoixMat3.Location = New System.Drawing.Point(180, 42)
        Me.ChoixMat3.Name = "ChoixMat3"
        Me.ChoixMat3.Size = New System.Drawing.Size(83, 17)
        Me.ChoixMat3.TabIndex = 44
        Me.ChoixMat3.TabStop = True
        Me.ChoixMat3.Text = "ARS Finition"
        Me.ChoixMat3.UseVisualStyleBackColor = True
        '
        'AvanceParDent
        '
        Me.AvanceParDent.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.AvanceParDent.DecimalPlaces = 2
        Me.AvanceParDent.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.AvanceParDent.Location = New System.Drawing.Point(125, 65)
        Me.AvanceParDent.Maximum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.AvanceParDent.Name = "AvanceParDent"
        Me.AvanceParDent.Size = New System.Drawing.Size(60, 20)
        Me.AvanceParDent.TabIndex = 49
        Me.AvanceParDent.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.AvanceParDent.Value = New Decimal(New Integer() {15, 0, 0, 131072})
        '
        'ChoixMat1
        '
        Me.ChoixMat1.AutoSize = True
        Me.ChoixMat1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChoixMat1.Location = New System.Drawing.Point(180, 19)
        Me.ChoixMat1.Name = "ChoixMat1"
        Me.ChoixMat1.Size = New System.Drawing.Size(113, 17)
        Me.ChoixMat1.TabIndex = 46
        Me.ChoixMat1.TabStop = True
        Me.ChoixMat1.Text = "CARBURE Finition"
        Me.ChoixMat1.UseVisualStyleBackColor = True
        '
        'LabelNbDents
        '
        Me.LabelNbDents.Location = New System.Drawing.Point(189, 69)
        Me.LabelNbDents.Name = "LabelNbDents"
        Me.LabelNbDents.Size = New System.Drawing.Size(91, 13)
        Me.LabelNbDents.TabIndex = 48
        Me.LabelNbDents.Text = "Nombre de dents"
        '
        'LabelAvanceParDent
        '
        Me.LabelAvanceParDent.Location = New System.Drawing.Point(6, 69)
        Me.LabelAvanceParDent.Name = "LabelAvanceParDent"
        Me.LabelAvanceParDent.Size = New System.Drawing.Size(121, 13)
        Me.LabelAvanceParDent.TabIndex = 50
        Me.LabelAvanceParDent.Text = "Avance par dent"
        '
        'LifeTool
        '
        Me.LifeTool.Controls.Add(Me.DateAchat)
        Me.LifeTool.Location = New System.Drawing.Point(18, 312)
        Me.LifeTool.Name = "LifeTool"
        Me.LifeTool.Size = New System.Drawing.Size(341, 45)
        Me.LifeTool.TabIndex = 61
        Me.LifeTool.TabStop = False
        Me.LifeTool.Text = "Durée de vie de l'outil"
        Me.LifeTool.Visible = False
        '
        'DateAchat
        '
        Me.DateAchat.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateAchat.Location = New System.Drawing.Point(45, 19)
        Me.DateAchat.Name = "DateAchat"
        Me.DateAchat.Size = New System.Drawing.Size(103, 20)
        Me.DateAchat.TabIndex = 0
        '
        'ListTools
        '
        Me.ListTools.Controls.Add(Me.BtnAddToolExist)
        Me.ListTools.Controls.Add(Me.ComboGroupe)
        Me.ListTools.Controls.Add(Me.BtnAddGroupe)
        Me.ListTools.Controls.Add(Me.BtnEditGroupe)
        Me.ListTools.Controls.Add(Me.Labelversion)
        Me.ListTools.Controls.Add(Me.DataGridTools)
        Me.ListTools.Controls.Add(Me.LabelAfficher)
        Me.ListTools.Location = New System.Drawing.Point(3, 67)
        Me.ListTools.Name = "ListTools"
        Me.ListTools.Size = New System.Drawing.Size(385, 532)
        Me.ListTools.TabIndex = 4
        Me.ListTools.TabStop = False
        Me.ListTools.Text = "Liste des outils de coupe"
        '
        'BtnAddToolExist
        '
        Me.BtnAddToolExist.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnAddToolExist.Image = CType(resources.GetObject("BtnAddToolExist.Image"), System.Drawing.Image)
        Me.BtnAddToolExist.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnAddToolExist.Location = New System.Drawing.Point(134, 499)
        Me.BtnAddToolExist.Name = "BtnAddToolExist"
        Me.BtnAddToolExist.Size = New System.Drawing.Size(246, 27)
        Me.BtnAddToolExist.TabIndex = 54
        Me.BtnAddToolExist.Text = "Ajouter des outils existants à cette liste"
        Me.BtnAddToolExist.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnAddToolExist.UseVisualStyleBackColor = True
        '
        'ComboGroupe
        '
        Me.ComboGroupe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ComboGroupe.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboGroupe.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboGroupe.FormattingEnabled = True
        Me.ComboGroupe.Location = New System.Drawing.Point(103, 20)
        Me.ComboGroupe.Name = "ComboGroupe"
        Me.ComboGroupe.Size = New System.Drawing.Size(212, 24)
        Me.ComboGroupe.TabIndex = 6
        '
        'BtnAddGroupe
        '
        Me.BtnAddGroupe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnAddGroupe.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.BtnAddGroupe.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnAddGroupe.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnAddGroupe.Image = CType(resources.GetObject("BtnAddGroupe.Image"), System.Drawing.Image)
        Me.BtnAddGroupe.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.BtnAddGroupe.Location = New System.Drawing.Point(350, 17)
        Me.BtnAddGroupe.Name = "BtnAddGroupe"
        Me.BtnAddGroupe.Size = New System.Drawing.Size(30, 29)
        Me.BtnAddGroupe.TabIndex = 53
        Me.BtnAddGroupe.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.BtnAddGroupe.UseVisualStyleBackColor = False
        '
        'BtnEditGroupe
        '
        Me.BtnEditGroupe.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnEditGroupe.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BtnEditGroupe.Image = CType(resources.GetObject("BtnEditGroupe.Image"), System.Drawing.Image)
        Me.BtnEditGroupe.Location = New System.Drawing.Point(318, 17)
        Me.BtnEditGroupe.Name = "BtnEditGroupe"
        Me.BtnEditGroupe.Size = New System.Drawing.Size(29, 29)
        Me.BtnEditGroupe.TabIndex = 9
        Me.BtnEditGroupe.UseVisualStyleBackColor = True
        '
        'Labelversion
        '
        Me.Labelversion.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Labelversion.AutoSize = True
        Me.Labelversion.Location = New System.Drawing.Point(10, 510)
        Me.Labelversion.Name = "Labelversion"
        Me.Labelversion.Size = New System.Drawing.Size(103, 13)
        Me.Labelversion.TabIndex = 11
        Me.Labelversion.Text = "Version 02/02/2013"
        '
        'DataGridTools
        '
        Me.DataGridTools.AllowUserToAddRows = False
        Me.DataGridTools.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridTools.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridTools.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DataGridTools.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridTools.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Titre_tool, Me.type_tool})
        Me.DataGridTools.Cursor = System.Windows.Forms.Cursors.Hand
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridTools.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridTools.Location = New System.Drawing.Point(9, 55)
        Me.DataGridTools.Name = "DataGridTools"
        Me.DataGridTools.RowHeadersVisible = False
        Me.DataGridTools.RowTemplate.Height = 35
        Me.DataGridTools.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridTools.Size = New System.Drawing.Size(314, 311)
        Me.DataGridTools.TabIndex = 8
        '
        'Titre_tool
        '
        Me.Titre_tool.HeaderText = "Title"
        Me.Titre_tool.Name = "Titre_tool"
        Me.Titre_tool.ReadOnly = True
        '
        'type_tool
        '
        Me.type_tool.HeaderText = "Type"
        Me.type_tool.Name = "type_tool"
        Me.type_tool.ReadOnly = True
        '
        'LabelAfficher
        '
        Me.LabelAfficher.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelAfficher.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelAfficher.Location = New System.Drawing.Point(9, 22)
        Me.LabelAfficher.Name = "LabelAfficher"
        Me.LabelAfficher.Size = New System.Drawing.Size(91, 21)
        Me.LabelAfficher.TabIndex = 7
        Me.LabelAfficher.Text = "Afficher :"
        Me.LabelAfficher.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CalculCoupe
        '
        Me.CalculCoupe.Controls.Add(Me.PanelTurn)
        Me.CalculCoupe.Controls.Add(Me.PanelMilling)
        Me.CalculCoupe.Controls.Add(Me.BtnVC)
        Me.CalculCoupe.Controls.Add(Me.listeVC)
        Me.CalculCoupe.Controls.Add(Me.LabelMateriauUsine)
        Me.CalculCoupe.Location = New System.Drawing.Point(394, 436)
        Me.CalculCoupe.Name = "CalculCoupe"
        Me.CalculCoupe.Size = New System.Drawing.Size(377, 241)
        Me.CalculCoupe.TabIndex = 5
        Me.CalculCoupe.TabStop = False
        Me.CalculCoupe.Text = "Calcul vitesses de coupe :"
        '
        'PanelTurn
        '
        Me.PanelTurn.Controls.Add(Me.NumericDiaT)
        Me.PanelTurn.Controls.Add(Me.LabelPourUnDiametreDe)
        Me.PanelTurn.Controls.Add(Me.AvaT)
        Me.PanelTurn.Controls.Add(Me.LabelAvanceF2)
        Me.PanelTurn.Controls.Add(Me.RotG97)
        Me.PanelTurn.Controls.Add(Me.RotG96)
        Me.PanelTurn.Controls.Add(Me.LabelRotationG96)
        Me.PanelTurn.Controls.Add(Me.LabelRotationG97)
        Me.PanelTurn.Location = New System.Drawing.Point(17, 144)
        Me.PanelTurn.Name = "PanelTurn"
        Me.PanelTurn.Size = New System.Drawing.Size(354, 95)
        Me.PanelTurn.TabIndex = 11
        Me.PanelTurn.Visible = False
        '
        'NumericDiaT
        '
        Me.NumericDiaT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.NumericDiaT.Location = New System.Drawing.Point(290, 40)
        Me.NumericDiaT.Maximum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.NumericDiaT.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericDiaT.Name = "NumericDiaT"
        Me.NumericDiaT.Size = New System.Drawing.Size(58, 20)
        Me.NumericDiaT.TabIndex = 48
        Me.NumericDiaT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.NumericDiaT.Value = New Decimal(New Integer() {80, 0, 0, 0})
        '
        'LabelPourUnDiametreDe
        '
        Me.LabelPourUnDiametreDe.Location = New System.Drawing.Point(185, 43)
        Me.LabelPourUnDiametreDe.Name = "LabelPourUnDiametreDe"
        Me.LabelPourUnDiametreDe.Size = New System.Drawing.Size(108, 17)
        Me.LabelPourUnDiametreDe.TabIndex = 15
        Me.LabelPourUnDiametreDe.Text = "Pour un diametre de  :"
        Me.LabelPourUnDiametreDe.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'AvaT
        '
        Me.AvaT.Location = New System.Drawing.Point(106, 65)
        Me.AvaT.Name = "AvaT"
        Me.AvaT.Size = New System.Drawing.Size(98, 20)
        Me.AvaT.TabIndex = 14
        '
        'LabelAvanceF2
        '
        Me.LabelAvanceF2.Location = New System.Drawing.Point(33, 65)
        Me.LabelAvanceF2.Name = "LabelAvanceF2"
        Me.LabelAvanceF2.Size = New System.Drawing.Size(68, 17)
        Me.LabelAvanceF2.TabIndex = 13
        Me.LabelAvanceF2.Text = "Avance F :"
        Me.LabelAvanceF2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'RotG97
        '
        Me.RotG97.Location = New System.Drawing.Point(106, 39)
        Me.RotG97.Name = "RotG97"
        Me.RotG97.Size = New System.Drawing.Size(77, 20)
        Me.RotG97.TabIndex = 12
        '
        'RotG96
        '
        Me.RotG96.Location = New System.Drawing.Point(106, 13)
        Me.RotG96.Name = "RotG96"
        Me.RotG96.Size = New System.Drawing.Size(77, 20)
        Me.RotG96.TabIndex = 11
        '
        'LabelRotationG96
        '
        Me.LabelRotationG96.Location = New System.Drawing.Point(3, 13)
        Me.LabelRotationG96.Name = "LabelRotationG96"
        Me.LabelRotationG96.Size = New System.Drawing.Size(99, 16)
        Me.LabelRotationG96.TabIndex = 10
        Me.LabelRotationG96.Text = "Rotation N G96 :"
        Me.LabelRotationG96.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelRotationG97
        '
        Me.LabelRotationG97.Location = New System.Drawing.Point(6, 39)
        Me.LabelRotationG97.Name = "LabelRotationG97"
        Me.LabelRotationG97.Size = New System.Drawing.Size(96, 17)
        Me.LabelRotationG97.TabIndex = 9
        Me.LabelRotationG97.Text = "Rotation N G97 :"
        Me.LabelRotationG97.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PanelMilling
        '
        Me.PanelMilling.Controls.Add(Me.AvaF)
        Me.PanelMilling.Controls.Add(Me.RotF)
        Me.PanelMilling.Controls.Add(Me.LabelRotationN)
        Me.PanelMilling.Controls.Add(Me.LabelAvanceF)
        Me.PanelMilling.Location = New System.Drawing.Point(17, 67)
        Me.PanelMilling.Name = "PanelMilling"
        Me.PanelMilling.Size = New System.Drawing.Size(200, 71)
        Me.PanelMilling.TabIndex = 10
        Me.PanelMilling.Visible = False
        '
        'AvaF
        '
        Me.AvaF.Location = New System.Drawing.Point(85, 39)
        Me.AvaF.Name = "AvaF"
        Me.AvaF.Size = New System.Drawing.Size(98, 20)
        Me.AvaF.TabIndex = 12
        '
        'RotF
        '
        Me.RotF.Location = New System.Drawing.Point(85, 13)
        Me.RotF.Name = "RotF"
        Me.RotF.Size = New System.Drawing.Size(98, 20)
        Me.RotF.TabIndex = 11
        '
        'LabelRotationN
        '
        Me.LabelRotationN.Location = New System.Drawing.Point(9, 15)
        Me.LabelRotationN.Name = "LabelRotationN"
        Me.LabelRotationN.Size = New System.Drawing.Size(72, 16)
        Me.LabelRotationN.TabIndex = 10
        Me.LabelRotationN.Text = "Rotation N :"
        Me.LabelRotationN.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LabelAvanceF
        '
        Me.LabelAvanceF.Location = New System.Drawing.Point(8, 40)
        Me.LabelAvanceF.Name = "LabelAvanceF"
        Me.LabelAvanceF.Size = New System.Drawing.Size(71, 17)
        Me.LabelAvanceF.TabIndex = 9
        Me.LabelAvanceF.Text = "Avance F :"
        Me.LabelAvanceF.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BtnVC
        '
        Me.BtnVC.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnVC.Location = New System.Drawing.Point(220, 39)
        Me.BtnVC.Name = "BtnVC"
        Me.BtnVC.Size = New System.Drawing.Size(151, 23)
        Me.BtnVC.TabIndex = 8
        Me.BtnVC.Text = "Régler les vitesses de coupe"
        Me.BtnVC.UseVisualStyleBackColor = True
        '
        'listeVC
        '
        Me.listeVC.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.listeVC.Location = New System.Drawing.Point(15, 41)
        Me.listeVC.Name = "listeVC"
        Me.listeVC.Size = New System.Drawing.Size(200, 21)
        Me.listeVC.TabIndex = 6
        '
        'LabelMateriauUsine
        '
        Me.LabelMateriauUsine.AutoSize = True
        Me.LabelMateriauUsine.Location = New System.Drawing.Point(15, 23)
        Me.LabelMateriauUsine.Name = "LabelMateriauUsine"
        Me.LabelMateriauUsine.Size = New System.Drawing.Size(82, 13)
        Me.LabelMateriauUsine.TabIndex = 7
        Me.LabelMateriauUsine.Text = "Matériau usiné :"
        '
        'TimerEfface
        '
        Me.TimerEfface.Interval = 10000
        '
        'iml
        '
        Me.iml.ImageStream = CType(resources.GetObject("iml.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.iml.TransparentColor = System.Drawing.Color.Transparent
        Me.iml.Images.SetKeyName(0, "cancel.png")
        Me.iml.Images.SetKeyName(1, "clipboard_gray.png")
        Me.iml.Images.SetKeyName(2, "clipboard.png")
        Me.iml.Images.SetKeyName(3, "wrench.png")
        '
        'PanelHelp
        '
        Me.PanelHelp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelHelp.Controls.Add(Me.LabelH1R)
        Me.PanelHelp.Controls.Add(Me.LabelH2L)
        Me.PanelHelp.Controls.Add(Me.HelpH1R)
        Me.PanelHelp.Controls.Add(Me.HelpH2L)
        Me.PanelHelp.Location = New System.Drawing.Point(777, 87)
        Me.PanelHelp.Name = "PanelHelp"
        Me.PanelHelp.Size = New System.Drawing.Size(454, 409)
        Me.PanelHelp.TabIndex = 6
        '
        'LabelH1R
        '
        Me.LabelH1R.BackColor = System.Drawing.Color.Transparent
        Me.LabelH1R.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelH1R.Location = New System.Drawing.Point(223, 137)
        Me.LabelH1R.Name = "LabelH1R"
        Me.LabelH1R.Size = New System.Drawing.Size(156, 94)
        Me.LabelH1R.TabIndex = 1
        Me.LabelH1R.Text = "Pour ajouter un nouvel outil saisissez le type d'outil puis appuyer sur la croix v" & _
            "erte."
        Me.LabelH1R.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelH2L
        '
        Me.LabelH2L.BackColor = System.Drawing.Color.PowderBlue
        Me.LabelH2L.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelH2L.Location = New System.Drawing.Point(18, 192)
        Me.LabelH2L.Name = "LabelH2L"
        Me.LabelH2L.Size = New System.Drawing.Size(132, 112)
        Me.LabelH2L.TabIndex = 1
        Me.LabelH2L.Text = "Pour créer une liste d'outils appuyer sur la croix verte."
        Me.LabelH2L.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HelpH1R
        '
        Me.HelpH1R.Image = CType(resources.GetObject("HelpH1R.Image"), System.Drawing.Image)
        Me.HelpH1R.Location = New System.Drawing.Point(207, 54)
        Me.HelpH1R.Name = "HelpH1R"
        Me.HelpH1R.Size = New System.Drawing.Size(194, 206)
        Me.HelpH1R.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.HelpH1R.TabIndex = 5
        Me.HelpH1R.TabStop = False
        '
        'HelpH2L
        '
        Me.HelpH2L.Image = CType(resources.GetObject("HelpH2L.Image"), System.Drawing.Image)
        Me.HelpH2L.Location = New System.Drawing.Point(0, 0)
        Me.HelpH2L.Name = "HelpH2L"
        Me.HelpH2L.Size = New System.Drawing.Size(166, 321)
        Me.HelpH2L.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.HelpH2L.TabIndex = 4
        Me.HelpH2L.TabStop = False
        '
        'logo
        '
        Me.logo.Image = CType(resources.GetObject("logo.Image"), System.Drawing.Image)
        Me.logo.Location = New System.Drawing.Point(3, 0)
        Me.logo.Name = "logo"
        Me.logo.Size = New System.Drawing.Size(178, 63)
        Me.logo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.logo.TabIndex = 7
        Me.logo.TabStop = False
        '
        'ContextMenuTools
        '
        Me.ContextMenuTools.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ImprimerCetteListeToolStripMenuItem, Me.DébloquerLeLogicielToolStripMenuItem, Me.InfosSurLaDernièreVersionToolStripMenuItem, Me.OptionsTool, Me.LangagesToolStripMenuItem, Me.AideToolStripMenuItem})
        Me.ContextMenuTools.Name = "ContextMenuTools"
        Me.ContextMenuTools.Size = New System.Drawing.Size(354, 136)
        '
        'ImprimerCetteListeToolStripMenuItem
        '
        Me.ImprimerCetteListeToolStripMenuItem.Image = CType(resources.GetObject("ImprimerCetteListeToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ImprimerCetteListeToolStripMenuItem.Name = "ImprimerCetteListeToolStripMenuItem"
        Me.ImprimerCetteListeToolStripMenuItem.Size = New System.Drawing.Size(353, 22)
        Me.ImprimerCetteListeToolStripMenuItem.Text = "Imprimer cette liste d'outil"
        '
        'DébloquerLeLogicielToolStripMenuItem
        '
        Me.DébloquerLeLogicielToolStripMenuItem.Image = CType(resources.GetObject("DébloquerLeLogicielToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DébloquerLeLogicielToolStripMenuItem.Name = "DébloquerLeLogicielToolStripMenuItem"
        Me.DébloquerLeLogicielToolStripMenuItem.Size = New System.Drawing.Size(353, 22)
        Me.DébloquerLeLogicielToolStripMenuItem.Text = "Débloquer le logiciel complet"
        '
        'InfosSurLaDernièreVersionToolStripMenuItem
        '
        Me.InfosSurLaDernièreVersionToolStripMenuItem.Image = CType(resources.GetObject("InfosSurLaDernièreVersionToolStripMenuItem.Image"), System.Drawing.Image)
        Me.InfosSurLaDernièreVersionToolStripMenuItem.Name = "InfosSurLaDernièreVersionToolStripMenuItem"
        Me.InfosSurLaDernièreVersionToolStripMenuItem.Size = New System.Drawing.Size(353, 22)
        Me.InfosSurLaDernièreVersionToolStripMenuItem.Text = "Infos sur la dernière version sur www.tool-manager.example"
        '
        'OptionsTool
        '
        Me.OptionsTool.Image = CType(resources.GetObject("OptionsTool.Image"), System.Drawing.Image)
        Me.OptionsTool.Name = "OptionsTool"
        Me.OptionsTool.Size = New System.Drawing.Size(353, 22)
        Me.OptionsTool.Text = "Options"
        '
        'LangagesToolStripMenuItem
        '
        Me.LangagesToolStripMenuItem.Image = CType(resources.GetObject("LangagesToolStripMenuItem.Image"), System.Drawing.Image)
        Me.LangagesToolStripMenuItem.Name = "LangagesToolStripMenuItem"
        Me.LangagesToolStripMenuItem.Size = New System.Drawing.Size(353, 22)
        Me.LangagesToolStripMenuItem.Text = "Change  language"
        '
        'AideToolStripMenuItem
        '
        Me.AideToolStripMenuItem.Image = CType(resources.GetObject("AideToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AideToolStripMenuItem.Name = "AideToolStripMenuItem"
        Me.AideToolStripMenuItem.Size = New System.Drawing.Size(353, 22)
        Me.AideToolStripMenuItem.Text = "Aide"
        '
        'Cmenu
        '
        Me.Cmenu.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Cmenu.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Cmenu.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Cmenu.Image = CType(resources.GetObject("Cmenu.Image"), System.Drawing.Image)
        Me.Cmenu.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Cmenu.Location = New System.Drawing.Point(185, 1)
        Me.Cmenu.Name = "Cmenu"
        Me.Cmenu.Padding = New System.Windows.Forms.Padding(5)
        Me.Cmenu.Size = New System.Drawing.Size(66, 25)
        Me.Cmenu.TabIndex = 9
        Me.Cmenu.Text = "Menu"
        Me.Cmenu.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PrintListe
        '
        '
        'PrintPreviewListe
        '
        Me.PrintPreviewListe.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewListe.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewListe.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewListe.Enabled = True
        Me.PrintPreviewListe.Icon = CType(resources.GetObject("PrintPreviewListe.Icon"), System.Drawing.Icon)
        Me.PrintPreviewListe.Name = "PrintPreviewListe"
        Me.PrintPreviewListe.Visible = False
        '
        'LabelMODEDEMO
        '
        Me.LabelMODEDEMO.BackColor = System.Drawing.Color.DimGray
        Me.LabelMODEDEMO.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMODEDEMO.ForeColor = System.Drawing.Color.Orange
        Me.LabelMODEDEMO.Location = New System.Drawing.Point(187, 40)
        Me.LabelMODEDEMO.Name = "LabelMODEDEMO"
        Me.LabelMODEDEMO.Size = New System.Drawing.Size(100, 23)
        Me.LabelMODEDEMO.TabIndex = 10
        Me.LabelMODEDEMO.Text = "MODE LIGHT"
        Me.LabelMODEDEMO.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LabelMODEDEMO.Visible = False
        '
        'Helpcnc
        '
        Me.Helpcnc.HelpNamespace = "C:\Documents and Settings\utilisateur\Mes documents\Visual Studio Projects\SIMUL" & _
            "ATEUR CN\SIMULATEUR CN\bin\help\help.chm"
        '
        'TimerVC
        '
        Me.TimerVC.Enabled = True
        Me.TimerVC.Interval = 1000
        '
        'FormP
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightGray
        Me.ClientSize = New System.Drawing.Size(956, 681)
        Me.Controls.Add(Me.LabelMODEDEMO)
        Me.Controls.Add(Me.Cmenu)
        Me.Controls.Add(Me.PanelHelp)
        Me.Controls.Add(Me.InfosTools)
        Me.Controls.Add(Me.CalculCoupe)
        Me.Controls.Add(Me.ListTools)
        Me.Controls.Add(Me.PanelAddTool)
        Me.Controls.Add(Me.logo)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormP"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = " TOOL CUT MANAGER"
        Me.PanelAddTool.ResumeLayout(False)
        Me.InfosTools.ResumeLayout(False)
        Me.InfosTools.PerformLayout()
        CType(Me.tool_vue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.longueur, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.diametre, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxMatiereTool.ResumeLayout(False)
        Me.GroupBoxMatiereTool.PerformLayout()
        CType(Me.NbDents, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AvanceParDent, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LifeTool.ResumeLayout(False)
        Me.ListTools.ResumeLayout(False)
        Me.ListTools.PerformLayout()
        CType(Me.DataGridTools, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CalculCoupe.ResumeLayout(False)
        Me.CalculCoupe.PerformLayout()
        Me.PanelTurn.ResumeLayout(False)
        Me.PanelTurn.PerformLayout()
        CType(Me.NumericDiaT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelMilling.ResumeLayout(False)
        Me.PanelMilling.PerformLayout()
        Me.PanelHelp.ResumeLayout(False)
        Me.PanelHelp.PerformLayout()
        CType(Me.HelpH1R, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HelpH2L, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.logo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuTools.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PanelAddTool As System.Windows.Forms.Panel
    Friend WithEvents LabelAddTools As System.Windows.Forms.Label
    Friend WithEvents ChoixTitre As System.Windows.Forms.ComboBox
    Friend WithEvents InfosTools As System.Windows.Forms.GroupBox
    Friend WithEvents ListTools As System.Windows.Forms.GroupBox
    Friend WithEvents CalculCoupe As System.Windows.Forms.GroupBox
    Friend WithEvents ComboGroupe As System.Windows.Forms.ComboBox
    Friend WithEvents LabelAfficher As System.Windows.Forms.Label
    Friend WithEvents DataGridTools As System.Windows.Forms.DataGridView
    Friend WithEvents BtnEditGroupe As System.Windows.Forms.Button
    Friend WithEvents titre As System.Windows.Forms.TextBox
    Friend WithEvents LabelTitre As System.Windows.Forms.Label
    Friend WithEvents commentaire As System.Windows.Forms.TextBox
    Friend WithEvents LabelComment As System.Windows.Forms.Label
    Friend WithEvents LabelDiametre As System.Windows.Forms.Label
    Friend WithEvents LabelLongueurUtile As System.Windows.Forms.Label
    Friend WithEvents diametre As System.Windows.Forms.NumericUpDown
    Friend WithEvents longueur As System.Windows.Forms.NumericUpDown
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents LabelType As System.Windows.Forms.Label
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents ChoixMat1 As System.Windows.Forms.RadioButton
    Friend WithEvents ChoixMat0 As System.Windows.Forms.RadioButton
    Friend WithEvents ChoixMat3 As System.Windows.Forms.RadioButton
    Friend WithEvents ChoixMat2 As System.Windows.Forms.RadioButton
    Friend WithEvents NbDents As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelAvanceParDent As System.Windows.Forms.Label
    Friend WithEvents AvanceParDent As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelNbDents As System.Windows.Forms.Label
    Friend WithEvents GroupBoxMatiereTool As System.Windows.Forms.GroupBox
    Friend WithEvents TypeOutil As System.Windows.Forms.TextBox
    Friend WithEvents LabelTypeOutil As System.Windows.Forms.Label
    Friend WithEvents PosteGroupe As System.Windows.Forms.TextBox
    Friend WithEvents BtnSaveTool As System.Windows.Forms.Button
    Friend WithEvents Ntool As System.Windows.Forms.Label
    Friend WithEvents BtnAddGroupe As System.Windows.Forms.Button
    Friend WithEvents Add_Op As System.Windows.Forms.Button
    Friend WithEvents tool_vue As System.Windows.Forms.PictureBox
    Friend WithEvents ComboImages As System.Windows.Forms.ComboBox
    Friend WithEvents TimerEfface As System.Windows.Forms.Timer
    Friend WithEvents BtnAnnuler As System.Windows.Forms.Button
    Friend WithEvents Mtool As System.Windows.Forms.Label
    Friend WithEvents iml As System.Windows.Forms.ImageList
    Friend WithEvents PanelHelp As System.Windows.Forms.Panel
    Friend WithEvents LabelH1R As System.Windows.Forms.Label
    Friend WithEvents LabelH2L As System.Windows.Forms.Label
    Friend WithEvents BtnAddToolExist As System.Windows.Forms.Button
    Friend WithEvents BtnVC As System.Windows.Forms.Button
    Friend WithEvents listeVC As System.Windows.Forms.ComboBox
    Friend WithEvents LabelMateriauUsine As System.Windows.Forms.Label
    Friend WithEvents logo As System.Windows.Forms.PictureBox
    Friend WithEvents PanelMilling As System.Windows.Forms.Panel
    Friend WithEvents LabelRotationN As System.Windows.Forms.Label
    Friend WithEvents LabelAvanceF As System.Windows.Forms.Label
    Friend WithEvents AvaF As System.Windows.Forms.TextBox
    Friend WithEvents RotF As System.Windows.Forms.TextBox
    Friend WithEvents ContextMenuTools As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents PanelTurn As System.Windows.Forms.Panel
    Friend WithEvents AvaT As System.Windows.Forms.TextBox
    Friend WithEvents LabelAvanceF2 As System.Windows.Forms.Label
    Friend WithEvents RotG97 As System.Windows.Forms.TextBox
    Friend WithEvents RotG96 As System.Windows.Forms.TextBox
    Friend WithEvents LabelRotationG96 As System.Windows.Forms.Label
    Friend WithEvents LabelRotationG97 As System.Windows.Forms.Label
    Friend WithEvents NumericDiaT As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelPourUnDiametreDe As System.Windows.Forms.Label
    Friend WithEvents Cmenu As System.Windows.Forms.Label
    Friend WithEvents ImprimerCetteListeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DébloquerLeLogicielToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintListe As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintPreviewListe As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents LabelMODEDEMO As System.Windows.Forms.Label
    Friend WithEvents InfosSurLaDernièreVersionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Labelversion As System.Windows.Forms.Label
    Friend WithEvents AideToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Helpcnc As System.Windows.Forms.HelpProvider
    Friend WithEvents HelpH2L As System.Windows.Forms.PictureBox
    Friend WithEvents HelpH1R As System.Windows.Forms.PictureBox
    Friend WithEvents OptionsTool As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Titre_tool As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents type_tool As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LangagesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TimerVC As System.Windows.Forms.Timer
    Friend WithEvents LifeTool As System.Windows.Forms.GroupBox
    Friend WithEvents DateAchat As System.Windows.Forms.DateTimePicker
End Class
