''' <summary>
''' Checks a licence typed into three text boxes and, when every check passes, saves the entry to a
''' file in the user folder. Button1_Click scores the entry: the first box must match one of two
''' fixed codes, the start of licen1 adds 1 and a character check against licen2 adds 2, so only a
''' score of 3 is accepted. A link opens a product web page picked by the application language.
''' </summary>
Public Class licensequest
    Dim fo As FormP

    Public Sub New(ByVal fi)

        fo = fi
        ' Cet appel est requis par le concepteur.
        InitializeComponent()
        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().

    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Only French and Italian get their own page; every other language opens the English one,
        ' and an empty Catch hides any failure to start the browser.
        Select Case WriteUserFolder.LangageApplication
            Case "fr-FR"
                Try
                    System.Diagnostics.Process.Start("http://www.toolvendor.example/cutting_tools_manager.php")
                Catch ex As Exception
                End Try

            Case "it-IT"
                Try
                    System.Diagnostics.Process.Start("http://www.toolvendor.example/itIT/cutting_tools_manager.php")
                Catch ex As Exception
                End Try
            Case Else
                Try
                    System.Diagnostics.Process.Start("http://www.toolvendor.example/enUS/cutting_tools_manager.php")
                Catch ex As Exception
                End Try

        End Select
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim variable, date_install As String
        Dim cle_a, cle_b, cle_c As Int16
        Dim stcle As String
        Dim Chr13 As String = vbCrLf
        Dim f_licen As String

        stcle = licen1.Text
        cle_a = 0
        f_licen = licen2.Text

        ' Upper-casing makes this box case-insensitive, and two spellings are accepted that differ
        ' only by a letter O versus a digit zero.
        If Licen_A.Text.ToUpper <> "S3IODG" And Licen_A.Text.ToUpper <> "S3I0DG" Then
            MsgBox("Votre licence n'est pas valide !!")
            licen1.Text = ""
            licen2.Text = ""
            Licen_A.Text = ""
            Exit Sub
        End If

        ' The first seven characters of licen1 must match a fixed value to add 1 to the score.
        date_install = Mid(stcle, 1, 7)
        If date_install = "2505153" Then cle_a = cle_a + 1
        'recuperation du nbre 'a'
        stcle = Mid(stcle, 8, 2)
        ' Val reads characters 8 and 9 as a number, so "65" gives 65 and non-numeric text gives 0.
        cle_b = Val(stcle) 'valeur de la cle utilisateur

        f_licen = Trim(f_licen)
        f_licen = UCase(f_licen)
        ' Asc takes the code of the first character after upper-casing, so "a" becomes "A" and
        ' gives 65, which must equal the two digits above. An empty licen2 exits with no message
        ' and leaves the boxes filled.
        If f_licen <> "" Then cle_c = Asc(f_licen) Else Exit Sub
        If cle_b = cle_c Then cle_a = cle_a + 2

        If cle_a = 3 Then
            MsgBox("Your licence was validated")
            MsgBox("Thank you for your Purchase, to start again the program")
            ' The saved text is a fixed marker line, then the raw licen2 text.
            variable = "lioktoolscuttingmanagerarzetrze2305" + Chr13 + licen2.Text
            Dim chemin_bdd As String = UserFolder & "\rearprog.sto" 'chemin du ficher de la base utilisateur
            WriteTexte(chemin_bdd, variable)

            Me.Close()
        Else
            MsgBox("Your licence is not valid!!")
        End If

        licen1.Text = ""
        licen2.Text = ""
        Licen_A.Text = ""
    End Sub

    Private Sub licensequest_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

End Class
