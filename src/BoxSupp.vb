''' <summary>
''' Dialog that deletes one tool, given by id_str, from the main form f: either out of the group
''' selected in f.ComboGroupe or out of the tool base altogether. Each choice reloads f's grid,
''' calls f.noedit, saves the base with SauvegardeToBASE and closes; cancel only closes.
''' </summary>
Public Class BoxSupp
    Friend id_str As String
    Friend f As FormP
    Public Sub New(ByVal idstr As String, ByVal fo As FormP)
        f = fo
        id_str = idstr
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

    End Sub
    ''' <summary>
    ''' Group membership is the token "!"+group+";" inside GROUPE_TOOL, removed by plain substring
    ''' replace: "!Drills;!Mills;" with Mills selected becomes "!Drills;". The tool stays in the
    ''' base, and the current list is saved too.
    ''' </summary>
    Private Sub BtnSuppListe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSuppListe.Click
        Dim list_current As String
        list_current = f.ComboGroupe.Text
        Dim outil As C_TOOL = f.toolbase.GetByID(id_str)
        outil.GROUPE_TOOL = outil.GROUPE_TOOL.Replace("!" + list_current + ";", "")
        f.DataGridToolsCharge()
        f.noedit()
        SauvegardeToBASE(f.toolbase)
        f.SauvegardeActualListe()
        Me.Close()
    End Sub

    Private Sub BtnSuppToutesListes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSuppToutesListes.Click
        ' Removing the record drops it from every group at once; unlike the single-list path,
        ' SauvegardeActualListe is not called.
        f.toolbase.Remove(id_str)
        f.DataGridToolsCharge()
        f.noedit()
        SauvegardeToBASE(f.toolbase)
        Me.Close()
    End Sub

    Private Sub BtnAnnuler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAnnuler.Click
        Me.Close()
    End Sub

    Private Sub BoxSupp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' With the first combo entry selected the single-list option is disabled, leaving only
        ' full removal or cancel.
        If f.ComboGroupe.SelectedIndex = 0 Then
            BtnSuppListe.Enabled = False
        End If
        traduction()
    End Sub
    Sub traduction()
        ' fr-FR and any unlisted language keep the designer texts; "base", it-IT and en-US
        ' overwrite them.
        If LangageApplication = "fr-FR" Then
        Else
            If LangageApplication = "base" Then
                Me.Text = "Suppression"
                LabelSuppressToolMode.Text = "Comment voulez vous supprimer cet outil ?"
                BtnSuppListe.Text = "Supprimer de cette liste"
                BtnSuppToutesListes.Text = "Supprimer de toutes les listes"
                BtnAnnuler.Text = "Annuler"
            End If

            If LangageApplication = "it-IT" Then
                Me.Text = "Rimuovere"
                LabelSuppressToolMode.Text = "Come si fa a rimuovere questo strumento?"
                BtnSuppListe.Text = "Rimuovi dalla lista"
                BtnSuppToutesListes.Text = "Rimuovere da tutte le liste"
                BtnAnnuler.Text = "Annullare"
            End If
            If LangageApplication = "en-US" Then
                Me.Text = "Remove"
                LabelSuppressToolMode.Text = "How do you remove this tool?"
                BtnSuppListe.Text = "Remove from list"
                BtnSuppToutesListes.Text = "Remove from all lists"
                BtnAnnuler.Text = "Cancel"
            End If
        End If
    End Sub
End Class
