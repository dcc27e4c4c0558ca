''' <summary>
''' Image picker over UserFolder\images: each .jpg shows as a thumbnail whose click goes to
''' Fgen.chargeimage, beside a delete icon handled by suppimage. Loading through AquerirIMG or
''' deleting rebuilds the panel with ListeImage, and both keep imgsupp, a semicolon-separated list
''' of deleted paths, in step: deleting appends a path, loading a file of that name takes it out.
''' </summary>
Public Class choiceimage

    Private Sub choiceimage_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Panel_Images.Width = 553
        ListeImage()
        traduction()
    End Sub

    Private Sub BtnLoadImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLoadImage.Click
        Dim img_selected As String
        img_selected = AquerirIMG()
        If img_selected <> "" Then
            Dim img_distant As String = UserFolder + "\images\" + img_selected
            ' IndexOf finds the bare path but Replace needs the trailing semicolon, the exact form
            ' suppimage appends.
            If imgsupp.IndexOf(img_distant) <> -1 Then
                imgsupp = imgsupp.Replace(img_distant + ";", "")
            End If
            ListeImage()
        End If
    End Sub
    Sub suppimage(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim nomfich As String
        nomfich = CStr(DirectCast(sender, PictureBox).Tag)
        ' When the deleted file is the active tool's image, the tool's reference, the preview and
        ' the combo text are cleared so nothing still names it.
        If Fgen.toolactive.IMAGE_TOOL = nomfich Then
            Fgen.toolactive.IMAGE_TOOL = ""
            Fgen.tool_vue.Image = Nothing
            Fgen.ComboImages.Text = ""
        End If
        Panel_Images.Controls.Clear()
        Dim img_distant As String = UserFolder + "\images\" + nomfich
        ' Errors from both delete calls are ignored, and the path is appended to imgsupp whether
        ' or not the file was removed.
        Try
            Kill(img_distant)
        Catch ex As Exception
        End Try
        Try
            IO.File.Delete(img_distant)
        Catch ex As Exception
        End Try
        imgsupp = imgsupp + img_distant + ";"
        ListeImage()
    End Sub
    ''' <summary>
    ''' Fills Panel_Images with one thumbnail per .jpg of the images folder, five to a row, each with a
    ''' delete icon beside it. Both carry the bare file name in Tag.
    ''' </summary>
    Sub ListeImage()
        Panel_Images.Controls.Clear()
        Dim n As Integer = 0
        For Each fichier As String In IO.Directory.GetFiles(UserFolder & "\images", "*.jpg")
            Dim vignette As New PictureBox
            vignette.Tag = IO.Path.GetFileName(fichier)
            vignette.SizeMode = PictureBoxSizeMode.Zoom
            ' Columns sit 106 px apart and rows 90 px: n = 7 lands in column 2, row 1, at (216,
            ' 94).
            vignette.SetBounds((n Mod 5) * 106 + 4, (n \ 5) * 90 + 4, 80, 80)
            vignette.Cursor = Cursors.Hand
            ' Copying into a new Bitmap and disposing the loaded Image releases the file lock
            ' Image.FromFile holds, which lets suppimage delete a shown file.
            Using img As Image = Image.FromFile(fichier.Replace("\", IO.Path.DirectorySeparatorChar))
                vignette.Image = New Bitmap(img)
            End Using
            AddHandler vignette.Click, AddressOf Fgen.chargeimage
            Dim supp As New PictureBox
            supp.Tag = vignette.Tag
            supp.Image = p_supp.Image
            supp.SetBounds(vignette.Right + 2, vignette.Top, p_supp.Width, p_supp.Height)
            supp.Cursor = Cursors.Hand
            AddHandler supp.Click, AddressOf suppimage
            Panel_Images.Controls.Add(vignette)
            Panel_Images.Controls.Add(supp)
            n += 1
        Next
    End Sub
    Sub traduction()
        ' Only "base" and it-IT replace the designer texts; fr-FR and other languages keep them.
        If LangageApplication = "fr-FR" Then
        Else
            If LangageApplication = "base" Then
                Me.Text = "Choix d'une image"
                BtnLoadImage.Text = "Charger une image ..."
            End If
            If LangageApplication = "it-IT" Then
                Me.Text = "La scelta di una foto"
                BtnLoadImage.Text = "Carica una foto ..."
            End If
        End If
    End Sub
End Class
