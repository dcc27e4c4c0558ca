Imports System.Drawing

''' <summary>Tool pictures: presets, the grid thumbnail and the picture picker.</summary>
Public Class PictureTests
    <Fact>
    Sub NewToolShowsPresetPictureAndGridThumbnail()
        Dim f As FormP = StartP()
        f.ChoixTitre.Text = "Milling Cutters 10"
        f.Add_Op.PerformClick()
        ' Presets set fraise.jpg and show the picture before any save.
        Assert.Equal("fraise.jpg", f.toolactive.IMAGE_TOOL)
        Assert.NotNull(f.tool_vue.Image)
        f.BtnSaveTool.PerformClick()
        ' Once the tool is saved, its grid row shows the picture as a thumbnail of at most 35
        ' pixels each way.
        Dim vignette As Image = f.DataGridTools.Rows(0).Cells(5).FormattedValue
        Assert.True(vignette.Width <= 35 AndAlso vignette.Height <= 35)
        f.Close()
    End Sub

    <Fact>
    Sub LoadPickAndDeletePictureInPicker()
        Dim f As FormP = StartP()
        Dim outil As C_TOOL = AddTool(f, "Milling Cutters 10")
        Dim dehors As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(dehors)
        Using photo As New Bitmap(300, 200)
            photo.Save(Path.Combine(dehors, "cutter.jpg"), Imaging.ImageFormat.Jpeg)
        End Using

        ' A click on the tool picture opens the picker, kept in f.c_image.
        Clique(f.tool_vue)
        Dim picker As choiceimage = f.c_image
        ' The picture loaded through the file dialog is copied into the user images folder as my_
        ' plus its name and scaled to width 100: 300×200 becomes 100×67, since 200×100/300 is
        ' about 66.7.
        Answer(Sub() picker.BtnLoadImage.PerformClick(), Path.Combine(dehors, "cutter.jpg"))
        Using vignette As Image = Image.FromFile(UserFile("images\my_cutter.jpg"))
            Assert.Equal(New Size(100, 67), vignette.Size)
        End Using
        Dim choix As PictureBox = picker.Panel_Images.Controls.OfType(Of PictureBox).First(Function(p) p.Tag = "my_cutter.jpg")
        ' Picking a picture sets it on the active tool and hides the picker.
        Clique(choix)
        Assert.Equal("my_cutter.jpg", outil.IMAGE_TOOL)
        Assert.False(picker.Visible)

        Clique(f.tool_vue)
        ' The panel holds two boxes with the same tag; the last one is taken as the delete button.
        Dim supp As PictureBox = f.c_image.Panel_Images.Controls.OfType(Of PictureBox).Last(Function(p) p.Tag = "my_cutter.jpg")
        Clique(supp)
        ' Deleting removes the file, clears the picture of the tool that used it and drops its
        ' boxes from the panel.
        Assert.False(File.Exists(UserFile("images\my_cutter.jpg")))
        Assert.Equal("", outil.IMAGE_TOOL)
        Assert.DoesNotContain(f.c_image.Panel_Images.Controls.OfType(Of PictureBox), Function(p) p.Tag = "my_cutter.jpg")
        f.c_image.Close()
        f.Close()
    End Sub
End Class
