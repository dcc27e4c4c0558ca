''' <summary>The language read from loca.txt at start, as the language dialog leaves it.</summary>
Public Class LanguageTests
    <Fact>
    Sub GermanStaysGermanAfterRestart()
        Dim f As FormP = StartP("de-DE")
        ' StartP writes loca.txt, which is read at start into LangageApplication and is left
        ' unchanged.
        Assert.Equal("de-DE", LangageApplication)
        Assert.Equal("de-DE", File.ReadAllText(UserFile("loca.txt")))
        f.LangagesToolStripMenuItem.PerformClick()
        Assert.True(Fenetre(Of FormGlobalization)().R_de_DE.Checked)
        Fenetre(Of FormGlobalization)().Close()
        f.OptionsTool.PerformClick()
        ' Dialog texts follow the language read at start; the German option text is checked as the
        ' program shows it.
        Assert.Equal("Zurücksetzen Geschwindigkeiten Cup", Fenetre(Of Options)().BtnReInitCV.Text)
        Fenetre(Of Options)().Close()
        f.Close()
    End Sub

    <Fact>
    Sub FrenchAndItalianTexts()
        Dim f As FormP = StartP("fr-FR")
        Assert.Equal("Liste des outils de coupe", f.ListTools.Text)
        Assert.Equal("Acier doux", f.listeVC.Items(0))
        f.Close()
        f = StartP("it-IT")
        Assert.Equal("lavorazione utensili da taglio", f.ListTools.Text)
        ' In Italian, the all-tools entry of ComboGroupe and the 16 tool-type presets are
        ' translated too.
        Assert.Equal("Tutti gli strumenti", f.ComboGroupe.Items(0))
        Assert.Equal(16, f.ChoixTitre.Items.Count)
        Assert.Contains("Frese 6", f.ChoixTitre.Items.Cast(Of String))
        f.Close()
    End Sub
End Class
