''' <summary>
''' Lets the user pick the application language from one radio button per culture code, then saves
''' it and restarts. On load, the button matching LangageApplication is checked. OK turns the
''' checked button back into a code, writes it to loca.txt in the user folder and calls
''' Application.Restart.
''' </summary>
Public Class FormGlobalization
    Dim FormReload As FormP

    Public Sub New(ByVal fe As Object)
        MyBase.New()
        FormReload = fe
        ' Cet appel est requis par le concepteur.
        InitializeComponent()

        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().
    End Sub

    Private Sub FormGlobalization_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' If LangageApplication holds none of these eight codes, no button starts checked.
        If LangageApplication = "en-US" Then R_en_US.Checked = True
        If LangageApplication = "de-DE" Then R_de_DE.Checked = True
        If LangageApplication = "fr-FR" Then R_fr_FR.Checked = True
        If LangageApplication = "es-ES" Then R_es_ES.Checked = True
        If LangageApplication = "it-IT" Then R_it_IT.Checked = True
        If LangageApplication = "hu-HU" Then R_hu_HU.Checked = True
        If LangageApplication = "pt-BR" Then R_pt_BR.Checked = True
        If LangageApplication = "nl-NL" Then R_nl_NL.Checked = True
    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        ' en-US is the fallback when no button is checked; if several were checked, the last one
        ' in this order would win.
        Dim lg As String = "en-US"
        If R_en_US.Checked Then lg = "en-US"
        If R_de_DE.Checked Then lg = "de-DE"
        If R_fr_FR.Checked Then lg = "fr-FR"
        If R_es_ES.Checked Then lg = "es-ES"
        If R_it_IT.Checked Then lg = "it-IT"
        If R_hu_HU.Checked Then lg = "hu-HU"
        If R_pt_BR.Checked Then lg = "pt-BR"
        If R_nl_NL.Checked Then lg = "nl-NL"


        ModuleEnregistrerBASE.SauverTexte(WriteUserFolder.UserFolder & "\loca.txt", lg)

        Application.Restart()
    End Sub
End Class
