Imports System.Text.RegularExpressions

Public Class PrintTests
    ''' <summary>
    ''' Prints to the CUPS PDF queue (the default printer here) and reads the page back with
    ''' pdftotext. The page is set to landscape: Mono draws the page units as points, which puts the
    ''' comment column past the edge of a portrait A4 page.
    ''' </summary>
    <Fact>
    Sub PrintShownListInPositionOrder()
        Dim f As FormP = StartP()
        Assert.Equal("Please select a list", Answer(Sub() f.ImprimerCetteListeToolStripMenuItem.PerformClick()))
        AddList(f, "M1")
        AddTool(f, "Milling Cutters 10")
        AddTool(f, "Drilling tool 3.3")
        f.titre.Text = "T2"
        f.commentaire.Text = "short"
        f.DataGridTools.Rows(0).Cells(1).Value = "3"
        Dim dossier As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        Dim avant As Date = Date.Now.AddSeconds(-1)
        f.PrintListe.DefaultPageSettings.Landscape = True
        Answer(Sub() f.ImprimerCetteListeToolStripMenuItem.PerformClick())
        ' The print button of the preview; under Mono the preview can leave its own controller on the
        ' document, so the standard one is set back.
        f.PrintListe.PrintController = New Drawing.Printing.StandardPrintController()
        f.PrintListe.Print()
        f.Close()
        Dim page As String = ""
        For i As Integer = 1 To 60
            Threading.Thread.Sleep(500)
            If Not Directory.Exists(dossier) Then Continue For
            For Each pdf As String In Directory.GetFiles(dossier, "*.pdf").Where(Function(p) File.GetLastWriteTime(p) >= avant)
                Dim lecture As New Diagnostics.Process With {.StartInfo = New Diagnostics.ProcessStartInfo("pdftotext", "-layout """ & pdf & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True}}
                lecture.Start()
                page = lecture.StandardOutput.ReadToEnd()
                lecture.WaitForExit()
            Next
            If page.Contains("M1") Then Exit For
        Next
        Assert.Matches(New Regex("02 +T2 +Drilling tool 3\.3 +short[\s\S]*03 +Milling Cutters 10"), page)
    End Sub
End Class
