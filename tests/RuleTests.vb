Imports System.Xml

''' <summary>The rules the jobs rest on: pots, the catalogue, the base file, the .lto export, parsing,
''' material names and the presets given by a typed tool type.</summary>
Public Class RuleTests
    ''' <summary>
    ''' NOM_TOOL is set to the id, so each export record's var0 begins with it.
    ''' </summary>
    Private Function Outil(id As String, groupe As String, Optional pot As String = Nothing, Optional type As Integer = 0) As C_TOOL
        Return New C_TOOL With {.ID_STR = id, .GROUPE_TOOL = groupe, .POT = pot, .TYPE_ELEMENT = type, .NOM_TOOL = id}
    End Function

    Private Sub DossierNeuf()
        ' UserFolder is shared state read by the file functions, so each test gets a fresh folder;
        ' the assembly attribute keeps the tests from running in parallel.
        UserFolder = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(UserFolder)
    End Sub

    <Fact>
    Sub PotIsSetAndReadPerList()
        Dim t As New C_TOOL
        Assert.Equal("", t.recupPOT("A"))
        t.addPOT("A", "1")
        Assert.Equal("A:1;", t.POT)
        t.POT = "A:3;B:7;"
        ' Setting a pot replaces the old entry for that list and appends the new one at the end,
        ' so "A:3;B:7;" becomes "B:7;A:5;".
        t.addPOT("A", "5")
        Assert.Equal("B:7;A:5;", t.POT)
        t.addPOT("XB", "7")
        ' Names match whole, not as endings: setting B removes "B:7;" but not "XB:7;", giving
        ' "A:5;XB:7;B:7;".
        t.addPOT("B", "7")
        Assert.Equal("A:5;XB:7;B:7;", t.POT)
        Assert.Equal("7", t.recupPOT("B"))
        Assert.Equal("", t.recupPOT("C"))
    End Sub

    <Fact>
    Sub CatalogueLooksUpCountsRenamesAndRemoves()
        Dim base As New C_TOOLS
        Dim a As C_TOOL = Outil("a", "!A;!B;", "XA:3;A:1;B:2;")
        base.Add(a)
        base.Add(Outil("a", "!C;"))
        base.Add(Nothing)
        base.Add(Outil("b", "!AB;"))
        base.Add(Outil("l", "A", type:=1))
        ' Of five adds, the duplicate id "a" and Nothing are not kept, so the count is 3 and
        ' GetByID still returns the first a.
        Assert.Equal(3, base.Count)
        Assert.Same(a, base.GetByID("a"))
        ' GetByID skips list records (TYPE_ELEMENT 1), which are found by name instead, and the
        ' name must match whole: "AB" is not "A".
        Assert.Null(base.GetByID("l"))
        Assert.Equal("l", base.GetListeByName("A").ID_STR)
        Assert.Null(base.GetListeByName("AB"))
        ' Only a counts in A; b's group "!AB;" does not.
        Assert.Equal(1, base.GetCountByName("A"))
        base.renameListe("A", "Z")
        Assert.Equal("!Z;!B;", a.GROUPE_TOOL)
        ' Renaming changes the group mark in place, but moves the pot to the end: "XA:3;A:1;B:2;"
        ' becomes "XA:3;B:2;Z:1;".
        Assert.Equal("XA:3;B:2;Z:1;", a.POT)
        base.renameListe("B", "")
        ' Renaming to an empty name drops the group mark but leaves the pot entry B:2.
        Assert.Equal("!Z;", a.GROUPE_TOOL)
        Assert.Equal("XA:3;B:2;Z:1;", a.POT)
        base.Remove("a")
        Assert.Null(base.GetByID("a"))
        Assert.Equal(2, base.Count)
    End Sub

    <Fact>
    Sub BaseFileRoundTripDropsUnfinishedRecord()
        DossierNeuf()
        ' An empty user folder loads as an empty catalogue.
        Assert.Equal(0, OuvrirBASE().Count)
        Dim base As New C_TOOLS
        Dim a As New C_TOOL With {.ID_STR = "a", .NOM_TOOL = "T1", .GROUPE_TOOL = "!M;", .TYPE_TOOL = "Fraise 10", .IMAGE_TOOL = "fraise.jpg", .TYPE_TOOL_MAT = 2, .TYPE_MACHINE = 1, .NbDents = 4, .Longeur = 30, .Diametre = 12.5, .AvanceParDent = 0.05, .DateAchat = New Date(2024, 3, 9), .DatefinDeVie = New Date(2025, 1, 2), .Commentaire = "long", .POT = "M:3;", .TYPE_ELEMENT = 0}
        base.Add(a)
        base.Add(New C_TOOL With {.ID_STR = "l", .GROUPE_TOOL = "M", .TYPE_ELEMENT = 1})
        SauvegardeToBASE(base)
        Dim lu As C_TOOLS = OuvrirBASE()
        Assert.Equal(2, lu.Count)
        Dim b As C_TOOL = lu.GetByID("a")
        For Each champ As Reflection.PropertyInfo In GetType(C_TOOL).GetProperties().Where(Function(p) p.CanWrite)
            ' Every writable property of C_TOOL survives a save and a reload.
            Assert.Equal(champ.GetValue(a), champ.GetValue(b))
        Next
        Assert.Equal("M", lu.GetListeByName("M").GROUPE_TOOL)

        Dim doc As New XmlDocument
        doc.Load(UserFolder & "\base_tool_cut.xml")
        ' Cutting the last field of the last record makes the loader drop that whole record,
        ' leaving 1 of 2.
        doc.DocumentElement.LastChild.RemoveChild(doc.DocumentElement.LastChild.LastChild)
        doc.Save(UserFolder & "\base_tool_cut.xml")
        Assert.Equal(1, OuvrirBASE().Count)
    End Sub

    <Fact>
    Sub ListExportIsInPotOrderWithElevenFields()
        DossierNeuf()
        Dim base As New C_TOOLS
        base.Add(Outil("libre", "!M;"))
        base.Add(Outil("deux", "!M;", "M:2;"))
        base.Add(Outil("autre", "!N;", "N:1;"))
        base.Add(Outil("hors", "!M;", "M:45;"))
        base.Add(Outil("un", "!M;", "M:1;"))
        SauvegardeFichierXmlTool(UserFolder & "\M.lto", base, "M")
        Dim doc As New XmlDocument
        doc.Load(UserFolder & "\M.lto")
        Dim fiches As XmlNodeList = doc.DocumentElement.SelectNodes("magOutils")
        ' Records come in pot order, un (1) then deux (2), then tools with no pot; hors with pot
        ' 45 and autre from list N are left out, and var0 is the name plus a space because the
        ' type is empty.
        Assert.Equal({"un ", "deux ", "libre "}, fiches.Cast(Of XmlNode).Select(Function(n) n("var0").InnerText))
        ' Each record has exactly the eleven fields var0 to var10.
        Assert.Equal(Enumerable.Range(0, 11).Select(Function(i) "var" & i), fiches(0).ChildNodes.Cast(Of XmlNode).Select(Function(n) n.Name))
    End Sub

    <Fact>
    Sub NumbersAreReadWithCommaOrDot()
        ' A comma is read as a decimal point, an empty string gives 0, and a trailing unit is
        ' ignored, so "12mm" gives 12.
        Assert.Equal(2.5!, trouveval("2,5"))
        Assert.Equal(0!, trouveval(""))
        Assert.Equal(12!, trouveval("12mm"))
        ' trouveINT rounds, so "3,7" gives "4"; zero and text that is not a number both give an
        ' empty string.
        Assert.Equal("4", trouveINT("3,7"))
        Assert.Equal("", trouveINT("0"))
        Assert.Equal("", trouveINT("abc"))
    End Sub

    <Fact>
    Sub MaterialNamesFollowLanguage()
        Dim langue As String = LangageApplication
        Try
            LangageApplication = "fr-FR"
            ' A name with no entry is returned as it is, as "Cast Iron" shows.
            Assert.Equal("Acier doux", traductionMatiere("Cast Iron (soft)"))
            Assert.Equal("Cast Iron", traductionMatiere("Cast Iron"))
            Assert.Equal("Cuivre", traductionMatiere("Copper"))
            LangageApplication = "it-IT"
            Assert.Equal("Cast Acciaio (medium duro)", traductionMatiere("Cast Iron (medium hard)"))
            LangageApplication = "en-US"
            Assert.Equal("Cast Iron (soft)", traductionMatiere("Cast Iron (soft)"))
        Finally
            ' LangageApplication is shared by other tests, so it is put back even if an assert
            ' fails.
            LangageApplication = langue
        End Try
    End Sub

    <Fact>
    Sub TypedToolTypeGivesPresetsLaterMatchesWin()
        Dim f As FormP = StartP()
        ' Each case holds the typed text, the expected picture, the diameter and TYPE_MACHINE; a
        ' number in the text becomes the diameter, and unknown text gives z_notool.jpg with 0.
        For Each cas As String() In {
            New String() {"fraise 80", "tourteau.jpg", "80", "0"},
            New String() {"Foret à pointer 8", "pointage.jpg", "8", "0"},
            New String() {"filetage int", "t_filetage_int.jpg", "0", "1"},
            New String() {"gorge", "t_gorge.jpg", "0", "1"},
            New String() {"unknown", "z_notool.jpg", "0", "0"}}
            f.ChoixTitre.Text = cas(0)
            f.Add_Op.PerformClick()
            Assert.Equal(cas(1), f.toolactive.IMAGE_TOOL)
            Assert.Equal(CSng(cas(2)), f.toolactive.Diametre)
            Assert.Equal(CInt(cas(3)), f.toolactive.TYPE_MACHINE)
        Next
        f.Close()
    End Sub
End Class
