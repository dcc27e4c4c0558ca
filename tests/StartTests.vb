''' <summary>
''' Starting in a new user folder copies the pictures, makes listoftools and datavc.xml, fills the
''' English material names and shows the demo label.
''' </summary>
Public Class StartTests
    <Fact>
    Sub StartMakesUserFolderAndFillsMaterials()
        Dim f As FormP = StartP()
        Assert.True(File.Exists(UserFile("images\fraise.jpg")))
        Assert.True(Directory.Exists(UserFile("listoftools")))
        Assert.True(File.Exists(UserFile("datavc.xml")))
        Assert.Contains("Cast Iron (soft)", f.listeVC.Items.Cast(Of String))
        Assert.True(f.LabelMODEDEMO.Visible)
        f.Close()
    End Sub
End Class
