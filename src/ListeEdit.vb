''' <summary>
''' Dialog for renaming or deleting the tool list that is active in the owning FormP. On load it
''' shows the name held by the form's active C_TOOL. Saving or deleting updates f.toolbase, deletes
''' the list's .lto file in the user folder, and reloads the form's lists.
''' </summary>
Public Class ListeEdit
    Friend f As FormP
    Friend listeactive As C_TOOL

    Public Sub New(ByVal fo As FormP)
        f = fo
        listeactive = fo.listeactive
        InitializeComponent()
    End Sub

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click
        If TextNomListe.Text = "" Then MsgBox("Aucun nom") : Exit Sub

        ' Work happens only when the name changed. Saving under the same name just closes the
        ' dialog.
        If listeactive.GROUPE_TOOL <> TextNomListe.Text Then

            f.toolbase.renameListe(listeactive.GROUPE_TOOL, TextNomListe.Text)

            ' supprime le fichier ancien
            System.IO.File.Delete(WriteUserFolder.UserFolder & "\listoftools\" & listeactive.GROUPE_TOOL & ".lto")

            ' GROUPE_TOOL is updated only after the rename and the file delete, because both of
            ' those still need the old name.
            listeactive.GROUPE_TOOL = TextNomListe.Text

            ' The lists are reloaded before the combo text is set, so the new name is among the
            ' reloaded entries.
            f.ChargeListes()
            f.ComboGroupe.Text = TextNomListe.Text

            f.SauvegardeActualListe()

        End If

        Me.Close()
    End Sub

    Private Sub ListeEdit_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        TextNomListe.Text = listeactive.GROUPE_TOOL


        traduction()
    End Sub

    Private Sub BtnSuppListe_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnSuppListe.Click

        System.IO.File.Delete(WriteUserFolder.UserFolder & "\listoftools\" & listeactive.GROUPE_TOOL & ".lto")
        f.toolbase.Remove(listeactive.ID_STR)
        f.toolbase.renameListe(listeactive.GROUPE_TOOL, "")

        ' selectionne le premier
        f.ChargeListes()
        ' After the reload, the first combo entry is selected.
        f.ComboGroupe.SelectedIndex = 0

        Me.Close()
    End Sub


    Sub traduction()

        ' For "fr-FR", the texts from the designer stay as they are. "base" sets French texts in
        ' code, and any unlisted language keeps the designer texts.
        If WriteUserFolder.LangageApplication = "fr-FR" Then
        Else
            If WriteUserFolder.LangageApplication = "base" Then
                Me.Text = "Modifier liste d'outils"
                LabelNomDeLaListe.Text = "Nom de la liste :"
                BtnSuppListe.Text = "Supprimer cette liste"
                BtnSave.Text = "Enregistrer"
            End If

            If WriteUserFolder.LangageApplication = "it-IT" Then
                Me.Text = "Modifica elenco degli utensili da taglio"
                LabelNomDeLaListe.Text = "Nome elenco:"
                BtnSuppListe.Text = "Elimina elenco"
                BtnSave.Text = "Registro"
            End If
            If WriteUserFolder.LangageApplication = "en-US" Then
                Me.Text = "Edit list of tools"
                LabelNomDeLaListe.Text = "List Name:"
                BtnSuppListe.Text = "Delete this list"
                BtnSave.Text = "Save"
            End If
        End If

    End Sub
End Class
