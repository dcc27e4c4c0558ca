''' <summary>The magazine slot editor (listetool), in a caller as the README shows it.</summary>
Public Class SlotEditorTests
    ''' <summary>The README's caller: MagOutils filled from the magOutils records of a .lto file.</summary>
    Private Class FormMagasin
        Inherits Form
        ''' <summary>
        ''' Rows 1 to 40 hold one record each and row 0 stays empty; column v holds field var v.
        ''' </summary>
        Public MagOutils(40, 10) As String

        Public Sub New(fichierLto As String, slot As Integer)
            Dim doc As New Xml.XmlDocument
            doc.Load(fichierLto)
            Dim n As Integer = 0
            For Each fiche As Xml.XmlNode In doc.DocumentElement.SelectNodes("magOutils")
                n += 1
                ' Records after the fortieth are ignored, since the array ends at row 40.
                If n > 40 Then Exit For
                For v As Integer = 0 To 10
                    MagOutils(n, v) = fiche("var" & v).InnerText
                Next
            Next
            Dim editeur As New listetool(slot, Me, Me, Me)
            ClientSize = editeur.Size
            Controls.Add(editeur)
        End Sub
    End Class

    ''' <summary>Slot 1 of list M1, which holds one tool made in the main window.</summary>
    Private Function Magasin() As FormMagasin
        ' The .lto file is made through the main window, which is then closed before the slot
        ' editor is opened on it.
        Dim f As FormP = StartP()
        AddList(f, "M1")
        AddTool(f, "Milling Cutters 10")
        f.Close()
        Dim appelant As New FormMagasin(UserFile("listoftools\M1.lto"), 1)
        appelant.Show()
        Application.DoEvents()
        Return appelant
    End Function

    <Fact>
    Sub ShowsSlotAndWritesItBack()
        Dim appelant As FormMagasin = Magasin()
        Dim editeur As listetool = appelant.Controls.OfType(Of listetool).Single()
        ' The slot shows T1 for pot 1, and a description with a leading space, because the tool's
        ' title is empty.
        Assert.Equal("T1", editeur.Numoutil.Text)
        Assert.Equal(" Milling Cutters 10", editeur.descriptionOutil.Text)
        Assert.Equal(10D, editeur.DiamOutil.Value)
        editeur.DiamOutil.Value = 16
        editeur.CommentaireOutil.Text = "neuf"
        ' Pressing Button1 writes the diameter to column 1 and the comment to column 4 of slot 1
        ' of the caller's MagOutils, then hides the caller.
        editeur.Button1.PerformClick()
        Assert.Equal({"16", "neuf"}, {appelant.MagOutils(1, 1), appelant.MagOutils(1, 4)})
        Assert.False(appelant.Visible)
    End Sub

    <Fact>
    Sub TurningHidesTeethDiameterAndLength()
        Dim appelant As FormMagasin = Magasin()
        Dim editeur As listetool = appelant.Controls.OfType(Of listetool).Single()
        Assert.True(editeur.NbDents.Visible)
        ' ModeTurn hides the teeth, diameter and length fields, which turning does not use.
        editeur.ModeTurn()
        Assert.Equal({False, False, False}, {editeur.NbDents.Visible, editeur.DiamOutil.Visible, editeur.LongOutil.Visible})
        appelant.Close()
    End Sub
End Class
