<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the main window as the program does, in a new user folder, and answers its message boxes.
''' </summary>
Module Helpers
    Private installeFait As Boolean

    ''' <summary>
    ''' The program takes its shipped files from beside the executable that runs it, here the test
    ''' host: they are copied there once, as a setup would.
    ''' </summary>
    Private Sub Installe()
        If installeFait Then Return
        Dim source As String = AppDomain.CurrentDomain.BaseDirectory.TrimEnd(Path.DirectorySeparatorChar)
        Directory.CreateDirectory(Path.Combine(Application.StartupPath, "images"))
        For Each fichier As String In Directory.GetFiles(source, "datavc*.xml").Concat(Directory.GetFiles(Path.Combine(source, "images")))
            File.Copy(fichier, Application.StartupPath & fichier.Substring(source.Length), True)
        Next
        installeFait = True
    End Sub

    Function StartP(Optional langue As String = "en-US") As FormP
        Installe()
        Dim profil As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(Path.Combine(profil, "VeltaVo", "TOOL CUT MANAGER"))
        File.WriteAllText(Path.Combine(profil, "VeltaVo", "TOOL CUT MANAGER", "loca.txt"), langue)
        Environment.SetEnvironmentVariable("ALLUSERSPROFILE", profil)
        Dim f As New FormP
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>A file of the user folder.</summary>
    Function UserFile(nom As String) As String
        Return (UserFolder & "\" & nom).Replace("\", Path.DirectorySeparatorChar)
    End Function

    ''' <summary>
    ''' Runs action and answers the modal window it opens: a message box is closed and its text
    ''' returned, a file dialog is given fichier and opened, any other dialog is closed.
    ''' </summary>
    Function Answer(action As Action, Optional fichier As String = Nothing) As String
        Dim texte As String = Nothing
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               For Each fo As Form In Application.OpenForms
                                   Select Case fo.GetType().Name
                                       Case "MessageBoxForm"
                                           texte = Champ(fo, "msgbox_text")
                                       Case "DialogForm"
                                           Dim dialogue As Object = Champ(fo, "owner")
                                           Champ(dialogue, "fileNameComboBox").Text = fichier
                                           Champ(dialogue, "openSaveButton").PerformClick()
                                       Case "PrintPreviewDialog"
                                       Case Else
                                           Continue For
                                   End Select
                                   t.Stop()
                                   If fo.Visible Then fo.Close()
                                   Exit For
                               Next
                           End Sub
        t.Start()
        Try
            action()
        Finally
            t.Stop()
        End Try
        Return texte
    End Function

    Private Function Champ(o As Object, nom As String) As Object
        Dim type As Type = o.GetType()
        While type.GetField(nom, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance) Is Nothing
            type = type.BaseType
        End While
        Return type.GetField(nom, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(o)
    End Function

    ''' <summary>A click on a grid cell, as the mouse gives it.</summary>
    Sub CellClick(grille As DataGridView, colonne As Integer, ligne As Integer)
        GetType(DataGridView).GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(grille, {New DataGridViewCellEventArgs(colonne, ligne)})
    End Sub

    ''' <summary>A click on a control that has no PerformClick.</summary>
    Sub Clique(c As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>The last open window of type T.</summary>
    Function Fenetre(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().Last()
    End Function

    ''' <summary>Types a tool type in the add box, presses the green cross and saves the new tool.</summary>
    Function AddTool(f As FormP, type As String) As C_TOOL
        f.ChoixTitre.Text = type
        f.Add_Op.PerformClick()
        f.BtnSaveTool.PerformClick()
        Return f.toolactive
    End Function

    ''' <summary>Creates a tool list through its dialog; it is then the list shown.</summary>
    Sub AddList(f As FormP, nom As String)
        f.BtnAddGroupe.PerformClick()
        Dim dialogue As ListeAdd = Fenetre(Of ListeAdd)()
        dialogue.TextNomListe.Text = nom
        dialogue.BtnAjouterListe.PerformClick()
    End Sub

    ''' <summary>The .lto export of a list.</summary>
    Function Lto(nom As String) As String
        Return File.ReadAllText(UserFile("listoftools\" & nom & ".lto"))
    End Function

    ''' <summary>Lets the window run for a while, so that its timers tick.</summary>
    Sub Attendre(ms As Integer)
        Dim fin As Date = Date.Now.AddMilliseconds(ms)
        While Date.Now < fin
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
    End Sub
End Module
