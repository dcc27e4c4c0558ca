' Edits a table of per-material cutting values held in VC_table (rows 0 to 99, columns 0 to 5) and
' stores it as an XML file named datavc.xml in UserFolder. When the form loads, the file is read
' into the table and the list is filled with the non-empty names. Picking a list item copies that
' row into the text boxes. Saving copies the boxes back into the row and rewrites the whole file.
' On close, the form given to the constructor reloads the same file through its own
' charge_data_vc.
Imports System.Xml
Public Class FormVCxml
    '********************************************************************************
    Dim fgp As FormP
    ''' <summary>
    ''' The form passed in is kept so that FormClosed can tell it to reload the file.
    ''' </summary>
    Public Sub New(fi As Object)
        fgp = fi

        ' Cette fonction est requise par le Concepteur Windows Form
        InitializeComponent()
    End Sub
    'Cette fonction sert à charger la liste avec les nom de matière usinables
    Private Sub chargelistVc()
        ' The list position is used directly as the table row in chargeinfos and BtnSave_Click, so
        ' the two match only while the named rows run contiguously from row 0, as charge_data_vc
        ' fills them.
        For index As Int16 = 0 To 99
            If (VC_table(index, 0)) <> "" Then
                listeVC.Items.Add(VC_table(index, 0))
            End If
        Next
        ' Setting the index raises SelectedIndexChanged, which fills the text boxes for the first
        ' material.
        listeVC.SelectedIndex = 0

    End Sub

    Public Sub charge_data_vc(ByVal s As String)
        Dim fichierxml As New XmlDocument
        ' With no resolver, external resources the file refers to are not fetched while loading.
        fichierxml.XmlResolver = Nothing
        fichierxml.Load(s)
        ' Starts at -1 so that the first "nom" element lands in row 0.
        Dim compteur_m As Int32 = -1 'number record
        'sélectionne la liste des balises vc
        Dim noeuds As XmlNodeList = fichierxml.DocumentElement.GetElementsByTagName("vc")

        'chaque enfant 
        For Each noeud As XmlNode In noeuds

            For Each noeudEnfant As XmlNode In noeud.ChildNodes


                ' Each "nom" opens a new row, and the fields that follow fill that current row.
                ' Within a vc element, "nom" must therefore come before the other fields. Rows
                ' past the last loaded entry keep whatever they held before.
                If (noeudEnfant.LocalName = "nom") Then

                    compteur_m = compteur_m + 1
                    VC_table(compteur_m, 0) = noeudEnfant.InnerText

                End If
                If (noeudEnfant.LocalName = "carbure_eb") Then

                    VC_table(compteur_m, 1) = noeudEnfant.InnerText

                End If
                If (noeudEnfant.LocalName = "carbure_fi") Then

                    VC_table(compteur_m, 2) = noeudEnfant.InnerText

                End If
                If (noeudEnfant.LocalName = "ars_eb") Then

                    VC_table(compteur_m, 3) = noeudEnfant.InnerText

                End If
                If (noeudEnfant.LocalName = "ars_fi") Then

                    VC_table(compteur_m, 4) = noeudEnfant.InnerText

                End If
                'ajout du 06/05/2013
                If (noeudEnfant.LocalName = "densite") Then

                    VC_table(compteur_m, 5) = noeudEnfant.InnerText

                End If
            Next

        Next


    End Sub
    Public Sub save_data_vc(ByVal s As String)
        Dim fichierxml As New XmlDocument
        ' Builds a fresh document with a "data" root. Any earlier file content is replaced rather
        ' than merged.
        fichierxml.LoadXml("<data></data>")

        For index As Int16 = 0 To 99
            ' Only named rows are written. Each becomes a vc element whose children start with
            ' "nom", the order the reader relies on.
            If (VC_table(index, 0)) <> "" Then

                Dim noeudvc As XmlElement = fichierxml.CreateElement("vc")

                'champs nom matière
                Dim noeudchampsNom As XmlNode = fichierxml.CreateElement("nom")
                noeudchampsNom.InnerText = VC_table(index, 0)
                noeudvc.AppendChild(noeudchampsNom)

                'champs carbure eb matière
                Dim noeudchampsCar_eb As XmlNode = fichierxml.CreateElement("carbure_eb")
                noeudchampsCar_eb.InnerText = VC_table(index, 1)
                noeudvc.AppendChild(noeudchampsCar_eb)

                'champs carbure fi matière
                Dim noeudchampsCar_fi As XmlNode = fichierxml.CreateElement("carbure_fi")
                noeudchampsCar_fi.InnerText = VC_table(index, 2)
                noeudvc.AppendChild(noeudchampsCar_fi)

                'champs ARS eb matière
                Dim noeudchampsars_eb As XmlNode = fichierxml.CreateElement("ars_eb")
                noeudchampsars_eb.InnerText = VC_table(index, 3)
                noeudvc.AppendChild(noeudchampsars_eb)

                'champs ARS fi matière
                Dim noeudchampsars_fi As XmlNode = fichierxml.CreateElement("ars_fi")
                noeudchampsars_fi.InnerText = VC_table(index, 4)
                noeudvc.AppendChild(noeudchampsars_fi)
                'ajout du 06/05/2013
                'champs densite matière
                Dim noeudchampsDensite As XmlNode = fichierxml.CreateElement("densite")
                noeudchampsDensite.InnerText = VC_table(index, 5)
                noeudvc.AppendChild(noeudchampsDensite)

                fichierxml.DocumentElement.AppendChild(noeudvc)

            End If

        Next index


        fichierxml.Save(s)
    End Sub
    Private Sub FormVCxml_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' The owning form reloads its copy so it sees any edits saved here.
        fgp.charge_data_vc(UserFolder + "\datavc.xml")

    End Sub

    Private Sub FormVCxml_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The table must be loaded before chargelistVc reads names from it.
        charge_data_vc(UserFolder + "\datavc.xml")
        chargelistVc()

    End Sub
   
    Private Sub chargeinfos()
        Dim index As Integer = listeVC.SelectedIndex
        Textnom.Text = traductionMatiere(VC_table(index, 0))
        TextVar1.Text = VC_table(index, 1)
        TextVar2.Text = VC_table(index, 2)
        TextVar3.Text = VC_table(index, 3)
        TextVar4.Text = VC_table(index, 4)
        TextDensite.Text = VC_table(index, 5)
    End Sub

    Private Sub listeVC_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listeVC.SelectedIndexChanged
        chargeinfos()
    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        Dim index As Integer = listeVC.SelectedIndex
        ' The name is replaced only when the box differs from the translated display. For example,
        ' a row stored as "X" and shown as "Y" keeps "X" if the user leaves "Y".
        If Textnom.Text <> traductionMatiere(VC_table(index, 0)) Then VC_table(index, 0) = Textnom.Text
        VC_table(index, 1) = TextVar1.Text
        VC_table(index, 2) = TextVar2.Text
        VC_table(index, 3) = TextVar3.Text
        VC_table(index, 4) = TextVar4.Text
        'ajout du 06/05/2013
        VC_table(index, 5) = trouveval(TextDensite.Text)
        ' Every click rewrites the whole file from the table, not just this row.
        save_data_vc(UserFolder + "\datavc.xml")

    End Sub

    Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.Click
        Me.Close()
    End Sub
    Public Sub traduction()
        ' Only the fr-FR culture changes the texts. Every other language keeps the designer's
        ' texts.
        If (LangageApplication = "fr-FR") Then

            Me.Text = "Edition des vitesses de coupes"

            LabelNameMaterial.Text = "Nom du materiau"
            LabelCarbEbauche.Text = "Carbure ébauche"
            LabelCarFin.Text = "Carbure finition"
            LabelARSEbau.Text = "A.R.S ébauche"
            LabelARSFinit.Text = "A.R.S finition"
            LabelDensite.Text = "Densité Kg/dm3"
            BtnSave.Text = "Enregistrer"
            ButtonClose.Text = "Close"

        End If
    End Sub

End Class
