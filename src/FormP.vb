' Main window of a cutting-tool manager. It loads a tool base through OuvrirBASE and shows its
' tools in DataGridTools, either all at once or filtered and ordered by position for the list
' chosen in ComboGroupe. The tool selected in the grid is edited in the InfosTools panel.
' toolactive is the shared state: grid clicks and new-tool entry point it at a C_TOOL, chargeTool
' copies it into the controls, and the change handlers copy the controls back through
' saveToolConditionnal, guarded by isActiveLoad and iscreate. Cutting-speed rows read from
' datavc.xml into VC_table feed CalculVC, which shows spindle speed and feed for milling or
' turning.
Imports System.IO
Imports System.Xml
Imports System.Drawing.Printing
Imports System.Text
Imports System.Globalization
Imports System.Threading

Public Class FormP

    ''' <summary>
    ''' The C_TOOL whose details fill InfosTools. Control handlers write into it. It is either an
    ''' element of toolbase or, while iscreate is True, a new tool that has not yet been added.
    ''' </summary>
    Friend toolactive As C_TOOL ' variable qui sera l'outil affiché
    ''' <summary>
    ''' Set from toolbase.GetListeByName just before ListeEdit or ToolAdd is opened with this form,
    ''' so those windows find the chosen list here.
    ''' </summary>
    Friend listeactive As C_TOOL 'variable qui contient la liste active
    ''' <summary>
    ''' Holds both tool elements and list elements, told apart by TYPE_ELEMENT; every grid, combo
    ''' and print pass walks it by index.
    ''' </summary>
    Friend toolbase As C_TOOLS 'variable qui contient la base des outils
    ''' <summary>
    ''' ID_STR of the tool whose grid row DeValideGrid keeps selected after each reload.
    ''' </summary>
    Friend id_str_active As String
    ''' <summary>
    ''' Kept as a field, unlike the other columns, so ComboGroupe_SelectedIndexChanged can hide it
    ''' when all tools are shown and show it for a list.
    ''' </summary>
    Friend NumColumn As New DataGridViewTextBoxColumn 'variable qui contient la colonne numero dans la table
    ''' <summary>
    ''' Starts True and only verif_licence turns it off. While True, tool creation stops once
    ''' toolbase holds more than 50 elements, and list creation stops once ComboGroupe has more than
    ''' five entries.
    ''' </summary>
    Friend MODEDEMO As Boolean = True 'mode light
    ''' <summary>
    ''' True while chargeTool pushes a tool's values into the controls, so the change handlers those
    ''' assignments raise do not write half-loaded values back through saveToolConditionnal. It
    ''' starts True, so nothing is written back until a grid click, or the first save of a new tool,
    ''' clears it.
    ''' </summary>
    Friend isActiveLoad As Boolean = True
    ''' <summary>
    ''' Image picker window opened by clicking tool_vue; kept so chargeimage can close it once a
    ''' picture is chosen.
    ''' </summary>
    Friend c_image As choiceimage

    ''' <summary>
    ''' Runs before InitializeComponent, so the culture chosen here is already current while the
    ''' designer code builds the controls.
    ''' </summary>
    Public Sub New()

        ' Called before any use of UserFolder below.
        InitialisePathUser()

        'langue de l'application
        LangageApplication = LireTexte(UserFolder & "\loca.txt")
        ' With no saved choice, the thread's UI culture name is used, e.g. fr-CA, which the checks
        ' below turn into fr-FR.
        If LangageApplication = "" Then LangageApplication = Thread.CurrentThread.CurrentUICulture.ToString

        ' The checks run in order on the updated value. A tag that matches none of them is kept
        ' and saved as it is. A tag holding "de" becomes de-DE, one holding "nl" nl-NL.
        If LangageApplication.IndexOf("fr") <> -1 Then LangageApplication = "fr-FR"
        If LangageApplication.IndexOf("en") <> -1 Then LangageApplication = "en-US"
        If LangageApplication.IndexOf("it") <> -1 Then LangageApplication = "it-IT"
        If LangageApplication.IndexOf("de") <> -1 Then LangageApplication = "de-DE"
        If LangageApplication.IndexOf("nl") <> -1 Then LangageApplication = "nl-NL"
        If LangageApplication.IndexOf("pt") <> -1 Then LangageApplication = "pt-BR"

        ' The normalised tag is written back, so the next start reads it instead of the system
        ' culture.
        SauverTexte(UserFolder & "\loca.txt", LangageApplication)

        ' Both the UI culture and the formatting culture follow the chosen tag, so numbers and
        ' dates also use its conventions.
        Thread.CurrentThread.CurrentUICulture = New CultureInfo(LangageApplication)
        Thread.CurrentThread.CurrentCulture = New CultureInfo(LangageApplication)

        intiBase()

        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Saves the base on every close, then persists the pending image-deletion list before
    ''' attempting the deletions.
    ''' </summary>
    Private Sub FormP_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Lorsque le formulaire est fermé

        'Sauvegarde de la base
        SauvegardeToBASE(toolbase)

        'delete des images temp
        WriteTexte(UserFolder & "\liste.txt", imgsupp)
        ' The list stays in liste.txt; FormP_Load reads it back and calls SuppListeImage again at
        ' the next start.
        SuppListeImage()
    End Sub

    ''' <summary>
    ''' Order matters. toolbase must be open before the grid and combos are built from it. VC_table
    ''' must be filled before listeVC is populated, because selecting its first entry triggers
    ''' CalculVC.
    ''' </summary>
    Private Sub FormP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Assigned before the other set-up calls, so anything they reach through Fgen already sees
        ' this form.
        Fgen = Me 'ON ACCROCHE CE FORM

        ' Checked before translation and layout; it may hide LabelMODEDEMO and the unlock menu
        ' item.
        verif_licence()

        'Traduction des fenetres
        TraductFormP(Me)
        LoadTitresTools(Me)

        'delete des images temp
        imgsupp = LireTexte(UserFolder & "\liste.txt")
        ' Deletes the image files named in the list saved by the previous session, see
        ' FormP_FormClosed.
        SuppListeImage()

        'chargement de la liste d'outil
        Call ListeImage()

        'initialisation des variables du formulaire
        Randomize()
        ' Created before the base is loaded, so CalculVC, triggered by the listeVC selection
        ' below, has a tool to read.
        toolactive = New C_TOOL
        toolbase = OuvrirBASE() 'on ouvre la base
        ' Builds the columns before ChargeListes, because selecting the combo's first entry
        ' reloads the grid into them.
        MiseEnFormeGrille() 'on met en forme la grille
        ChargeListes() 'on charge les listes dans le combobox

        DataGridToolsCharge()

        charge_data_vc(UserFolder & "\datavc.xml")
        chargelistVc()

        ' Lays out the controls for the starting size; later sizes are handled by FormP_Resize.
        resizeElements()

    End Sub

    Private Sub FormP_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize

        resizeElements()

    End Sub

    ''' <summary>
    ''' Sizes the panels from the form size: the tool list takes 60% of the width on the left, and
    ''' the info and calculation panels share the other 40% on the right. Example: Width 1000,
    ''' Height 700 and PanelAddTool.Height 40 give hs 600, ListTools 585 wide, InfosTools 385 wide
    ''' at left 595 and 354 high, and CalculCoupe 234 high.
    ''' </summary>
    Friend Sub resizeElements()

        tool_vue.Width = 100
        tool_vue.Height = 100

        Dim hs As Integer
        ' Vertical room left under PanelAddTool; both columns are sized from it.
        hs = Height - 60 - PanelAddTool.Height

        'LISTE A GAUCHE
        ListTools.Width = Width * 0.6 - 15
        ListTools.Height = hs
        ListTools.Left = 5

        'INFOS ET CALCUL A DROITE
        InfosTools.Width = Width * 0.4 - 15
        InfosTools.Left = 10 + ListTools.Width
        InfosTools.Height = hs * 0.59

        CalculCoupe.Left = InfosTools.Left
        CalculCoupe.Width = InfosTools.Width
        CalculCoupe.Height = hs * 0.39
        ' Bottom edge aligned with ListTools' bottom, so the calculation panel sits under the info
        ' panel.
        CalculCoupe.Top = ListTools.Top + ListTools.Height - CalculCoupe.Height

        'ADJUSTEMENT DES COMPOSANTS EN FONCTION DU LISTE ET INFOS
        DataGridTools.Width = ListTools.Width - 18
        ' Leaves 100 pixels of ListTools below the grid, where BtnAddToolExist is placed against
        ' the bottom-right corner.
        DataGridTools.Height = ListTools.Height - 100

        PanelHelp.BorderStyle = BorderStyle.None
        PanelHelp.BringToFront()

        BtnAddToolExist.Left = ListTools.Width - BtnAddToolExist.Width - 8
        BtnAddToolExist.Top = ListTools.Height - BtnAddToolExist.Height - 5

        'AJUSTEMENT CALCULS
        PanelTurn.Left = PanelMilling.Left
        ' PanelTurn takes PanelMilling's place; CalculVC shows only one of them at a time.
        PanelTurn.Top = PanelMilling.Top

        Labelversion.Top = ListTools.Height - Labelversion.Height - 8

        PanelAddTool.Left = Me.Width - PanelAddTool.Width - 20

        '-------------------------------------------------------------------
        'AJUSTEMENT DES COMPOSANTS DANS PANEL ADD TOOL
        BtnAddGroupe.Width = 30
        BtnAddGroupe.Height = 30

        BtnEditGroupe.Width = 30
        BtnEditGroupe.Height = 30

        Add_Op.Width = 30
        Add_Op.Height = 30

        ' The group buttons, combo and label are chained right to left from the right edge of
        ' ListTools, each 5 pixels left of the previous one.
        BtnAddGroupe.Left = ListTools.Width - BtnAddGroupe.Width - 5
        BtnEditGroupe.Left = BtnAddGroupe.Left - BtnEditGroupe.Width - 5
        ComboGroupe.Left = BtnEditGroupe.Left - ComboGroupe.Width - 5
        LabelAfficher.Left = ComboGroupe.Left - LabelAfficher.Width - 5

        '--------------------------------------------------------------------
        'AJUSTEMENT DES COMPOSANTS DANS INFO TOOLS
        'TOOL VUE
        titre.Width = InfosTools.Width * 0.4
        TypeOutil.Width = titre.Width

        tool_vue.Left = titre.Left + titre.Width + 5
        ComboImages.Left = tool_vue.Left
        ' ComboImages overlaps the bottom 5 pixels of the picture.
        ComboImages.Top = tool_vue.Top + tool_vue.Height - 5

        GroupBoxMatiereTool.Width = InfosTools.Width * 0.9
        GroupBoxMatiereTool.Top = commentaire.Top + commentaire.Height + 4

        LifeTool.Left = GroupBoxMatiereTool.Left
        LifeTool.Top = GroupBoxMatiereTool.Top + GroupBoxMatiereTool.Height + 4
        LifeTool.Width = GroupBoxMatiereTool.Width

        ' LifeTool and the two buttons share the row under the material group box.
        BtnSaveTool.Top = GroupBoxMatiereTool.Top + GroupBoxMatiereTool.Height + 4
        BtnAnnuler.Top = GroupBoxMatiereTool.Top + GroupBoxMatiereTool.Height + 4

        BtnSaveTool.Left = InfosTools.Width - BtnSaveTool.Width - 15
        BtnAnnuler.Left = BtnSaveTool.Left - BtnAnnuler.Width - 5

        Mtool.Left = InfosTools.Width - Mtool.Width - 5
        Ntool.Left = InfosTools.Width - Ntool.Width - 5

        '--------------------------------------------------------------------
        'AJUSTEMENT DES COMPOSANTS DANS CALCUL COUPE

        listeVC.Width = CalculCoupe.Width * 0.4
        ' Placed 5 pixels right of listeVC, whose width follows the panel.
        BtnVC.Left = listeVC.Left + listeVC.Width + 5

        ' The help overlay is placed again on each resize because it copies the bounds of
        ' InfosTools.
        placeHelp()

    End Sub

    ''' <summary>
    ''' Lays PanelHelp exactly over InfosTools, so when shown by noedit it hides the tool details;
    ''' it is hidden when a tool is selected or created. The two bubble pictures and their labels
    ''' use fixed sizes and offsets inside it.
    ''' </summary>
    Friend Sub placeHelp() 'placement des composants de l'aide.
        PanelHelp.Left = InfosTools.Left
        PanelHelp.Top = InfosTools.Top
        PanelHelp.Width = InfosTools.Width
        PanelHelp.Height = InfosTools.Height
        PanelHelp.BringToFront()

        '--------------- bulle L2 ------------------------------------------------------------------------
        HelpH2L.BringToFront()

        HelpH2L.Left = 0
        HelpH2L.Top = 15

        LabelH2L.Left = HelpH2L.Left + 17
        LabelH2L.Top = HelpH2L.Top + 193
        LabelH2L.Width = 132
        LabelH2L.Height = 112
        LabelH2L.BackColor = Color.PowderBlue
        LabelH2L.BringToFront()


        '----------------bulle H1R --------------------------------------------------------------------------

        HelpH1R.Top = 0
        ' Right-aligned in the panel.
        HelpH1R.Left = PanelHelp.Width - HelpH1R.Width
        HelpH1R.Width = 197
        HelpH1R.Height = 209
        HelpH1R.BringToFront()

        ' The label offsets place the text inside the bubble picture.
        LabelH1R.Left = HelpH1R.Left + 19
        LabelH1R.Top = HelpH1R.Top + 71
        LabelH1R.Width = 156
        LabelH1R.Height = 114
        LabelH1R.BackColor = Color.PowderBlue
        LabelH1R.BringToFront()

    End Sub

    ''' <summary>
    ''' Reads rearprog.sto in the user folder line by line. MODEDEMO becomes False only when the
    ''' first line equals the fixed key. The second line ends the check either way: it keeps that
    ''' result, or, when the first line did not match, forces demo mode on and shows LabelMODEDEMO.
    ''' </summary>
    Private Sub verif_licence() 'si ok, mode light off

        ' Errors, such as a missing file, do not propagate out of this method.
        On Error Resume Next
        Dim stLine As String
        ' Counts the lines read: 1 for the first, 2 for the second.
        Dim intStep As Short = 1
        ' Set to 5 only when the first line matched; the second-line step tests for that marker.
        Dim intNoTargetFound As Short = 1

        Dim stream As Stream
        Dim sr As StreamReader

        stream = File.OpenRead(UserFolder & "\rearprog.sto")
        sr = New StreamReader(stream, System.Text.Encoding.ASCII)
        sr.BaseStream.Seek(0, SeekOrigin.Begin)

        Do While sr.Peek > -1
            stLine = sr.ReadLine()

            Select Case stLine
                Case "LICENCE_KEY_PLACEHOLDER"
                    If intStep = 1 Then
                        intNoTargetFound = 5
                        MODEDEMO = False
                        LabelMODEDEMO.Visible = False
                        DébloquerLeLogicielToolStripMenuItem.Visible = False
                    End If
            End Select

            'Récupère la Target du fichier
            If intStep = 2 Then
                If intNoTargetFound = 5 Then
                    sr.Close()
                    Exit Sub 'L'application n'est pas en mode demo
                Else
                    MODEDEMO = True
                    LabelMODEDEMO.Visible = True
                    sr.Close()
                    Exit Sub
                End If
            End If

            intStep += 1


        Loop

        ' Reached only when the file has fewer than two lines.
        sr.Close()

    End Sub

    ''' <summary>
    ''' Entry 0 is always the all-tools item; each toolbase element with TYPE_ELEMENT 1 adds one
    ''' list name, in base order. Selecting index 0 raises SelectedIndexChanged when the selection
    ''' changes, which reloads the grid and hides the N° column.
    ''' </summary>
    Public Sub ChargeListes() 'CETTE FONCTION CHARGE LES LISTES DANS LE COMBOBOX
        ComboGroupe.Items.Clear()
        ComboGroupe.Items.Add(tradTousLesOutils)
        For i As Integer = 0 To toolbase.Count - 1
            If toolbase(i).TYPE_ELEMENT = 1 Then ComboGroupe.Items.Add(toolbase(i).GROUPE_TOOL)
        Next
        ComboGroupe.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Turning layout: tooth count and diameter are disabled, the feed label switches to the
    ''' per-revolution text, then modeDiaTour may re-enable the diameter for the images it names.
    ''' </summary>
    Public Sub ModeTournage()
        'ON réinitialise le champ de formulaire en mode tournage

        NbDents.Enabled = False
        diametre.Enabled = False
        LabelNbDents.Enabled = False

        LabelAvanceParDent.Text = tradavanceParTour

        CalculVC()
        modeDiaTour()

    End Sub

    ''' <summary>
    ''' Milling layout: re-enables the fields ModeTournage disabled, then recalculates.
    ''' </summary>
    Public Sub ModeFraisage()
        'on réinitialise le champ de formulaire en mode fraisage
        NbDents.Enabled = True
        diametre.Enabled = True
        LabelNbDents.Enabled = True
        LabelAvanceParDent.Text = tradavanceParDent

        CalculVC()
    End Sub

    ''' <summary>
    ''' Click handler for image thumbnails whose Tag holds a file name under images. It sets the
    ''' active tool's picture and reloads the grid only when the name really changed, so the
    ''' thumbnail column refreshes. It then closes the picker and stores the tool.
    ''' </summary>
    Public Sub chargeimage(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim id As String = CType(sender, PictureBox).Tag
        Try
            Dim changeimage As Boolean = False
            If toolactive.IMAGE_TOOL <> id Then changeimage = True

            toolactive.IMAGE_TOOL = id
            ' Backslashes are swapped for the platform separator. A missing or unreadable file is
            ' caught below and leaves tool_vue as it was, while IMAGE_TOOL already holds the new
            ' name.
            tool_vue.Image = Image.FromFile((UserFolder & "\images\" & id).Replace("\", IO.Path.DirectorySeparatorChar))

            If changeimage Then DataGridToolsCharge()
        Catch ex As Exception
        End Try
        ' Runs even if loading failed, since the diameter rule depends only on the file name.
        modeDiaTour()

        If Not c_image Is Nothing Then c_image.Close()

        saveToolConditionnal()

    End Sub

    ''' <summary>
    ''' In turning mode only, the diameter stays editable just for images whose name contains
    ''' foret.jpg or pointage.jpg; t_foret.jpg also matches. In milling mode it does nothing,
    ''' leaving diametre as ModeFraisage set it.
    ''' </summary>
    Private Sub modeDiaTour()

        If RadioButton2.Checked Then

            If Not toolactive.IMAGE_TOOL Is Nothing Then

                If toolactive.IMAGE_TOOL.IndexOf("foret.jpg") <> -1 Or toolactive.IMAGE_TOOL.IndexOf("pointage.jpg") <> -1 Then
                    diametre.Enabled = True
                Else
                    diametre.Enabled = False
                End If

            End If

        End If


    End Sub

    ''' <summary>
    ''' Only the check event acts; the uncheck that follows a switch to another button is ignored
    ''' here.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged

        If RadioButton1.Checked = True Then ModeFraisage() : saveToolConditionnal()

    End Sub

    ''' <summary>
    ''' Runs on both check and uncheck of RadioButton2 whenever RadioButton1 is not checked, so
    ''' switching from RadioButton2 to RadioButton3 also applies the turning layout.
    ''' </summary>
    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged

        If RadioButton1.Checked = False Then ModeTournage() : saveToolConditionnal()

    End Sub

    Private Sub RadioButton3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton3.CheckedChanged
    End Sub

    ''' <summary>
    ''' Pushes a tool into the controls. Callers first set isActiveLoad, or iscreate on new tools,
    ''' because each assignment below can raise a change handler that would otherwise write back
    ''' into toolactive. The picture is read from toolactive, which every caller passes as toolObj.
    ''' </summary>
    Private Sub chargeTool(ByVal toolObj As C_TOOL) 'chargeTool() fonction qui affiche les informations techniques sur l'outil à l'écran

        ' Setting a radio button raises its CheckedChanged handler, which applies ModeFraisage or
        ' ModeTournage.
        If toolObj.TYPE_MACHINE = 0 Then RadioButton1.Checked = True
        If toolObj.TYPE_MACHINE = 1 Then RadioButton2.Checked = True
        If toolObj.TYPE_MACHINE = 2 Then RadioButton3.Checked = True
        TypeOutil.Text = toolObj.TYPE_TOOL

        titre.Text = toolObj.NOM_TOOL
        PosteGroupe.Text = toolObj.GROUPE_TOOL

        diametre.Value = toolObj.Diametre
        longueur.Value = toolObj.Longeur

        commentaire.Text = toolObj.Commentaire
        ' A stored date outside the picker's allowed range throws; the tool and the picker then
        ' both get the current time.
        Try
            DateAchat.Value = toolObj.DateAchat
        Catch ex As Exception
            toolObj.DateAchat = DateTime.Now
            DateAchat.Value = DateTime.Now
        End Try

        If toolObj.TYPE_TOOL_MAT = 0 Then ChoixMat0.Checked = True
        If toolObj.TYPE_TOOL_MAT = 1 Then ChoixMat1.Checked = True
        If toolObj.TYPE_TOOL_MAT = 2 Then ChoixMat2.Checked = True
        If toolObj.TYPE_TOOL_MAT = 3 Then ChoixMat3.Checked = True


        ' The previous picture is disposed only after tool_vue holds the new one, releasing the
        ' file that Image.FromFile keeps open.
        Dim ancienne As Image = tool_vue.Image
        If System.IO.File.Exists(UserFolder & "\images\" & toolactive.IMAGE_TOOL) Then
            tool_vue.Image = Image.FromFile((UserFolder & "\images\" & toolactive.IMAGE_TOOL).Replace("\", IO.Path.DirectorySeparatorChar))
        Else
            tool_vue.Image = Nothing
        End If
        If ancienne IsNot Nothing Then ancienne.Dispose()

        modeDiaTour()

        AvanceParDent.Value = toolObj.AvanceParDent
        ' A stored 0 is shown as 0.1; the tool itself keeps 0 until saveTool copies the control
        ' back.
        If AvanceParDent.Value = 0 Then AvanceParDent.Value = 0.1

        ' A tooth count below 1 is corrected in the tool itself as well as in the control.
        If toolObj.NbDents < 1 Then toolObj.NbDents = 1
        NbDents.Value = toolObj.NbDents

        ComboImages.Visible = False

        CalculVC()

    End Sub

    ''' <summary>
    ''' Common exit of the change handlers: writes the controls into toolactive and refreshes its
    ''' grid row. It does so only outside chargeTool (isActiveLoad False) and for a tool already in
    ''' the base (iscreate False); new tools are written only by BtnSaveTool_Click.
    ''' </summary>
    Private Sub saveToolConditionnal()
        If Not isActiveLoad Then If toolactive.iscreate = False Then saveTool() : AffecteLigneDynamique()
    End Sub

    ''' <summary>
    ''' Copies every edited control into toolactive in memory. IMAGE_TOOL is not touched here
    ''' because the image handlers set it directly. If no machine radio button is checked,
    ''' TYPE_MACHINE keeps its value.
    ''' </summary>
    Private Sub saveTool()

        With toolactive

            If RadioButton1.Checked = True Then .TYPE_MACHINE = 0
            If RadioButton2.Checked = True Then .TYPE_MACHINE = 1
            If RadioButton3.Checked = True Then .TYPE_MACHINE = 2
            .TYPE_TOOL = TypeOutil.Text

            .NOM_TOOL = titre.Text
            .GROUPE_TOOL = PosteGroupe.Text
            .Diametre = diametre.Value
            .Longeur = longueur.Value

            .Commentaire = commentaire.Text

            .TYPE_TOOL_MAT = returnchoixmat()
            .AvanceParDent = AvanceParDent.Value
            .NbDents = NbDents.Value

            .DateAchat = DateAchat.Value

        End With

    End Sub

    ''' <summary>
    ''' Writes the selected list to listoftools\&lt;name&gt;.lto; with the all-tools entry selected,
    ''' nothing is written.
    ''' </summary>
    Friend Sub SauvegardeActualListe()

        If ComboGroupe.SelectedIndex > 0 Then
            SauvegardeFichierXmlTool(UserFolder & "\listoftools\" & ComboGroupe.Text & ".lto", toolbase, ComboGroupe.Text)
        End If

    End Sub

    ''' <summary>
    ''' Maps the checked material button to 0-3, which trouveS, trouveVC and trouveF turn into
    ''' VC_table columns 1-4; with none checked, the function result keeps its default 0.
    ''' </summary>
    Private Function returnchoixmat() As Integer

        If ChoixMat0.Checked = True Then Return 0
        If ChoixMat1.Checked = True Then Return 1
        If ChoixMat2.Checked = True Then Return 2
        If ChoixMat3.Checked = True Then Return 3

    End Function

    ''' <summary>
    ''' Prepares a blank new tool titled from ChoixTitre and shows it; iscreate keeps the edits out
    ''' of toolbase until it is saved.
    ''' </summary>
    Private Sub Add_Op_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        toolactive = New C_TOOL
        toolactive.iscreate = True
        toolactive.NOM_TOOL = ChoixTitre.Text
        toolactive.TYPE_ELEMENT = etypeelement.TOOL

        chargeTool(toolactive)

        Ntool.Visible = True
        Mtool.Visible = False

    End Sub

    ''' <summary>
    ''' Applies the form to toolactive. A new tool is appended to toolbase, given a position in the
    ''' selected list, dated now and switched to normal editing. Then the base is saved, along with
    ''' the list's .lto file when a list is selected, and the grid is reloaded with this tool still
    ''' selected.
    ''' </summary>
    Private Sub BtnSaveTool_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSaveTool.Click

        Ntool.Visible = False
        Mtool.Visible = True

        BtnSaveTool.Visible = False
        BtnAnnuler.Visible = False

        ' Copies before the iscreate test, so a new tool enters the base with the form's values.
        saveTool()


        If toolactive.iscreate = True Then
            toolbase.Add(toolactive)
            If ComboGroupe.SelectedIndex > 0 Then
                ' The position is GetCountByName for the list name, as text, stored through
                ' addPOT; DataGridToolsCharge only places tools whose position text is 1 to 40 or
                ' empty.
                toolactive.addPOT(ComboGroupe.Text, toolbase.GetCountByName(ComboGroupe.Text).ToString)

            End If
            toolactive.DateAchat = DateTime.Now
            DateAchat.Value = DateTime.Now
            LifeTool.Visible = True
            toolactive.iscreate = False

            ' From here on, the change handlers write straight into the new tool.
            isActiveLoad = False

        End If

        ' Remembered so DeValideGrid reselects this row after the reload below.
        id_str_active = toolactive.ID_STR

        SauvegardeToBASE(toolbase)
        DataGridToolsCharge()
        DeValideGrid()

        'SAUVEGARDE LISTE COURANTE
        SauvegardeActualListe()

        'mise à jours des vitesse de coupe
        CalculVC()

        BtnSaveTool.Text = "Appliquer"
        BtnSaveTool.ForeColor = Color.Black

    End Sub

    ''' <summary>
    ''' Builds the seven grid columns whose indexes the other handlers rely on: 0 hidden tool id, 1
    ''' N° position, 2 machine, 3 title, 4 type, 5 tool thumbnail, 6 delete icon. N° is the one text
    ''' column left editable, feeding DataGridTools_CellValueChanged.
    ''' </summary>
    Private Sub MiseEnFormeGrille()
        'cette fonction met en forme la grille DataGrid

        DataGridTools.Columns.Clear()

        Dim dcTextbox As New DataGridViewTextBoxColumn
        dcTextbox.Visible = False
        dcTextbox.ReadOnly = True
        DataGridTools.Columns.Add(dcTextbox)

        With NumColumn
            .HeaderText = "N°"
            .ReadOnly = False
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            .Width = 35
        End With
        DataGridTools.Columns.Add(NumColumn)

        Dim MachineColumn As New DataGridViewTextBoxColumn
        MachineColumn.HeaderText = colMachine
        MachineColumn.ReadOnly = True
        MachineColumn.AutoSizeMode = DataGridViewAutoSizeColumnMode.None
        MachineColumn.Width = 85
        DataGridTools.Columns.Add(MachineColumn)

        Dim TitreColumn As New DataGridViewTextBoxColumn
        TitreColumn.HeaderText = colTitre
        TitreColumn.ReadOnly = True
        DataGridTools.Columns.Add(TitreColumn)

        Dim TypeColumn As New DataGridViewTextBoxColumn
        TypeColumn.HeaderText = colType
        TypeColumn.ReadOnly = True
        DataGridTools.Columns.Add(TypeColumn)

        Dim MODColumn As DataGridViewColumn
        Dim cell2 = New DataGridViewImageCell()
        cell2.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        ' Image cells receive their picture in DataGridTools_CellFormatting rather than from the
        ' row data.
        MODColumn = New DataGridViewColumn() With {.AutoSizeMode = DataGridViewAutoSizeColumnMode.None, .HeaderText = "M", .CellTemplate = cell2, .Width = 35}
        DataGridTools.Columns.Add(MODColumn)

        Dim SUPColumn As DataGridViewColumn
        Dim cell = New DataGridViewImageCell()
        cell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        SUPColumn = New DataGridViewColumn() With {.AutoSizeMode = DataGridViewAutoSizeColumnMode.None, .HeaderText = "M", .CellTemplate = cell, .Width = 22}
        DataGridTools.Columns.Add(SUPColumn)

    End Sub

    ''' <summary>
    ''' With the all-tools entry, every tool element is listed in base order. With a list selected,
    ''' 41 passes over the base order the rows by position: pass i shows tools whose GROUPE_TOOL
    ''' contains !name; and whose recupPOT for that list is i, and the last pass shows those with an
    ''' empty position. Example: positions 3, empty and 1 come out as 1, 3, then the unnumbered
    ''' tool; a position such as 45 matches no pass and is not shown.
    ''' </summary>
    Friend Sub DataGridToolsCharge() 'fonction qui charge les données de la liste active dans le datagrid

        DataGridTools.Rows.Clear()

        If ComboGroupe.SelectedIndex = 0 Then

            For t As Integer = 0 To toolbase.Count - 1

                With toolbase(t)
                    If .TYPE_ELEMENT = etypeelement.TOOL Then
                        Dim row() As String = toolbase(t).toRow
                        DataGridTools.Rows.Add(row)
                    End If
                End With


            Next

        End If


        If ComboGroupe.SelectedIndex > 0 Then

            For i As Integer = 1 To 41 'gestion des positions dans les listes
                For t As Integer = 0 To toolbase.Count - 1

                    With toolbase(t)

                        If .TYPE_ELEMENT = etypeelement.TOOL Then


                            If .GROUPE_TOOL.IndexOf("!" & ComboGroupe.Text & ";") <> -1 Then '  gestion des outils ; présence dans cette liste

                                Dim intstr As String = i.ToString
                                If i = 41 Then intstr = ""

                                If .recupPOT(ComboGroupe.Text) = intstr Then

                                    ' Set on the tool before toRow builds its row.
                                    .actualgroupe = ComboGroupe.Text
                                    Dim row() As String = toolbase(t).toRow
                                    DataGridTools.Rows.Add(row)

                                End If ' gestion POT
                            End If ' gestion outils activé et dans liste

                        End If
                    End With
                Next 'parcourt des outils
            Next 'position de 1 à 41

        End If


        ' Reselects the row of id_str_active, since clearing the rows dropped the selection.
        DeValideGrid()

    End Sub

    ''' <summary>
    ''' Called for every painted cell: column 6 always shows the first image of iml, and column 5
    ''' shows a thumbnail of the tool found by the id in hidden column 0.
    ''' </summary>
    Private Sub DataGridTools_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DataGridTools.CellFormatting

        If e.ColumnIndex = 6 Then e.Value = iml.Images(0)

        If e.ColumnIndex = 5 Then
            Dim id As String = DataGridTools.Rows(e.RowIndex).Cells(0).Value
            Dim Image_tool_path As String = UserFolder & "\images\" & toolbase.GetByID(id).IMAGE_TOOL
            e.Value = GetImageMini(Image_tool_path)
        End If

    End Sub


    ''' <summary>
    ''' Clicks on columns 1-5 make the row's tool active and load it into the panel under
    ''' isActiveLoad; column 6 opens the deletion window for that id. Header clicks (row -1) are
    ''' ignored, and the hidden column 0 cannot be clicked.
    ''' </summary>
    Private Sub DataGridTools_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridTools.CellClick

        Dim irow As Integer
        irow = e.RowIndex

        If irow <> -1 Then 'traitement sur les cellules correctes

            Dim id As String
            id = DataGridTools.Rows(irow).Cells(0).Value
            ' Set for any column, so DeValideGrid keeps this row selected.
            id_str_active = id

            If e.ColumnIndex = 1 Or e.ColumnIndex = 2 Or e.ColumnIndex = 3 Or e.ColumnIndex = 4 Or e.ColumnIndex = 5 Then

                toolactive = toolbase.GetByID(id)


                InfosTools.Enabled = True
                Mtool.Visible = True
                Ntool.Visible = False
                BtnSaveTool.Text = "Appliquer"
                BtnSaveTool.ForeColor = Color.Black

                LifeTool.Visible = True


                isActiveLoad = True 'SERT A ANNULER L'EVENEMENT LORS DE L'AFFICHAGE DES INFOS DE L'OUTIL ACTIF

                chargeTool(toolactive)
                BtnSaveTool.Visible = False
                BtnAnnuler.Visible = False

                isActiveLoad = False


                ' The base file is written on every tool selection.
                SauvegardeToBASE(toolbase)

                ' Hiding the help overlay first lets CalculVC show the result panels.
                PanelHelp.Visible = False

                CalculVC()

            End If

            If e.ColumnIndex = 6 Then '6 est la colonne de suppression

                'lancement de la fenetre suppression
                Dim fenetreSupp As BoxSupp
                fenetreSupp = New BoxSupp(id, Me)
                fenetreSupp.Show()

            End If

        End If

    End Sub

    ''' <summary>
    ''' Updates the grid rows of toolactive in place, matched on the hidden id column, so edits show
    ''' without a full DataGridToolsCharge. The machine value comes from the tool; the title and
    ''' type come straight from the text boxes.
    ''' </summary>
    Private Sub AffecteLigneDynamique()

        For i As Integer = 0 To DataGridTools.Rows.Count - 1

            If DataGridTools.Rows(i).Cells(0).Value = toolactive.ID_STR Then

                DataGridTools.Rows(i).Cells(2).Value = toolactive.Machine
                DataGridTools.Rows(i).Cells(3).Value = titre.Text
                DataGridTools.Rows(i).Cells(4).Value = TypeOutil.Text


            End If

        Next

    End Sub

    ''' <summary>
    ''' Fills ComboImages with the bare names of files in the images folder whose name contains
    ''' .jpg. The test is case-sensitive, so name.JPG is left out, and subfolders fail File.Exists.
    ''' An empty or missing folder ends in the caught exception.
    ''' </summary>
    Private Sub ListeImage() 'Cette fonction charge la liste dans le combobox lors du chargement du form

        Dim lstrfiles As String
        Dim files() As String
        Dim str As String

        ComboImages.Items.Clear()

        Try

            files = System.IO.Directory.GetFileSystemEntries(UserFolder & "\images")
            For Each lstrfiles In files
                ' Cuts the folder prefix, leaving e.g. \fraise.jpg, then removes the backslash.
                str = Mid(lstrfiles, (Len(UserFolder & "\images") + 1))
                str = Replace(str, "\", "")

                If IO.File.Exists(lstrfiles) And str.IndexOf(".jpg") <> -1 Then
                    ComboImages.Items.Add(str)

                End If
            Next

            ' Throws when the list is empty, which is caught below.
            ComboImages.SelectedIndex = 0

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Kept in c_image so chargeimage can close the picker after a choice.
    ''' </summary>
    Private Sub tool_vue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tool_vue.Click
        c_image = New choiceimage : c_image.Show()
    End Sub

    Private Sub TimerEfface_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerEfface.Tick
        ComboImages.Visible = False
    End Sub

    ''' <summary>
    ''' Starts a new tool from the text typed in ChoixTitre. A diameter, a picture and the machine
    ''' type are guessed from keywords in that text. The tool is then loaded into the panel with
    ''' iscreate True; it joins toolbase only in BtnSaveTool_Click.
    ''' </summary>
    Private Sub Add_Op_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Add_Op.Click

        If MODEDEMO Then
            ' The count covers every element of toolbase, lists included.
            If toolbase.Count > 50 Then
                MsgBox(limitLight)
                Exit Sub
            End If
        End If

        BtnSaveTool.Text = ajouterTrad
        BtnSaveTool.ForeColor = Color.Red

        BtnSaveTool.Visible = True
        BtnAnnuler.Visible = True

        toolactive = New C_TOOL

        toolactive.TYPE_TOOL = ChoixTitre.Text
        toolactive.iscreate = True
        toolactive.TYPE_MACHINE = 0 'on précharge en mode fraisage

        ' Lowercased, with é and è folded to e, so Alésage matches alesage.
        Dim nomType As String = ChoixTitre.Text.ToLower
        nomType = nomType.Replace("é", "e")
        nomType = nomType.Replace("è", "e")
        ChoixTitre.Text = ""

        ' Later matches overwrite earlier ones: fraise 66 first gets 6 from the ' 6' test, then
        ' 66. Only these values are recognised, each needing a space before it, so fraise 120 gets
        ' 12.
        If nomType.IndexOf(" 3.3") <> -1 Then toolactive.Diametre = 3.3
        If nomType.IndexOf(" 6") <> -1 Then toolactive.Diametre = 6
        If nomType.IndexOf(" 8") <> -1 Then toolactive.Diametre = 8

        If nomType.IndexOf(" 06") <> -1 Then toolactive.Diametre = 6
        If nomType.IndexOf(" 08") <> -1 Then toolactive.Diametre = 8

        If nomType.IndexOf(" 10") <> -1 Then toolactive.Diametre = 10
        If nomType.IndexOf(" 12") <> -1 Then toolactive.Diametre = 12
        If nomType.IndexOf(" 14") <> -1 Then toolactive.Diametre = 14
        If nomType.IndexOf(" 15") <> -1 Then toolactive.Diametre = 15
        If nomType.IndexOf(" 16") <> -1 Then toolactive.Diametre = 16
        If nomType.IndexOf(" 30") <> -1 Then toolactive.Diametre = 30
        If nomType.IndexOf(" 40") <> -1 Then toolactive.Diametre = 40
        If nomType.IndexOf(" 66") <> -1 Then toolactive.Diametre = 66
        If nomType.IndexOf(" 80") <> -1 Then toolactive.Diametre = 80


        ' Each keyword group may override the previous one, so more specific names come later:
        ' filetage int first matches filetage, then filetage int. A name matching no group ends
        ' with z_notool.jpg.
        If indOf(nomType, "alesage") Then toolactive.IMAGE_TOOL = "t_alesage.jpg" : toolactive.TYPE_MACHINE = 1

        If indOf(nomType, "couteau") Then toolactive.IMAGE_TOOL = "t_couteau.jpg" : toolactive.TYPE_MACHINE = 1

        If indOf(nomType, "filetage") Then toolactive.IMAGE_TOOL = "t_filetage.jpg" : toolactive.TYPE_MACHINE = 1
        If indOf(nomType, "tap") Then toolactive.IMAGE_TOOL = "tap.jpg" : toolactive.TYPE_MACHINE = 1
        If indOf(nomType, "filetage int") Then toolactive.IMAGE_TOOL = "t_filetage_int.jpg" : toolactive.TYPE_MACHINE = 1

        ' Any name containing foret also matches the later foret group, which ends with foret.jpg
        ' and milling; t_foret.jpg stays only for drilling without foret.
        If indOf(nomType, "foret,drilling") Then toolactive.IMAGE_TOOL = "t_foret.jpg"

        If indOf(nomType, "gorge") Then toolactive.IMAGE_TOOL = "t_gorge.jpg" : toolactive.TYPE_MACHINE = 1
        If indOf(nomType, "gorge int") Then toolactive.IMAGE_TOOL = "t_gorge_int.jpg" : toolactive.TYPE_MACHINE = 1


        ' Milling Cutters is found through indOf's case-insensitive check, since nomType is
        ' lowercase. From diameter 40 up the picture becomes tourteau.jpg, e.g. for fraise 40.
        If indOf(nomType, "fraise,frese,Milling Cutters") Then
            toolactive.IMAGE_TOOL = "fraise.jpg"
            toolactive.TYPE_MACHINE = 0
            If toolactive.Diametre >= 40 Then toolactive.IMAGE_TOOL = "tourteau.jpg"
        End If

        If indOf(nomType, "foret,punta da trapano") Then toolactive.IMAGE_TOOL = "foret.jpg" : toolactive.TYPE_MACHINE = 0
        If indOf(nomType, "tourteau") Then toolactive.IMAGE_TOOL = "tourteau.jpg" : toolactive.TYPE_MACHINE = 0
        If indOf(nomType, "pointer,punte,pointage") Then toolactive.IMAGE_TOOL = "pointage.jpg" : toolactive.TYPE_MACHINE = 0

        ' Checked after the milling group, which this name also satisfies, so this picture wins.
        If indOf(nomType, "Sprocket milling cutters") Then toolactive.IMAGE_TOOL = "fraise_bois_5.jpg" : toolactive.TYPE_MACHINE = 0


        'ajout du NONE
        If toolactive.IMAGE_TOOL Is Nothing Then toolactive.IMAGE_TOOL = "z_notool.jpg"

        'mise à jours de l'image
        tool_vue.Image = Image.FromFile((UserFolder & "\images\" & toolactive.IMAGE_TOOL).Replace("\", IO.Path.DirectorySeparatorChar))

        'Mise à jours du groupe 

        If ComboGroupe.SelectedIndex <> 0 Then
            ' Inside a list, the new tool gets that list's membership marker in the same !name;
            ' form that DataGridToolsCharge searches for.
            toolactive.GROUPE_TOOL = "!" & ComboGroupe.Text & ";"
        End If

        Try
            ' The length starts equal to the diameter; should this throw, both fall back to 10.
            toolactive.Longeur = toolactive.Diametre
        Catch ex As Exception
            toolactive.Diametre = 10
            toolactive.Longeur = 10
        End Try

        toolactive.TYPE_TOOL_MAT = 0
        toolactive.AvanceParDent = 0.15
        toolactive.NbDents = 1 ' 1 pour ne pas avoir d'erreur.

        PanelHelp.Visible = False
        LifeTool.Visible = False

        ' Opens the panel for editing; BtnSaveTool and BtnAnnuler were made visible above.
        InfosTools.Enabled = True
        Ntool.Visible = True
        Mtool.Visible = False

        chargeTool(toolactive)

    End Sub

    ''' <summary>
    ''' IMAGE_TOOL is set before loading, so a file that fails to load leaves the name changed while
    ''' the old picture stays; errors are swallowed.
    ''' </summary>
    Private Sub ComboImages_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboImages.SelectedIndexChanged


        Try
            toolactive.IMAGE_TOOL = ComboImages.Text
            tool_vue.Image = Image.FromFile((UserFolder & "\images\" & toolactive.IMAGE_TOOL).Replace("\", IO.Path.DirectorySeparatorChar)).Clone
        Catch ex As Exception
        End Try
    End Sub

    Private Sub GroupBoxMatiereTool_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupBoxMatiereTool.MouseHover
        ComboImages.Visible = False
    End Sub

    ''' <summary>
    ''' Clears every row's selection and reselects the rows whose hidden id equals id_str_active.
    ''' Rows that throw, such as one with no id value, are skipped by the empty Catch.
    ''' </summary>
    Public Sub DeValideGrid()

        ' fonction qui passe les elements de la grille non selectionnés

        For i As Integer = 0 To DataGridTools.Rows.Count

            Try

                If DataGridTools.Rows(i).Selected Then DataGridTools.Rows(i).Selected = False
                Dim id As String = DataGridTools.Rows(i).Cells(0).Value.ToString

                If id_str_active = id Then DataGridTools.Rows(i).Selected = True

            Catch ex As Exception
            End Try

        Next

    End Sub

    ''' <summary>
    ''' Leaves editing without saving again; edits already applied to an existing tool through the
    ''' change handlers stay in toolactive.
    ''' </summary>
    Private Sub BtnAnnuler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAnnuler.Click
        noedit() : DeValideGrid()
    End Sub

    ''' <summary>
    ''' With PanelHelp shown, CalculVC hides both result panels.
    ''' </summary>
    Friend Sub noedit()
        tool_vue.Image = Nothing
        InfosTools.Enabled = False
        Ntool.Visible = False
        Mtool.Visible = False
        PanelHelp.Visible = True
    End Sub

    ''' <summary>
    ''' In demo mode, creation stops once ComboGroupe holds more than five entries, counting the
    ''' all-tools entry. The message text depends only on whether the language is fr-FR.
    ''' </summary>
    Private Sub BtnAddGroupe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAddGroupe.Click

        If MODEDEMO Then
            If ComboGroupe.Items.Count > 5 Then
                If LangageApplication = "fr-FR" Then
                    MsgBox("Le mode light ne permet pas l'édition de plus de 2 listes d'outils")
                Else
                    MsgBox("Light mode does not allow more than 2 edition tool lists")
                End If
                Exit Sub
            End If
        End If

        'creation d'une fenetre de selection de liste
        Dim fenetreAjout As New ListeAdd(Me)
        fenetreAjout.Show()

    End Sub

    ''' <summary>
    ''' Index 0 is all tools; N°, adding an existing tool and list editing are only offered when a
    ''' list is selected.
    ''' </summary>
    Private Sub ComboGroupe_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboGroupe.SelectedIndexChanged

        DataGridToolsCharge()

        If ComboGroupe.SelectedIndex = 0 Then
            NumColumn.Visible = False
            BtnAddToolExist.Visible = False
            BtnEditGroupe.Enabled = False

        Else
            NumColumn.Visible = True
            BtnAddToolExist.Visible = True
            BtnEditGroupe.Enabled = True
        End If


    End Sub

    ''' <summary>
    ''' listeactive is set before ListeEdit is created with this form.
    ''' </summary>
    Private Sub BtnEditGroupe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnEditGroupe.Click

        If ComboGroupe.SelectedIndex > 0 Then
            listeactive = toolbase.GetListeByName(ComboGroupe.Text)
            Dim fenetreEdit As New ListeEdit(Me)
            fenetreEdit.Show()
        End If

    End Sub

    ''' <summary>
    ''' Sets listeactive for ToolAdd, which is created with this form.
    ''' </summary>
    Private Sub BtnAddToolExist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAddToolExist.Click
        'charge la liste active

        listeactive = toolbase.GetListeByName(ComboGroupe.Text)

        ' lancement de la fenetre ajout de liste
        Dim toollistadd As New ToolAdd(Me)
        toollistadd.Show()

    End Sub

    ''' <summary>
    ''' Inside a list, an edit of the N° cell stores the typed number, through trouveINT, as the
    ''' tool's position in that list. toolactive is switched to that row's tool without reloading
    ''' the panel. The grid order changes only at the next DataGridToolsCharge.
    ''' </summary>
    Private Sub DataGridTools_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridTools.CellValueChanged

        If ComboGroupe.SelectedIndex <> 0 Then 'fonction utilisable dans les liste seulement.

            Dim irow As Integer
            irow = e.RowIndex

            If irow <> -1 Then

                Dim id As String = DataGridTools.Rows(irow).Cells(0).Value
                Dim num As String = DataGridTools.Rows(irow).Cells(1).Value
                toolactive = toolbase.GetByID(id)
                toolactive.addPOT(ComboGroupe.Text, trouveINT(num))

            End If

        End If

    End Sub

    ''' <summary>
    ''' Adds the names of VC_table rows 0-99 that have one. charge_data_vc fills rows from 0 without
    ''' gaps, so the list index equals the VC_table row that trouveS, trouveVC and trouveF read.
    ''' Items are appended, not cleared.
    ''' </summary>
    Private Sub chargelistVc()


        For i As Int16 = 0 To 99

            If VC_table(i, 0) <> "" Then
                listeVC.Items.Add(VC_table(i, 0))
            End If

        Next

        ' Selecting the first material raises listeVC_SelectedIndexChanged, and so CalculVC.
        listeVC.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Reads the cutting-speed file. Each vc element fills one VC_table row: the translated name
    ''' goes in column 0, and the four speeds go in columns 1-4, which match TYPE_TOOL_MAT 0-3 plus
    ''' one.
    ''' </summary>
    Public Sub charge_data_vc(ByVal s As String)

        Dim xmlDoc As New XmlDocument
        ' With no resolver, DTDs and external entities referenced by the file are not fetched.
        xmlDoc.XmlResolver = Nothing

        Try
            xmlDoc.Load(s)
        Catch ex As Exception
            ' A missing or malformed file leaves VC_table as it was.
            Exit Sub
        End Try

        ' Row index, raised by each nom child; the speed children that follow go into that row, so
        ' nom must come first in each vc.
        Dim c As Integer = -1

        Dim xnListVc As XmlNodeList = xmlDoc.DocumentElement.GetElementsByTagName("vc")
        For Each xwn As XmlNode In xnListVc

            For Each xn As XmlNode In xwn.ChildNodes

                If xn.LocalName = "nom" Then c += 1 : VC_table(c, 0) = traductionMatiere(xn.InnerText)
                If xn.LocalName = "carbure_eb" Then VC_table(c, 1) = xn.InnerText
                If xn.LocalName = "carbure_fi" Then VC_table(c, 2) = xn.InnerText
                If xn.LocalName = "ars_eb" Then VC_table(c, 3) = xn.InnerText
                If xn.LocalName = "ars_fi" Then VC_table(c, 4) = xn.InnerText

            Next

        Next

    End Sub

    Private Sub BtnVC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnVC.Click

        Dim fenetreVC As FormVCxml
        fenetreVC = New FormVCxml(Me)
        fenetreVC.Show()


    End Sub

    ''' <summary>
    ''' Shows results only when no help overlay covers the panel. Milling is chosen if the tool's
    ''' TYPE_MACHINE is 0 or RadioButton1 is checked. Otherwise the turning panel shows the table
    ''' speed, the spindle speed at NumericDiaT's diameter, and the feed value.
    ''' </summary>
    Friend Sub CalculVC()

        If PanelHelp.Visible Then 'On vérifie que l'outil n'est pas dans un mode edition 
            PanelMilling.Visible = False : PanelTurn.Visible = False
        End If

        If Not PanelHelp.Visible Then 'On vérifie que l'outil n'est pas dans un mode edition 


            ' The radio button can select milling even for a tool stored with another
            ' TYPE_MACHINE, e.g. while a new tool is being entered.
            If toolactive.TYPE_MACHINE = 0 Or RadioButton1.Checked Then 'on vérifie que l'outil est en mode fraise et pas tourne
                'AFFICHAGE VC FRAISAGE

                PanelMilling.Visible = True
                PanelTurn.Visible = False

                ' RotF and AvaF receive the Integer results as text.
                RotF.Text = trouveS(toolactive)
                AvaF.Text = trouveF(toolactive)

            Else

                'AFFICHAGE VC TOURNAGE

                PanelMilling.Visible = False
                PanelTurn.Visible = True

                RotG96.Text = trouveVC(toolactive)
                RotG97.Text = trouveS(toolactive, NumericDiaT.Value)
                ' The turning feed is shown as entered, with no calculation.
                AvaT.Text = AvanceParDent.Value

            End If

        End If


    End Sub

    ''' <summary>
    ''' Spindle speed from the selected material row and the tool-material column: speed * 318 /
    ''' diameter, since singdia is half the diameter and is doubled again. Example: table speed 100
    ''' and diameter 10 give 3180. A missing selection, a table value that is not a number, or
    ''' diameter 0 (whose infinite result cannot become an Integer) throws, and 1000 is returned.
    ''' </summary>
    Private Function trouveS(ByVal toolact As C_TOOL) As Integer

        Try

            Dim ichoix, intrp As Integer
            Dim singdia As Single
            Dim singS As Double

            ichoix = listeVC.SelectedIndex
            singdia = toolact.Diametre / 2
            intrp = toolact.TYPE_TOOL_MAT + 1

            singS = VC_table(ichoix, intrp)
            trouveS = singS * 318 / (singdia * 2)

        Catch ex As Exception
            Return 1000
        End Try

    End Function

    ''' <summary>
    ''' Returns the table speed for the selected material and tool-material column, rounded to
    ''' Integer; any failure returns 0.
    ''' </summary>
    Private Function trouveVC(ByVal toolact As C_TOOL) As Integer

        Try

            Dim ichoix, intrp As Integer
            Dim singS As Double

            ichoix = listeVC.SelectedIndex
            intrp = toolact.TYPE_TOOL_MAT + 1

            singS = VC_table(ichoix, intrp)
            trouveVC = singS

        Catch ex As Exception
            Return 0
        End Try

    End Function

    ''' <summary>
    ''' Same formula as trouveS but with a given diameter, converted to Integer when passed, so
    ''' NumericDiaT 25.4 arrives as 25; a diameter of 0 returns 1000.
    ''' </summary>
    Private Function trouveS(ByVal toolact As C_TOOL, ByVal dia As Integer) As Integer

        Try

            Dim ichoix, intrp As Integer
            Dim singdia As Single
            Dim singS As Double

            ichoix = listeVC.SelectedIndex
            singdia = dia / 2
            intrp = toolact.TYPE_TOOL_MAT + 1

            singS = VC_table(ichoix, intrp)
            trouveS = singS * 318 / (singdia * 2)

        Catch ex As Exception
            Return 1000
        End Try

    End Function

    ''' <summary>
    ''' Feed rate: the spindle speed computed as in trouveS and rounded to Integer first, times feed
    ''' per tooth, times tooth count. Example: speed 100, diameter 10, 0.15 and 4 teeth give 3180 *
    ''' 0.15 * 4 = 1908. Failures return 10.
    ''' </summary>
    Private Function trouveF(ByVal toolact As C_TOOL) As Integer

        Try

            Dim ichoix, intrp As Integer
            Dim singdia As Single
            Dim singS As Double

            Dim singf2 As Single
            Dim inthZ As Integer


            ichoix = listeVC.SelectedIndex
            singdia = toolact.Diametre / 2
            intrp = toolact.TYPE_TOOL_MAT + 1


            singS = VC_table(ichoix, intrp)
            inthZ = singS * 318 / (singdia * 2)
            singf2 = toolact.AvanceParDent
            trouveF = inthZ * singf2 * toolact.NbDents

        Catch ex As Exception
            Return 10
        End Try

    End Function

    Private Sub NumericDiaT_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericDiaT.ValueChanged
        CalculVC()
    End Sub

    Private Sub listeVC_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listeVC.SelectedIndexChanged
        CalculVC()

    End Sub

    ''' <summary>
    ''' Opens the menu just under Cmenu on mouse down instead of waiting for a click.
    ''' </summary>
    Private Sub Cmenu_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Cmenu.MouseDown
        ContextMenuTools.Show(Cmenu, New Point(0, Cmenu.Height))
    End Sub

    Private Sub DébloquerLeLogicielToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DébloquerLeLogicielToolStripMenuItem.Click

        Dim TOOLLISTREQUEST As licensequest
        TOOLLISTREQUEST = New licensequest(Me)
        TOOLLISTREQUEST.Show()

    End Sub

    ''' <summary>
    ''' Printing needs a list selected; with all tools shown, only the selectListe message appears.
    ''' </summary>
    Private Sub ImprimerCetteListeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImprimerCetteListeToolStripMenuItem.Click

        If ComboGroupe.SelectedIndex > 0 Then

            PrintPreviewListe.WindowState = FormWindowState.Maximized
            PrintPreviewListe.Document = PrintListe
            PrintPreviewListe.ShowDialog()

        Else
            MsgBox(selectListe)
        End If

    End Sub

    ''' <summary>
    ''' Draws the selected list as one table: the title at y 70, the column headings, then one
    ''' 40-pixel row per tool in the same position order as DataGridToolsCharge. Columns start at x
    ''' 160 (N°), 200 (title), 400 (type) and 600 (comment), with the right border at 820.
    ''' </summary>
    Private Sub PrintListe_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintListe.PrintPage

        ' Counts the printed rows; the vertical borders below are sized from it.
        Dim r As Short   'variable pour stocker le nombre de lignes imprimées
        ' This local titre font hides the titre text box inside this method.
        Dim titre As New Font(FontFamily.GenericSerif, 22, FontStyle.Underline, GraphicsUnit.Pixel)
        Dim texte As New Font(FontFamily.GenericSerif, 13, FontStyle.Regular, GraphicsUnit.Pixel)

        Dim crayon_cadre As New Pen(Color.Black)

        Dim stylo_couleur As New SolidBrush(Color.Black)
        Dim Marge_Num As Short = 40
        Dim Marge_Titre As Short = 240
        Dim Marge_Type As Short = 440
        Dim Marge_Com As Short = 660

        Dim m_ligne As Short = 160

        Dim X_linea, Y_linea As Single


        Dim p As PointF
        p.X = 70
        p.Y = 70
        e.Graphics.DrawString(ComboGroupe.Text.ToUpper, titre, stylo_couleur, p)
        Y_linea = 70
        X_linea = m_ligne
        p.X = X_linea
        p.Y = Y_linea

        Dim g_i As Integer = 10

        Select Case LangageApplication
            Case "fr-FR"
                e.Graphics.DrawString("N°", texte, stylo_couleur, p.X, p.Y + g_i)
                e.Graphics.DrawString("Titre", texte, stylo_couleur, p.X + Marge_Num, p.Y + g_i)
                e.Graphics.DrawString("Type", texte, stylo_couleur, p.X + Marge_Titre, p.Y + g_i)
                e.Graphics.DrawString("Commentaires", texte, stylo_couleur, p.X + Marge_Type, p.Y + g_i)
            Case Else
                e.Graphics.DrawString("N°", texte, stylo_couleur, p.X, p.Y + g_i)
                e.Graphics.DrawString("Title", texte, stylo_couleur, p.X + Marge_Num, p.Y + g_i)
                e.Graphics.DrawString("Type", texte, stylo_couleur, p.X + Marge_Titre, p.Y + g_i)
                e.Graphics.DrawString("Comment", texte, stylo_couleur, p.X + Marge_Type, p.Y + g_i)
        End Select

        Y_linea = 130
        X_linea = m_ligne
        p.X = X_linea
        p.Y = Y_linea

        ' Heading underline at y 110, 20 pixels above the first row.
        e.Graphics.DrawLine(crayon_cadre, p.X - 10, p.Y - 20, p.X + Marge_Com, p.Y - 20)


        If ComboGroupe.SelectedIndex > 0 Then

            For i1 As Integer = 1 To 41 'gestion des positions dans les listes

                For t As Integer = 0 To toolbase.Count - 1

                    With toolbase(t)

                        If .TYPE_ELEMENT = etypeelement.TOOL Then


                            If .GROUPE_TOOL.IndexOf("!" & ComboGroupe.Text & ";") <> -1 Then '  gestion des outils ; présence dans cette liste

                                Dim intstr As String = i1.ToString
                                If i1 = 41 Then intstr = ""

                                If .recupPOT(ComboGroupe.Text) = intstr Then

                                    .actualgroupe = ComboGroupe.Text

                                    p.X = X_linea
                                    p.Y = Y_linea

                                    Dim valcorr As Integer = -8

                                    Dim istr As String = .recupPOT(ComboGroupe.Text)
                                    ' Single-digit positions are padded, so 5 prints as 05; an
                                    ' empty position stays empty.
                                    If istr.Length = 1 Then istr = "0" & istr
                                    e.Graphics.DrawString(istr, texte, stylo_couleur, p.X, p.Y + valcorr)
                                    e.Graphics.DrawString(.NOM_TOOL, texte, stylo_couleur, p.X + Marge_Num, p.Y + valcorr)
                                    e.Graphics.DrawString(.TYPE_TOOL, texte, stylo_couleur, p.X + Marge_Titre, p.Y + valcorr)
                                    e.Graphics.DrawString(.Commentaire, texte, stylo_couleur, p.X + Marge_Type, p.Y + valcorr)

                                    'Trace la ligne du bas
                                    e.Graphics.DrawLine(crayon_cadre, p.X - 10, p.Y + 20, p.X + Marge_Com, p.Y + 20)
                                    'Trace la ligne verticale de gauche
                                    e.Graphics.DrawLine(crayon_cadre, p.X - 10, p.Y + 20, p.X - 10, p.Y - 20)
                                    'Trace la ligne verticale
                                    e.Graphics.DrawLine(crayon_cadre, p.X + Marge_Num - 10, p.Y + 20, p.X + Marge_Num - 10, p.Y - 20)

                                    Y_linea += 40

                                    r += 1

                                End If ' gestion POT
                            End If ' gestion outils activé et dans liste

                        End If
                    End With
                Next 'parcourt des outils
            Next 'position de 1 à 41

        End If

        'Trace la verticale Numero

        e.Graphics.DrawLine(crayon_cadre, p.X - 10, m_ligne, p.X - 10, m_ligne + ((r + 1) * 40))
        ' The vertical borders run from y 160 down (r + 1) * 40 pixels, e.g. to 320 for three
        ' rows; p.X holds X_linea, 160, whether or not any row was printed.
        e.Graphics.DrawLine(crayon_cadre, p.X + (Marge_Num - 10), m_ligne, p.X + (Marge_Num - 10), m_ligne + ((r + 1) * 40))
        e.Graphics.DrawLine(crayon_cadre, p.X + (Marge_Titre - 10), m_ligne, p.X + (Marge_Titre - 10), m_ligne + ((r + 1) * 40))
        e.Graphics.DrawLine(crayon_cadre, p.X + (Marge_Type - 10), m_ligne, p.X + (Marge_Type - 10), m_ligne + ((r + 1) * 40))
        e.Graphics.DrawLine(crayon_cadre, p.X + Marge_Com, m_ligne, p.X + Marge_Com, m_ligne + ((r + 1) * 40))

        Y_linea = Y_linea + 10 : p.Y = Y_linea
        ' The fonts, pen and brush created above are released here.
        titre.Dispose() : texte.Dispose() : crayon_cadre.Dispose() : stylo_couleur.Dispose()
    End Sub

    ''' <summary>
    ''' Opens the project web page through the shell; failures are ignored.
    ''' </summary>
    Private Sub InfosSurLaDernièreVersionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InfosSurLaDernièreVersionToolStripMenuItem.Click

        Try
            System.Diagnostics.Process.Start("http://www.tool-manager.example")
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Points Helpcnc and Help.ShowHelp at help\help.chm under the application folder.
    ''' </summary>
    Private Sub AideToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AideToolStripMenuItem.Click

        'Récupère le path du .chm
        Dim path As String
        path = Application.StartupPath
        path += "\help\help.chm"

        'Affecte le path de help.chm au control Helpcnc

        Helpcnc.HelpNamespace = path

        Helpcnc.SetHelpNavigator(Me, HelpNavigator.TableOfContents)
        Help.ShowHelp(Me, path)

    End Sub

    Private Sub OptionsTool_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptionsTool.Click
        Dim FormOptions As New Options
        FormOptions.Show()
    End Sub

    ''' <summary>
    ''' The text and value handlers follow one pattern: fields that affect the results also call
    ''' CalculVC, and all then go through saveToolConditionnal.
    ''' </summary>
    Private Sub titre_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles titre.TextChanged
        saveToolConditionnal()
    End Sub

    Private Sub TypeOutil_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TypeOutil.TextChanged
        saveToolConditionnal()
    End Sub

    Private Sub longueur_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles longueur.ValueChanged
        saveToolConditionnal()
    End Sub

    ''' <summary>
    ''' CalculVC runs even during loads and new-tool entry, so the results follow the controls at
    ''' once.
    ''' </summary>
    Private Sub diametre_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles diametre.ValueChanged
        CalculVC() : saveToolConditionnal()
    End Sub

    Private Sub AvanceParDent_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AvanceParDent.ValueChanged
        CalculVC() : saveToolConditionnal()
    End Sub

    Private Sub NbDents_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NbDents.ValueChanged
        CalculVC() : saveToolConditionnal()
    End Sub

    Private Sub ChoixMat0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChoixMat0.CheckedChanged
        CalculVC() : saveToolConditionnal()
    End Sub

    Private Sub ChoixMat1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChoixMat1.CheckedChanged
        CalculVC() : saveToolConditionnal()
    End Sub


    Private Sub ChoixMat2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChoixMat2.CheckedChanged
        CalculVC() : saveToolConditionnal()
    End Sub

    Private Sub ChoixMat3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChoixMat3.CheckedChanged
        CalculVC() : saveToolConditionnal()
    End Sub

    Private Sub commentaire_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles commentaire.TextChanged
        saveToolConditionnal()
    End Sub

    Private Sub DateAchat_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateAchat.ValueChanged
        saveToolConditionnal()
    End Sub

    Private Sub LangagesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LangagesToolStripMenuItem.Click
        Dim fenetreLangue As FormGlobalization
        fenetreLangue = New FormGlobalization(Me)
        fenetreLangue.Show()
    End Sub

    ''' <summary>
    ''' Recalculates on each timer tick as well, apart from the control events.
    ''' </summary>
    Private Sub TimerVC_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerVC.Tick
        CalculVC()
    End Sub


    ''' <summary>
    ''' True if txt contains any comma-separated entry of conta, tested first as typed, then
    ''' ignoring case. Example: indOf with sprocket milling cutters 12 and fraise,frese,Milling
    ''' Cutters is True through the lowercase comparison.
    ''' </summary>
    Private Function indOf(ByVal txt As String, ByVal conta As String) As Boolean

        Dim tconta() As String = conta.Split(",")

        For i As Integer = 0 To tconta.Length - 1
            If txt.IndexOf(tconta(i)) <> -1 Then Return True
            If txt.ToLower.IndexOf(tconta(i).ToLower) <> -1 Then Return True
        Next

        Return False

    End Function

End Class
