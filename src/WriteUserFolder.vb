' Prepares the shared data folder ALLUSERSPROFILE\VeltaVo\TOOL CUT MANAGER and seeds it from the
' startup folder without overwriting what is already there. InitialisePathUser runs
' CreatePathUser, which builds the folders, sets UserFolder, fills images and creates listoftools;
' intiBase, which places datavc.xml, needs UserFolder set first. The module also holds app-wide
' shared state and WriteTexte, a text writer with fallbacks.
Imports System.IO
Imports System.Text

Module WriteUserFolder
    '*****************************************************************
    'ECRIE LES FICHIERS DANS LES DOSSIERS UTILISATEUR XP/7/vista
    '*****************************************************************
    Public UserFolder As String
    Public MessagesErr As String
    Public Fgen As FormP
    Public LangageApplication As String
    ''' <summary>
    ''' Bounds are inclusive, so the table holds 101 by 11 strings.
    ''' </summary>
    Public VC_table(100, 10) As String

    Public Sub InitialisePathUser()
        CreatePathUser()
        ' UserFolder is reassigned only when the folder exists and emptied only if this block
        ' throws; otherwise it keeps the value CreatePathUser set.
        Try
            Dim AllUsersFolder As String = Environment.GetEnvironmentVariable("ALLUSERSPROFILE")
            AllUsersFolder = AllUsersFolder + "\VeltaVo\TOOL CUT MANAGER"
            If Directory.Exists(AllUsersFolder) Then
                UserFolder = AllUsersFolder
            End If
        Catch ex As Exception
            UserFolder = ""
        End Try
    End Sub

    ''' <summary>
    ''' Creates VeltaVo\TOOL CUT MANAGER under ALLUSERSPROFILE one level at a time, and only when
    ''' the profile folder exists. UserFolder is set to the path either way.
    ''' </summary>
    Public Sub CreatePathUser()
        Dim AllUsersFolder As String = Environment.GetEnvironmentVariable("ALLUSERSPROFILE")
        Dim dossier As String

        ' Needs ALLUSERSPROFILE set: otherwise AllUsersFolder is Nothing, ToString throws, and the
        ' exception passes through InitialisePathUser, whose Try does not cover this call.
        dossier = AllUsersFolder.ToString()
        If Directory.Exists(dossier) Then
            dossier = dossier + "\VeltaVo"
            If Directory.Exists(dossier) = False Then
                Directory.CreateDirectory(dossier)
            End If
            If Directory.Exists(dossier) Then
                dossier = dossier + "\TOOL CUT MANAGER"
                If Directory.Exists(dossier) = False Then
                    Directory.CreateDirectory(dossier)
                End If
            End If

        End If
        dossier = AllUsersFolder.ToString() + "\VeltaVo\TOOL CUT MANAGER"
        UserFolder = dossier
        '***********************************************************
        Dim folder_img_distant As String
        Dim folder_liste_outils As String
        folder_img_distant = UserFolder + "\images"
        ' A fresh images folder is filled by CopieRepertoire, an existing one by
        ' CompleteRepertoire; both copy only files absent from the destination, so files removed
        ' there return from the startup folder on the next run.
        If Directory.Exists(folder_img_distant) = False Then
            Directory.CreateDirectory(folder_img_distant)
            CopieRepertoire(Application.StartupPath + "\images", folder_img_distant)
        Else
            CompleteRepertoire(Application.StartupPath + "\images", folder_img_distant)
        End If

        folder_liste_outils = UserFolder + "\listoftools"
        If Directory.Exists(folder_liste_outils) = False Then
            Directory.CreateDirectory(folder_liste_outils)
        End If
    End Sub

    Public Sub intiBase()
        Dim destinationbase As String = UserFolder + "\datavc.xml"
        ' French uses datavc.xml, every other language datavc_en.xml; nothing is copied if
        ' UserFolder already holds datavc.xml, so a saved base is kept.
        If LangageApplication = "fr-FR" Then
            CopieFileExecute(Application.StartupPath + "\datavc.xml", destinationbase)
        Else
            CopieFileExecute(Application.StartupPath + "\datavc_en.xml", destinationbase)
        End If
    End Sub
    'fonction écrit un texte dans un fichier
    Public Function WriteTexte(ByVal sFile As String, ByVal texte As String) As Boolean
        ' MessagesErr is reset per call and collects each failed attempt's message, tagged 2, 3,
        ' then 1 in the order tried; the result is True once any attempt succeeds.
        MessagesErr = ""
        WriteTexte = False
        Try
            My.Computer.FileSystem.WriteAllText(sFile, texte, False)
            WriteTexte = True
        Catch ex As Exception
            MessagesErr = MessagesErr + "2: " + ex.Message + vbNewLine
        End Try

        If WriteTexte = False Then
            ' application de secours
            Try
                ' Output mode truncates the file and PrintLine adds a line break after the text;
                ' FileClose in the Catch frees file number 1 if opening or writing failed.
                FileOpen(1, sFile, OpenMode.Output)
                PrintLine(1, texte)
                FileClose(1)
                WriteTexte = True
            Catch ex As Exception
                FileClose(1)
                MessagesErr = MessagesErr + "3: " + ex.Message + vbNewLine
            End Try
            ' application de secours 2
            Try
                ' Runs whatever the previous fallback's outcome and recreates the file as UTF-8
                ' with a byte-order mark.
                Using sw As FileStream = File.Create(sFile)
                    Dim info As Byte() = New UTF8Encoding(True).GetBytes(texte)
                    sw.Write(info, 0, info.Length)
                End Using
                WriteTexte = True
            Catch ex As Exception
                MessagesErr = MessagesErr + "1: " + ex.Message + vbNewLine
            End Try
        End If

    End Function
    Private Sub CopieRepertoire(ByVal FolderBase As String, ByVal FolderDest As String)
        Dim chemin, fichier As String

        Try
            Dim files() As String = Directory.GetFileSystemEntries(FolderBase)
            For Each chemin In files
                ' The name is the entry minus the FolderBase prefix with backslashes removed, e.g.
                ' C:\App\images\a.jpg under C:\App\images gives a.jpg. The extension test is a
                ' case-sensitive substring match, so a.JPG is skipped; folders fail File.Exists;
                ' any error silently ends the loop.
                fichier = Mid(chemin, Len(FolderBase) + 1)
                fichier = Replace(fichier, "\", "")
                If File.Exists(chemin) = True And (fichier.IndexOf(".xml") <> -1 Or fichier.IndexOf(".html") <> -1 Or fichier.IndexOf(".jpg") <> -1 Or fichier.IndexOf(".css") <> -1) Then
                    CopieFileExecute(chemin, FolderDest + "\" + fichier)
                End If

            Next
        Catch ex As Exception

        End Try
    End Sub
    Private Sub CopieFileExecute(ByVal FileBase As String, ByVal FileDest As String)
        Try
            ' Never overwrites an existing destination, and copy errors are swallowed, so a
            ' missing source leaves nothing behind.
            If File.Exists(FileDest) = False Then
                FileCopy(FileBase, FileDest)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub CompleteRepertoire(ByVal FolderBase As String, ByVal FolderDest As String)
        Dim chemin, fichier As String

        Try
            Dim files() As String = Directory.GetFileSystemEntries(FolderBase)
            For Each chemin In files
                ' Same name handling and filter as CopieRepertoire, relying on CopieFileExecute to
                ' skip files already present.
                fichier = Mid(chemin, Len(FolderBase) + 1)
                fichier = Replace(fichier, "\", "")
                If File.Exists(chemin) = True And (fichier.IndexOf(".xml") <> -1 Or fichier.IndexOf(".jpg") <> -1 Or fichier.IndexOf(".html") <> -1 Or fichier.IndexOf(".css") <> -1) Then
                    CopieFileExecute(chemin, FolderDest + "\" + fichier)
                End If
            Next
        Catch ex As Exception

        End Try
    End Sub
    Private Sub CompleteFileExecute(ByVal FileBase As String, ByVal FileDest As String)
        Try
            If File.Exists(FileDest) = False Then
                FileCopy(FileBase, FileDest)
            End If
        Catch ex As Exception
        End Try
    End Sub

End Module
