' Brings an image picked by the user into the per-user folder as a shrunk JPEG copy, builds small
' thumbnails for display, and deletes images queued for removal. AquerirIMG opens a file dialog,
' takes the bare file name through Nomfichier, and passes source and target to SimplifieImageToIE.
' SimplifieImageToIE scales the image to at most 100 pixels and encodes it with the JPEG codec
' that GetEncoderInfo finds. GetImageMini scales the same way to 35 pixels but returns the bitmap
' instead of saving it. imgsupp holds the paths to delete; SuppListeImage removes each .jpg under
' images whose path occurs in it, then empties it.
Imports System.Drawing.Imaging
Imports System.IO

Module Aquisition_fichiers_ext
    Public imgsupp As String = ""
    ''' <summary>
    ''' Returns the picked file's bare name, or an empty string when the dialog closes without a
    ''' file. The copy on disk has the same name with a "my_" prefix, for example a.jpg is saved as
    ''' images\my_a.jpg.
    ''' </summary>
    Function AquerirIMG() As String
        Dim ofd As New OpenFileDialog

        ofd.Filter = "JPEGs (*.jpg)|*.jpg;*.jpeg"
        ofd.FileName = ""
        ofd.Multiselect = False
        ofd.Title = "Inserer une image ...."
        ofd.ShowDialog()
        AquerirIMG = ""
        If ofd.FileName <> "" Then

            AquerirIMG = Nomfichier(ofd.FileName)

            Dim cheminTo As String = WriteUserFolder.UserFolder & "\images\" & "my_" & AquerirIMG

            ' Any existing copy is removed first so the save writes a fresh file. Errors from both
            ' deletion calls are ignored, including the case where no file exists.
            Try
                Kill(cheminTo)
            Catch

            End Try
            Try
                IO.File.Delete(cheminTo)
            Catch

            End Try
            Try

                SimplifieImageToIE(ofd.FileName, cheminTo)
            Catch ex As Exception
                ' A failed conversion is tried once more. If that also fails, nothing is written,
                ' but the name is still returned.
                Try
                    SimplifieImageToIE(ofd.FileName, cheminTo)
                Catch

                End Try

            End Try

        End If


        ofd.Dispose()
    End Function
    ''' <summary>
    ''' Returns the text after the last path separator. If Dir finds no such file, a message is
    ''' shown and an empty string is returned.
    ''' </summary>
    Function Nomfichier(ByVal nomcomplet As String) As String
        Dim L() As String
        Dim T As String
        If Dir(nomcomplet) <> "" Then
            L = Split(nomcomplet, IO.Path.DirectorySeparatorChar, -1, CompareMethod.Text)
            T = L(UBound(L))
            Nomfichier = T
        Else
            Nomfichier = ""
            MsgBox("Le fichier n'existe pas : " & nomcomplet)
        End If
    End Function

    ''' <summary>
    ''' Copies path into UserFolder\Temp under NewName, replacing any file already there. Deletion
    ''' errors are ignored, and a failed copy is tried once more before its error is dropped.
    ''' </summary>
    Sub CopieIMG(ByVal path As String, ByVal NewName As String)
        Dim FileImg As String
        FileImg = WriteUserFolder.UserFolder & "\Temp\" & NewName

        Try
            Kill(FileImg)
        Catch

        End Try
        Try
            IO.File.Delete(FileImg)
        Catch

        End Try
        Try
            FileCopy(path, FileImg)

        Catch ex As Exception
            Try
                FileCopy(path, FileImg)

            Catch

            End Try
        End Try

    End Sub
    ''' <summary>
    ''' Writes FileSource to FileImg as a JPEG at quality 100, shrunk so that its longer side is 100
    ''' pixels. An image with both sides at or below 100 keeps its size and is never enlarged.
    ''' </summary>
    Public Sub SimplifieImageToIE(ByVal FileSource As String, ByVal FileImg As String)
        ' Load the image to simplify.
        Dim result_bm As Bitmap
        Dim result_gr As Graphics
        Dim img As Image = Image.FromFile(FileSource)
        ' Set up an EncoderParameters object to specify
        ' the JPEG image quality.
        Dim params As New EncoderParameters(1)
        params.Param(0) = New EncoderParameter(Encoder.Quality, 100)

        Dim JpegEI As ImageCodecInfo = GetEncoderInfo("image/jpeg")
        Dim scale As Single
        Dim width As Integer = img.Width
        Dim height As Integer = img.Height
        ' scale is the aspect ratio kept while resizing. 400x200 gives 2, so the result is 100
        ' wide and 100/2 = 50 high. 300x200 gives 1.5, and a height of 66.67 becomes 67 when
        ' assigned to Integer.
        scale = width / height
        If width > 100 Or height > 100 Then
            If width > height Then
                width = 100
                height = width / scale
            Else
                height = 100
                width = height * scale
            End If

        End If


        ' create a bitmap to hold the result
        result_bm = New Bitmap(width, height)

        result_gr = Graphics.FromImage(result_bm)
        result_gr.DrawImage(img, 0, 0, width, height)


        ' Save the image.
        Try
            ' Backslashes become the platform separator before saving. A save error is swallowed,
            ' so the caller gets no sign that no file was written.
            result_bm.Save(FileImg.Replace("\", IO.Path.DirectorySeparatorChar), JpegEI, params)
        Catch ex As Exception
        End Try

        img.Dispose()
        result_gr.Dispose()
        result_bm.Dispose()

    End Sub

    ''' <summary>
    ''' Returns a new bitmap whose longer side is at most 35 pixels; for example, 100x40 has scale
    ''' 2.5 and becomes 35x14. The caller owns the returned bitmap, while the source image and the
    ''' Graphics are released before returning.
    ''' </summary>
    Function GetImageMini(ByVal FileSource As String) As Image
        ' Load the image to simplify.
        If Not System.IO.File.Exists(FileSource) Then
            ' A missing source falls back to images\z_notool.jpg, so an element without a picture
            ' still gets a thumbnail.
            FileSource = WriteUserFolder.UserFolder & "\images\z_notool.jpg"
        End If
        Dim result_bm As Bitmap
        Dim result_gr As Graphics

        Dim img As Image = Image.FromFile(FileSource.Replace("\", IO.Path.DirectorySeparatorChar))
        Dim scale As Single
        Dim width As Integer = img.Width
        Dim height As Integer = img.Height
        scale = width / height
        If width > 35 Or height > 35 Then
            If width > height Then
                width = 35
                height = width / scale
            Else
                height = 35
                width = height * scale
            End If

        End If


        ' create a bitmap to hold the result
        result_bm = New Bitmap(width, height)

        result_gr = Graphics.FromImage(result_bm)
        result_gr.DrawImage(img, 0, 0, width, height)
        result_gr.Dispose()
        img.Dispose()

        Return result_bm
    End Function

    ''' <summary>
    ''' Scans the installed GDI+ encoders and returns the first one whose MimeType equals mimeType
    ''' exactly.
    ''' </summary>
    Private Function GetEncoderInfo(ByVal mimeType As String) As ImageCodecInfo
        Dim j As Integer
        Dim encoders() As ImageCodecInfo
        encoders = ImageCodecInfo.GetImageEncoders

        For j = 0 To encoders.Length
            If encoders(j).MimeType = mimeType Then Return encoders(j)
        Next
        Return Nothing
    End Function

    Sub SuppListeImage()
        Dim entries() As String
        Dim entry As String
        Dim entriesName As String

        entries = Directory.GetFileSystemEntries(WriteUserFolder.UserFolder & "\images")

        ' List the subdirectories and files in the directory.

        For Each entry In entries
            ' entriesName is the part after the images folder with backslashes removed, so only
            ' the file name is tested for ".jpg". The test is case-sensitive.
            entriesName = Mid(entry, Len(WriteUserFolder.UserFolder & "\images") + 1)
            entriesName = Replace(entriesName, "\", "")

            ' imgsupp is matched by substring against the full entry path, so it must hold paths
            ' in the form Directory.GetFileSystemEntries returns them.
            If IO.File.Exists(entry) And entriesName.IndexOf(".jpg") <> -1 And imgsupp.IndexOf(entry) <> -1 Then

                Try
                    IO.File.Delete(entry)
                Catch ex As Exception
                End Try
                Try
                    Kill(entry)
                Catch ex As Exception

                End Try
            End If

        Next
        ' imgsupp is cleared even when some deletions failed.
        imgsupp = ""
    End Sub

End Module
