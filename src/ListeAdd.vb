''' <summary>
''' Creates a new named tool list inside the calling FormP's toolbase and selects it there. A list
''' is stored as a C_TOOL whose TYPE_ELEMENT is 1 and whose tool type and name are empty. The owner
''' form then reloads its lists and its group combo is set to the new name. On load, the captions
''' are set according to the application language.
''' </summary>
Public Class ListeAdd

    Friend f As FormP 'formulaire source
    Public Sub New(ByVal fo As FormP)

        f = fo
        ' Cet appel est requis par le concepteur.
        InitializeComponent()
        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().
    End Sub

    Private Sub BtnAjouterListe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAjouterListe.Click
        Dim nouvelleListe As C_TOOL
        ' Only an exactly empty name is refused, so a name made of spaces is accepted.
        If Me.TextNomListe.Text = "" Then
            MsgBox("Aucun nom")
        Else
            nouvelleListe = New C_TOOL
            nouvelleListe.GROUPE_TOOL = Me.TextNomListe.Text
            nouvelleListe.TYPE_ELEMENT = 1
            nouvelleListe.TYPE_TOOL = ""
            nouvelleListe.NOM_TOOL = ""
            ' "LISTE" plus a whole number from 0 to 5000 is appended to the current ID_STR, so a
            ' Rnd result of 0.25 adds LISTE1250.
            nouvelleListe.ID_STR += "LISTE" & CInt(Rnd() * 5000)  'creation d'un Id_str
            f.toolbase.Add(nouvelleListe)
            ' The lists are reloaded after Add so that the new name already exists when the combo
            ' text is set to it.
            f.ChargeListes()
            f.ComboGroupe.Text = Me.TextNomListe.Text
            Me.Close()
        End If
    End Sub

    Private Sub BtnAnnuler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAnnuler.Click
        Me.Close()
    End Sub

    Private Sub ListeAdd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '---------------------------------------------------------------------------------
        'traduction des textes suivant la langue
        '----------------------------------------------------------------------------------

        traduction()
    End Sub
    Sub traduction()

        '---------------------------------------------------------------------------------
        'traduction des textes suivant la langue
        '----------------------------------------------------------------------------------

        Select Case WriteUserFolder.LangageApplication
            ' fr-FR changes nothing and keeps the designer captions. The "base" case sets French
            ' texts explicitly, and any language not listed also keeps the designer captions.
            Case "fr-FR"

            Case "base"
                Me.Text = "Nouvelle liste d'outils"
                Me.LabelNomdeLaListe.Text = "Nom de la liste :"
                Me.BtnAjouterListe.Text = "Ajouter cette liste"
                Me.BtnAnnuler.Text = "Annuler"
            Case "it-IT"
                Me.Text = "Nuovo elenco di utensili da taglio"
                Me.LabelNomdeLaListe.Text = "Nome elenco:"
                Me.BtnAjouterListe.Text = "Aggiungi alla lista"
                Me.BtnAnnuler.Text = "Annullare"
            Case "en-US"
                Me.Text = "New tool list"
                Me.LabelNomdeLaListe.Text = "List Name:"
                Me.BtnAjouterListe.Text = "Add this list"
                Me.BtnAnnuler.Text = "Cancel"
        End Select
    End Sub

End Class
