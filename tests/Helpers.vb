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

    ''' <summary>Runs action, closes the message box it shows and returns its text (Nothing when none).</summary>
    Function Answer(action As Action) As String
        Dim texte As String = Nothing
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               For Each fo As Form In Application.OpenForms
                                   If fo.GetType().Name = "MessageBoxForm" Then
                                       texte = fo.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(fo)
                                       t.Stop()
                                       fo.Close()
                                       Exit For
                                   End If
                               Next
                           End Sub
        t.Start()
        action()
        t.Stop()
        Return texte
    End Function
End Module
