Imports System.Xml

''' <summary>One test for each job of the main window and the dialogs it opens.</summary>
Public Class JobTests
    <Fact>
    Sub AddToolGetsPresetsJoinsShownListAndLightModeLimit()
        ' The add path, checked step by step: presets from the typed type, then saving to the base
        ' file, then joining the shown list, then the light-mode limit on the number of tools.
        Dim f As FormP = StartP()
        f.ChoixTitre.Text = "Milling Cutters 80"
        f.Add_Op.PerformClick()
        ' Typing "Milling Cutters 80" and pressing the green cross fills the form from presets:
        ' diameter 80, picture tourteau.jpg and the milling radio button, before anything is
        ' saved.
        Assert.Equal(80D, f.diametre.Value)
        Assert.Equal("tourteau.jpg", f.toolactive.IMAGE_TOOL)
        Assert.True(f.RadioButton1.Checked)
        ' Only the save button writes the new tool into base_tool_cut.xml in the user folder.
        f.BtnSaveTool.PerformClick()
        Assert.Contains("<TYPE_TOOL>Milling Cutters 80</TYPE_TOOL>", File.ReadAllText(UserFile("base_tool_cut.xml")))

        ' Once list M1 is created it is the list shown, so each tool added after it joins M1 and
        ' takes the next pot: 1 for the first, 2 for the second.
        AddList(f, "M1")
        Dim a As C_TOOL = AddTool(f, "Milling Cutters 10")
        Dim b As C_TOOL = AddTool(f, "Drilling tool 3.3")
        Assert.Equal("1", a.recupPOT("M1"))
        Assert.Equal("2", b.recupPOT("M1"))
        ' The tool has no title, so the .lto record's var0 is an empty title, a space, then the
        ' type, which gives the leading space.
        Assert.Contains("<var0> Drilling tool 3.3</var0>", Lto("M1"))

        ' Three tools already exist, so these fifty dummy records take the base past the 50-tool
        ' light-mode limit without going through the form.
        For i As Integer = 1 To 50
            f.toolbase.Add(New C_TOOL With {.ID_STR = "x" & i})
        Next
        ' Past the limit the green cross is refused with a message box, and the active tool stays
        ' the last one saved.
        Assert.Equal("Light mode does not allow editing of more than 50 tools", Answer(Sub() f.Add_Op.PerformClick()))
        Assert.Same(b, f.toolactive)
        f.Close()
    End Sub

    <Fact>
    Sub OpenToolFromGridAndEditIt()
        ' Cancel leaves add mode; a click in column 3 of row 0 then opens the first tool and loads
        ' its diameter and type into the form.
        Dim f As FormP = StartP()
        AddTool(f, "Milling Cutters 12")
        AddTool(f, "Drilling tool 3.3")
        f.BtnAnnuler.PerformClick()
        CellClick(f.DataGridTools, 3, 0)
        Assert.Equal(12D, f.diametre.Value)
        Assert.Equal("Milling Cutters 12", f.TypeOutil.Text)
        ' Title and type edits reach grid columns 3 and 4 at once, without a save.
        f.titre.Text = "T12"
        f.TypeOutil.Text = "End mill 12"
        Assert.Equal("T12", f.DataGridTools.Rows(0).Cells(3).Value)
        Assert.Equal("End mill 12", f.DataGridTools.Rows(0).Cells(4).Value)
        f.Close()
        ' Closing the window writes the edited tool into the base file.
        Dim base As String = File.ReadAllText(UserFile("base_tool_cut.xml"))
        Assert.Contains("<NOM_TOOL>T12</NOM_TOOL>", base)
        Assert.Contains("<TYPE_TOOL>End mill 12</TYPE_TOOL>", base)
    End Sub

    <Fact>
    Sub RemoveToolFromShownListThenFromBase()
        Dim f As FormP = StartP()
        AddList(f, "M1")
        Dim a As C_TOOL = AddTool(f, "Milling Cutters 10")
        CellClick(f.DataGridTools, 6, 0)
        ' "Delete from list" takes the tool out of M1 and its export, but the same object is still
        ' in the base.
        Fenetre(Of BoxSupp)().BtnSuppListe.PerformClick()
        Assert.Equal(0, f.DataGridTools.Rows.Count)
        Assert.Same(a, f.toolbase.GetByID(a.ID_STR))
        Assert.DoesNotContain("magOutils", Lto("M1"))

        ' Index 0 of ComboGroupe is the entry for all tools; the tool now shows there.
        f.ComboGroupe.SelectedIndex = 0
        CellClick(f.DataGridTools, 6, 0)
        Dim boite As BoxSupp = Fenetre(Of BoxSupp)()
        ' With no list shown, the list-only delete button is disabled, and deleting from all lists
        ' removes the tool from the base and from the file.
        Assert.False(boite.BtnSuppListe.Enabled)
        boite.BtnSuppToutesListes.PerformClick()
        Assert.Null(f.toolbase.GetByID(a.ID_STR))
        Assert.DoesNotContain(a.ID_STR, File.ReadAllText(UserFile("base_tool_cut.xml")))
        f.Close()
    End Sub

    <Fact>
    Sub CreateListRefusesEmptyNameAndLightModeLimit()
        Dim f As FormP = StartP()
        AddList(f, "M1")
        Assert.Equal("M1", f.ComboGroupe.SelectedItem)
        f.BtnAddGroupe.PerformClick()
        Dim dialogue As ListeAdd = Fenetre(Of ListeAdd)()
        ' An empty name is refused with "Aucun nom", and the combo keeps two items: the all-tools
        ' entry and M1.
        Assert.Equal("Aucun nom", Answer(Sub() dialogue.BtnAjouterListe.PerformClick()))
        Assert.Equal(2, f.ComboGroupe.Items.Count)
        dialogue.Close()
        For i As Integer = 2 To 5
            AddList(f, "M" & i)
        Next
        ' After four more AddList calls, pressing the add-list button is refused with a message
        ' and leaves no ListeAdd dialog open.
        Assert.Equal("Light mode does not allow more than 2 edition tool lists", Answer(Sub() f.BtnAddGroupe.PerformClick()))
        Assert.Empty(Application.OpenForms.OfType(Of ListeAdd))
        f.Close()
    End Sub

    <Fact>
    Sub RenameThenDeleteList()
        Dim f As FormP = StartP()
        AddList(f, "M1")
        Dim a As C_TOOL = AddTool(f, "Milling Cutters 10")
        Dim b As C_TOOL = AddTool(f, "Milling Cutters 12")
        ' Setting row 0's number cell to "3" moves tool a to pot 3 in M1, while b keeps pot 2.
        f.DataGridTools.Rows(0).Cells(1).Value = "3"
        f.BtnEditGroupe.PerformClick()
        Dim edition As ListeEdit = Fenetre(Of ListeEdit)()
        Assert.Equal("M1", edition.TextNomListe.Text)
        edition.TextNomListe.Text = ""
        ' An empty name is refused and a keeps its group "!M1;".
        Assert.Equal("Aucun nom", Answer(Sub() edition.BtnSave.PerformClick()))
        Assert.Equal("!M1;", a.GROUPE_TOOL)
        edition.TextNomListe.Text = "M2"
        edition.BtnSave.PerformClick()
        ' Renaming moves the group mark and the pots to M2, deletes M1.lto and writes M2.lto in
        ' pot order, so b (pot 2) comes before a (pot 3).
        Assert.Equal("!M2;", a.GROUPE_TOOL)
        Assert.Equal("M2", f.ComboGroupe.Text)
        Assert.Equal({"3", "2"}, {a.recupPOT("M2"), b.recupPOT("M2")})
        Assert.False(File.Exists(UserFile("listoftools\M1.lto")))
        Assert.True(Lto("M2").IndexOf("<var0> Milling Cutters 12</var0>") < Lto("M2").IndexOf("<var0> Milling Cutters 10</var0>"))

        f.BtnEditGroupe.PerformClick()
        ' Deleting the list shows all tools again and clears the group of each tool that was in
        ' it.
        Fenetre(Of ListeEdit)().BtnSuppListe.PerformClick()
        Assert.DoesNotContain("M2", f.ComboGroupe.Items.Cast(Of String))
        Assert.Equal(0, f.ComboGroupe.SelectedIndex)
        Assert.Equal("", a.GROUPE_TOOL)
        Assert.False(File.Exists(UserFile("listoftools\M2.lto")))
        f.Close()
    End Sub

    <Fact>
    Sub AddExistingToolsToShownList()
        Dim f As FormP = StartP()
        ' Tool a is made before any list exists, so it is in no list; b is made while M1 is shown
        ' and joins it.
        Dim a As C_TOOL = AddTool(f, "Milling Cutters 10")
        f.titre.Text = "T10"
        AddList(f, "M1")
        Dim b As C_TOOL = AddTool(f, "Milling Cutters 12")
        f.BtnAddToolExist.PerformClick()
        Dim ajout As ToolAdd = Fenetre(Of ToolAdd)()
        ' The ToolAdd grid offers only tools not yet in M1, which here is just a.
        Assert.Equal(1, ajout.DataGridTools.Rows.Count)
        Assert.Equal(a.ID_STR, ajout.DataGridTools.Rows(0).Cells(0).Value)
        ' Columns are found by header text, because their positions are not fixed.
        Dim entetes = ajout.DataGridTools.Columns.Cast(Of DataGridViewColumn).Select(Function(c) c.HeaderText).ToList()
        Assert.Equal("T10", ajout.DataGridTools.Rows(0).Cells(entetes.IndexOf("Titre")).Value)
        Assert.Equal("Milling Cutters 10", ajout.DataGridTools.Rows(0).Cells(entetes.IndexOf("Type")).Value)
        ' A click on the last column adds a to M1 with the next pot, 2, after b's pot 1; a's title
        ' T10 then leads its var0 in the export.
        CellClick(ajout.DataGridTools, entetes.Count - 1, 0)
        Assert.Equal("2", a.recupPOT("M1"))
        Assert.Equal(2, f.DataGridTools.Rows.Count)
        Assert.Contains("<var0>T10 Milling Cutters 10</var0>", Lto("M1"))
        ajout.BtnFermer.PerformClick()
        f.Close()
    End Sub

    <Fact>
    Sub ListGridInPositionOrderAndNumberCellSetsPosition()
        Dim f As FormP = StartP()
        AddList(f, "M1")
        Dim a As C_TOOL = AddTool(f, "Milling Cutters 10")
        Dim b As C_TOOL = AddTool(f, "Milling Cutters 12")
        Dim c As C_TOOL = AddTool(f, "Milling Cutters 14")
        ' An emptied number cell removes a's pot in M1, and "1" on row 2 gives c pot 1.
        f.DataGridTools.Rows(0).Cells(1).Value = ""
        f.DataGridTools.Rows(2).Cells(1).Value = "1"
        Assert.Equal("", a.recupPOT("M1"))
        Assert.Equal("1", c.recupPOT("M1"))
        ' Reloading sorts by pot: c (1), then b (2), then a, which has no pot, last.
        f.DataGridToolsCharge()
        Dim ordre = f.DataGridTools.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(0).Value)
        Assert.Equal({c.ID_STR, b.ID_STR, a.ID_STR}, ordre)
        f.Close()
    End Sub

    <Fact>
    Sub CuttingDataForMillingAndTurning()
        Dim f As FormP = StartP()
        AddTool(f, "Milling Cutters 10")
        f.listeVC.SelectedItem = "Mild steel"
        f.NbDents.Value = 4
        ' Cutting data is recomputed on a timer, so the test lets the window run past a second
        ' before reading RotF and AvaF.
        Attendre(1100)
        ' Mild steel with 4 teeth on the 10 mm cutter gives 5724 rpm and a feed of 3434; ChoixMat1
        ' changes the speed to 7950.
        Assert.Equal("5724", f.RotF.Text)
        Assert.Equal("3434", f.AvaF.Text)
        f.ChoixMat1.Checked = True
        Attendre(1100)
        Assert.Equal("7950", f.RotF.Text)

        ' The second radio button switches to turning: PanelTurn shows, and a 50 mm diameter gives
        ' 250 for G96, 1590 for G97 and a feed of 0.15.
        f.RadioButton2.Checked = True
        f.NumericDiaT.Value = 50
        Attendre(1100)
        Assert.True(f.PanelTurn.Visible)
        Assert.Equal("250", f.RotG96.Text)
        Assert.Equal("1590", f.RotG97.Text)
        Assert.Equal("0.15", f.AvaT.Text)
        f.Close()
    End Sub

    <Fact>
    Sub EditedCuttingSpeedIsSavedAndUsed()
        Dim f As FormP = StartP()
        AddTool(f, "Milling Cutters 10")
        f.BtnVC.PerformClick()
        Dim table As FormVCxml = Fenetre(Of FormVCxml)()
        table.listeVC.SelectedItem = "Mild steel"
        table.TextVar1.Text = "200"
        ' Saving in the FormVCxml table writes the new speed into the user's datavc.xml under
        ' carbure_eb; after the material is chosen again, the main form shows 6360 rpm with it.
        table.BtnSave.PerformClick()
        table.ButtonClose.PerformClick()
        Dim doc As New XmlDocument
        doc.Load(UserFile("datavc.xml"))
        Assert.Equal("200", doc.SelectSingleNode("/data/vc[nom='Mild steel']/carbure_eb").InnerText)
        f.listeVC.SelectedItem = "Mild steel"
        Assert.Equal("6360", f.RotF.Text)
        f.Close()

        f = StartP("it-IT")
        f.BtnVC.PerformClick()
        table = Fenetre(Of FormVCxml)()
        table.listeVC.SelectedItem = "Bronze (high tensile)"
        ' In Italian the table shows the translated name, but saving still finds the record by its
        ' English nom.
        Assert.Equal("Bronzo (high tensile)", table.Textnom.Text)
        table.TextVar1.Text = "120"
        table.BtnSave.PerformClick()
        table.ButtonClose.PerformClick()
        doc.Load(UserFile("datavc.xml"))
        Assert.Equal("120", doc.SelectSingleNode("/data/vc[nom='Bronze (high tensile)']/carbure_eb").InnerText)
        f.Close()
    End Sub

    <Fact>
    Sub OptionsResetCuttingSpeeds()
        Dim f As FormP = StartP()
        ' The user datavc.xml is first emptied, so the assert proves that the reset copies the
        ' shipped file next to the executable over it.
        File.WriteAllText(UserFile("datavc.xml"), "<data></data>")
        f.OptionsTool.PerformClick()
        Fenetre(Of Options)().BtnReInitCV.PerformClick()
        Assert.Equal(File.ReadAllText(Path.Combine(Application.StartupPath, "datavc.xml")), File.ReadAllText(UserFile("datavc.xml")))
        f.Close()
    End Sub

    <Fact>
    Sub UnlockRefusesWrongKeyAndStaysLight()
        Dim f As FormP = StartP()
        f.DébloquerLeLogicielToolStripMenuItem.PerformClick()
        Dim licence As licensequest = Fenetre(Of licensequest)()
        licence.licen1.Text = "123456789"
        licence.licen2.Text = "Workshop"
        licence.Licen_A.Text = "ABCDEF"
        ' A wrong key gives a message, writes no rearprog.sto and leaves the program in demo mode
        ' with its label shown.
        Assert.Equal("Votre licence n'est pas valide !!", Answer(Sub() licence.Button1.PerformClick()))
        Assert.False(File.Exists(UserFile("rearprog.sto")))
        Assert.True(f.MODEDEMO)
        Assert.True(f.LabelMODEDEMO.Visible)
        f.Close()
    End Sub
End Class
