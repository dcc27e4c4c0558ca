''' <summary>
''' Localizes the main form FormP and a set of shared text fields according to LangageApplication.
''' TraductFormP chooses which per-language routine to run. Each routine writes fixed strings into
''' the form's control Text properties and also overwrites the module-level fields, so text read
''' from those fields afterwards is in the same language. LoadTitresTools refills the ChoixTitre
''' list with preset tool titles, and traductionMatiere rewrites a material name through chained
''' substring replacement. All of these only read LangageApplication, so it must be set before they
''' are called.
''' </summary>
Module Traduction
    ''' <summary>
    ''' These fields start with French text and keep it until a translation routine overwrites them.
    ''' Because they belong to the module, the routine run most recently decides their value for the
    ''' whole application, not for one form.
    ''' </summary>
    Public ajouterTrad As String = "Ajouter"
    Public limitLight As String = "Le mode light ne permet pas l'édition de plus de 50 outils"
    Public limitLight2 As String = "Non valable en mode Light"
    Public selectListe As String = "Veuillez selectionner une liste"
    Public tradavanceParDent As String = "Avance par dent"
    Public tradavanceParTour As String = "Avance par tour"
    Public colMachine As String = "Machine"
    Public colTitre As String = "Titre"
    Public colType As String = "Type"
    Public tradTousLesOutils As String = "Tous les outils"
    ''' <summary>
    ''' The French branch is empty, so for fr-FR neither the controls nor the fields are touched,
    ''' and whatever they already hold stays. Every other code, including de-DE, es-ES, hu-HU, pt-BR
    ''' and nl-NL, gets the English texts.
    ''' </summary>
    Public Sub TraductFormP(ByVal f As FormP)
        If LangageApplication = "fr-FR" Then
        Else
            TraductFormP_enUS(f)
        End If

        ' Italian is layered on top of English: for it-IT the English routine has already run, and
        ' the Italian one then overwrites the same controls and fields. Any text the Italian
        ' routine did not set would therefore stay in English.
        If LangageApplication = "it-IT" Then
            TraductFormP_itIT(f)
        End If
    End Sub

    ''' <summary>
    ''' Writes French strings into the same controls and fields that the other language routines
    ''' set, so running it after another language puts French back. TraductFormP does not call it.
    ''' </summary>
    Public Sub TraductFormP_Base(ByVal f As FormP)
        f.ListTools.Text = "Liste des outils de coupe"
        f.InfosTools.Text = "Informations outil :"
        f.LabelAddTools.Text = "Ajout d'un outil :"

        f.LabelH1R.Text = "Pour ajouter un nouvel outil saisissez le type d'outil puis appuyer sur la croix verte."
        f.LabelH2L.Text = "Pour créer une liste d'outils appuyer sur la croix verte."
        f.RadioButton1.Text = "fraisage"
        f.RadioButton2.Text = "tournage"

        f.Mtool.Text = "Edition d'un outil"
        f.Ntool.Text = "Nouvel outil !"
        f.LabelType.Text = "Type :"
        f.LabelTitre.Text = "Titre :"
        f.LabelTypeOutil.Text = "Type d'outil :"
        f.LabelLongueurUtile.Text = "Longueur utile :"
        f.LabelDiametre.Text = "Diametre :"
        f.LabelComment.Text = "LabelComment"
        f.GroupBoxMatiereTool.Text = "Utilisation générale"

        f.ChoixMat0.Text = "CARBURE ébauche"
        f.ChoixMat1.Text = "CARBURE Finition"
        f.ChoixMat2.Text = "ARS ébauche"
        f.ChoixMat3.Text = "ARS Finition"


        f.LabelAvanceParDent.Text = "Avance par dent"
        ' Only the per-tooth text has a label set here; the per-revolution text exists only in its
        ' field, so both are kept in fields for use elsewhere.
        tradavanceParDent = "Avance par dent"
        tradavanceParTour = "Avance par tour"
        f.LabelNbDents.Text = "Nombre de dents"


        ' ajouterTrad and limitLight are not tied to any control in this routine; only their field
        ' values change.
        ajouterTrad = "Ajouter"
        f.BtnAnnuler.Text = "Annuler"
        limitLight = "Le mode light ne permet pas l'édition de plus de 50 outils"


        f.CalculCoupe.Text = "Calcul vitesses de coupe :"
        f.LabelMateriauUsine.Text = "Matériau usiné :"
        f.BtnVC.Text = "Régler les vitesses de coupe"

        f.LabelRotationN.Text = "Rotation N"
        f.LabelAvanceF.Text = "Avance F"
        f.LabelRotationG96.Text = "Rotation N G96"
        f.LabelRotationG97.Text = "Rotation N G97"
        f.LabelAvanceF2.Text = "Avance F"
        f.LabelPourUnDiametreDe.Text = "Pour un diametre de  :"
        f.BtnAddToolExist.Text = "Ajouter des outils existants à cette liste"

        f.ImprimerCetteListeToolStripMenuItem.Text = "Imprimer cette liste d'outil"
        f.DébloquerLeLogicielToolStripMenuItem.Text = "Débloquer le logiciel complet"
        f.InfosSurLaDernièreVersionToolStripMenuItem.Text = "Infos sur la dernière version sur www.veltavo.com"
        f.OptionsTool.Text = "Options"
        f.AideToolStripMenuItem.Text = "Aide"


        ' These values are stored only in fields, with no control assignment in this routine, so
        ' they take effect wherever the fields are read next.
        colMachine = "Machine"
        colTitre = "Titre"
        colType = "Type"
        limitLight2 = "Non valable en mode Light"
        tradTousLesOutils = "Tous les outils"
        selectListe = "Veuillez selectionner une liste"
        f.LifeTool.Text = "Durée de vie de l'outil"
    End Sub

    ''' <summary>
    ''' Sets English texts for the same controls and fields. ChoixMat0 to ChoixMat3 receive the same
    ''' strings as in the French routine, so those four choices read identically in English and
    ''' French.
    ''' </summary>
    Public Sub TraductFormP_enUS(ByVal f As FormP)
        f.ListTools.Text = "List of cutting tools"
        f.InfosTools.Text = "Setails tools :"
        f.LabelAddTools.Text = "Add tool :"

        f.LabelH1R.Text = "To add a new tool type tool type and then press the green cross."
        f.LabelH2L.Text = "To create a list of tools press the green cross."
        f.RadioButton1.Text = "Milling"
        f.RadioButton2.Text = "Turning"


        f.Mtool.Text = "Editing a tool"
        f.Ntool.Text = "New tool!"
        f.LabelType.Text = "Type :"
        f.LabelTitre.Text = "Title :"
        f.LabelTypeOutil.Text = "Type of tool :"
        f.LabelLongueurUtile.Text = "Length :"
        f.LabelDiametre.Text = "Diameter :"
        f.LabelComment.Text = "Comment"
        f.GroupBoxMatiereTool.Text = "General use"

        f.ChoixMat0.Text = "CARBURE ébauche"
        f.ChoixMat1.Text = "CARBURE Finition"
        f.ChoixMat2.Text = "ARS ébauche"
        f.ChoixMat3.Text = "ARS Finition"


        f.LabelAvanceParDent.Text = "Feed per tooth"
        ' As in the French routine, the per-revolution text lives only in its field.
        tradavanceParDent = "Feed per tooth"
        tradavanceParTour = "Feed per revolution"
        f.LabelNbDents.Text = "Number of teeth"
        ajouterTrad = "Add"
        f.BtnAnnuler.Text = "Cancel"
        limitLight = "Light mode does not allow editing of more than 50 tools"


        f.CalculCoupe.Text = "Calculation cutting speeds :"
        f.LabelMateriauUsine.Text = "Machined material:"
        f.BtnVC.Text = "Adjust the cutting speed"


        f.LabelRotationN.Text = "Spindle speed N"
        f.LabelAvanceF.Text = "Feedrate F"
        f.LabelRotationG96.Text = "Rotational velocity N G96"
        f.LabelRotationG97.Text = "Rotational velocity N G97"
        f.LabelAvanceF2.Text = "Feedrate F"
        f.LabelPourUnDiametreDe.Text = "To a diameter of :"
        f.BtnAddToolExist.Text = "Add existing tools to this list"

        f.ImprimerCetteListeToolStripMenuItem.Text = "Print this tool list"
        f.DébloquerLeLogicielToolStripMenuItem.Text = "Unlock the full software"
        f.InfosSurLaDernièreVersionToolStripMenuItem.Text = "Information about the latest version www.veltavo.com"
        f.OptionsTool.Text = "Options"
        f.AideToolStripMenuItem.Text = "Help"

        colMachine = "Machine"
        colTitre = "Title"
        colType = "Type"
        limitLight2 = "Invalid mode Light"
        tradTousLesOutils = "All tools"
        selectListe = "Please select a list"


        f.LifeTool.Text = "Life of the tool"
    End Sub

    ''' <summary>
    ''' Sets Italian texts. Unlike the English routine, it also translates the four ChoixMat
    ''' material choices.
    ''' </summary>
    Public Sub TraductFormP_itIT(ByVal f As FormP)
        f.ListTools.Text = "lavorazione utensili da taglio"
        f.InfosTools.Text = "Informazioni utensili da taglio :"
        f.LabelAddTools.Text = "Aggiungere un utensile :"

        f.LabelH1R.Text = "Per aggiungere un nuovo tipo di tipo di utensile utensile e quindi premere la croce verde."
        f.LabelH2L.Text = "Per creare un elenco di strumenti premere il tasto croce verde."
        f.RadioButton1.Text = "fresatrice"
        f.RadioButton2.Text = "tornio"

        f.Mtool.Text = "Modifica di uno strumento"
        f.Ntool.Text = "Nuovo strumento!"
        f.LabelType.Text = "Type :"
        f.LabelTitre.Text = "Titolo :"
        f.LabelTypeOutil.Text = "Tipo di strumenti :"
        f.LabelLongueurUtile.Text = "Lunghezza :"
        f.LabelDiametre.Text = "Diametro :"
        f.LabelComment.Text = "Commento :"
        f.GroupBoxMatiereTool.Text = "Uso generale"

        f.ChoixMat0.Text = "Carburi sgrossatura"
        f.ChoixMat1.Text = "Carburi finire"
        f.ChoixMat2.Text = "HSS sgrossatura"
        f.ChoixMat3.Text = "HSS finire"

        f.LabelAvanceParDent.Text = "Avanzamento per dente"
        tradavanceParDent = "Avanzamento per dente"
        tradavanceParTour = "Avanzamento per tour"
        f.LabelNbDents.Text = "Numero di denti fresa"
        ajouterTrad = "aggiungere"
        f.BtnAnnuler.Text = "Annullare"
        limitLight = "Modalità di luce non permette la modifica di oltre 50 strumenti"

        f.CalculCoupe.Text = "Velocità di taglio :"
        f.LabelMateriauUsine.Text = "Materiali da lavorare :"
        f.BtnVC.Text = "Regolare velocità di taglio"

        f.LabelRotationN.Text = "Rotazione N"
        f.LabelAvanceF.Text = "Avanzamento F"
        f.LabelRotationG96.Text = "Rotazione N G96"
        f.LabelRotationG97.Text = "Rotazione N G97"
        ' LabelAvanceF2 copies the text assigned to LabelAvanceF just above, so the two feed
        ' labels always match. This line must stay after that assignment, or it would copy the
        ' previous language's text.
        f.LabelAvanceF2.Text = f.LabelAvanceF.Text
        f.LabelPourUnDiametreDe.Text = "per il diametro :"
        f.BtnAddToolExist.Text = "Aggiungi gli strumenti esistenti a questa lista"

        f.ImprimerCetteListeToolStripMenuItem.Text = "Stampa questo elenco"
        f.DébloquerLeLogicielToolStripMenuItem.Text = "Sblocca software"
        f.InfosSurLaDernièreVersionToolStripMenuItem.Text = "Informazioni sulla versione più recente www.veltavo.com"
        f.OptionsTool.Text = "Options"
        f.AideToolStripMenuItem.Text = "Aiuti"

        colMachine = "Macchine"
        colTitre = "Titolo"
        colType = "Type"
        limitLight2 = "Modalità Luce non valido"
        tradTousLesOutils = "Tutti gli strumenti"
        selectListe = "Si prega di selezionare un elenco"

        f.LifeTool.Text = "Vita dell'utensile di taglio"
    End Sub

    ''' <summary>
    ''' Rebuilds the ChoixTitre drop-down with preset tool titles for Italian or English. For fr-FR
    ''' and every other language the list is left as it is, keeping whatever items it already had.
    ''' </summary>
    Public Sub LoadTitresTools(ByVal f As FormP)
        If LangageApplication = "fr-FR" Then
        Else
            If LangageApplication = "it-IT" Then
                ' Clearing first keeps repeated calls from appending a second copy of the titles.
                f.ChoixTitre.Items.Clear()
                f.ChoixTitre.Items.Add("Frese 6")
                f.ChoixTitre.Items.Add("Frese 8")
                f.ChoixTitre.Items.Add("Frese 10")
                f.ChoixTitre.Items.Add("Frese 12")
                f.ChoixTitre.Items.Add("Frese 14")
                f.ChoixTitre.Items.Add("Frese 15")
                f.ChoixTitre.Items.Add("Frese 16")
                f.ChoixTitre.Items.Add("Punta da trapano 3.3")
                f.ChoixTitre.Items.Add("Punta da trapano 6")
                f.ChoixTitre.Items.Add("Punta da trapano 8")
                f.ChoixTitre.Items.Add("Punta da trapano 10")
                f.ChoixTitre.Items.Add("Punta da trapano 12")
                f.ChoixTitre.Items.Add("Punta da trapano 14")
                f.ChoixTitre.Items.Add("Punta da trapano 15")
                f.ChoixTitre.Items.Add("Punta da trapano 16")
                f.ChoixTitre.Items.Add("punte")
            End If
            ' The English list holds 15 titles and the Italian one 16; it is a separate set of
            ' entries, not a line-by-line translation.
            If LangageApplication = "en-US" Then
                f.ChoixTitre.Items.Clear()
                f.ChoixTitre.Items.Add("Milling Cutters 06")
                f.ChoixTitre.Items.Add("Milling Cutters 08")
                f.ChoixTitre.Items.Add("Milling Cutters 10")
                f.ChoixTitre.Items.Add("Milling Cutters 12")
                f.ChoixTitre.Items.Add("Milling Cutters 14")
                f.ChoixTitre.Items.Add("Milling Cutters 16")
                f.ChoixTitre.Items.Add("Milling Cutters 30")
                f.ChoixTitre.Items.Add("Milling Cutters 40")
                f.ChoixTitre.Items.Add("Milling Cutters 66")
                f.ChoixTitre.Items.Add("Milling Cutters 80")
                f.ChoixTitre.Items.Add("Drilling tool 3.3")
                f.ChoixTitre.Items.Add("Solid Carbide Taps-Solid 4")
                f.ChoixTitre.Items.Add("Lathe cutting tools")
                f.ChoixTitre.Items.Add("Root milling tools")
                f.ChoixTitre.Items.Add("Sprocket milling cutters")

            End If
        End If

    End Sub

    ''' <summary>
    ''' Translates a material name by running String.Replace in sequence. Only exact, case-sensitive
    ''' substrings change, and the surrounding text is kept. A name that matches no pattern, or any
    ''' language other than fr-FR and it-IT, comes back unchanged. For fr-FR, "Bronze (high
    ''' tensile)" becomes "Bronze" and "Wood hard" becomes "Bois dur".
    ''' </summary>
    Public Function traductionMatiere(ByVal n As String) As String
        If LangageApplication = "fr-FR" Then
            ' Whole Cast Iron phrases are matched, so the bracketed hardness goes with them: "Cast
            ' Iron (medium hard)" becomes "Acier mi-dur".
            n = n.Replace("Cast Iron (soft)", "Acier doux")
            n = n.Replace("Cast Iron (medium hard)", "Acier mi-dur")
            n = n.Replace("Cast Iron (hard chilled)", "Acier dur")

            n = n.Replace("Aluminum and its alloys", "Aluminium")
            n = n.Replace("Bronze (high tensile)", "Bronze")
            n = n.Replace("Wood soft", "Bois tendre")
            n = n.Replace("Wood hard", "Bois dur")
            n = n.Replace("Copper", "Cuivre")
            n = n.Replace("Shaping", "Fonte")
            n = n.Replace("Titanium alloys", "Titane")
        End If

        If LangageApplication = "it-IT" Then
            ' The Italian patterns are word fragments, and each one sees the output of the earlier
            ' ones. Only the matched word changes, so "Bronze (high tensile)" becomes "Bronzo
            ' (high tensile)".
            n = n.Replace("Iron", "Acciaio")
            n = n.Replace("Aluminum and its alloys", "Alluminio")
            n = n.Replace("Bronze", "Bronzo")
            n = n.Replace("Bois", "Legno")
            n = n.Replace(" soft", " gara")
            ' " medium hard" has to run before " hard". In the opposite order, " hard" would match
            ' first and leave " medium duro", and " semidura" could never be produced.
            n = n.Replace(" medium hard", " semidura")
            n = n.Replace(" hard", " duro")
            n = n.Replace("Cuivre", "rame")
            n = n.Replace("Panneaux", "Pannellatura")
            n = n.Replace("Shaping", "Ghisa")
            n = n.Replace("Titanium alloys", "Titanio")
        End If

        Return (n)
    End Function


End Module
