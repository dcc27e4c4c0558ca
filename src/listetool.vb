Public Class listetool
    ''' <summary>
    ''' Row index into MagOutils on the drawing form; it picks which tool this panel reads and
    ''' writes, and its parity picks the background color.
    ''' </summary>
    Dim IDoutil As Integer
    ''' <summary>
    ''' Both are late bound: MagOutils is read and written through the first, and Close is called on
    ''' the second.
    ''' </summary>
    Dim MyFormdessin, MyFormlisteoutils As Object
    Dim objform As Form
    ''' <summary>
    ''' Only stores the references before building the controls; the tool values are filled in later
    ''' by the Load handler.
    ''' </summary>
    Public Sub New(ByVal ID As Integer, ByVal formdess As Object, ByVal formlistool As Object, ByVal obj As Form)

        MyFormdessin = formdess
        IDoutil = ID
        objform = obj
        MyFormlisteoutils = formlistool
        Me.InitializeComponent()
    End Sub
    ''' <summary>
    ''' Hides the tooth count, diameter and length fields, relabels the feed field, and moves it
    ''' into the slot the radius field held.
    ''' </summary>
    Public Sub ModeTurn()

        NbDents.Visible = False

        LabelNbDents.Visible = False
        LabelAvanceParDent.Text = "Avance par tour"

        LabelDiamOutil.Visible = False
        DiamOutil.Visible = False


        LabelLongOutil.Visible = False
        LongOutil.Visible = False

        ' The feed controls copy the radius controls' position before the radius controls are
        ' shifted below; reversing the order would put them at the new radius position instead.
        LabelAvanceParDent.Top = LabelRayonOutil.Top
        LabelAvanceParDent.Left = LabelRayonOutil.Left
        AvanceParDent.Top = RayonOutil.Top
        AvanceParDent.Left = RayonOutil.Left + 5
        AvanceParDent.Width = AvanceParDent.Width + 15

        LabelRayonOutil.Left = LabelDiamOutil.Left
        RayonOutil.Left = LabelDiamOutil.Left


    End Sub
    Private Sub listetool_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Only even IDs 0 to 20 get the first color, while odd IDs and IDs above 20 get the
        ' second, so neighbouring tool panels alternate.
        If pair(IDoutil) = True Then
            Me.BackColor = Color.LavenderBlush
        Else
            Me.BackColor = Color.LightBlue
        End If
        ' msg records the last step reached, so the second message box shows where loading
        ' stopped, for example "3.2" if the diameter control refused the value.
        Dim msg As String = ""
        Try
            msg = "1"
            Numoutil.Text = "T" & IDoutil
            msg = "2"
            ' MagOutils columns are 0 description, 1 diameter, 2 radius, 3 length, 4 comment, 5
            ' material, 6 tooth count and 7 feed, the same columns enregistretool writes back.
            descriptionOutil.Text = MyFormdessin.MagOutils(IDoutil, 0)
            msg = "3"

            'diam
            msg = "3.1"
            Dim txtdiam As Single = Me.trouveval(MyFormdessin.MagOutils(IDoutil, 1))
            msg = "3.2"
            DiamOutil.Value = txtdiam

            msg = "4"
            RayonOutil.Value = Me.trouveval(MyFormdessin.MagOutils(IDoutil, 2))
            msg = "5"
            LongOutil.Value = Me.trouveval(MyFormdessin.MagOutils(IDoutil, 3))
            msg = "6"
            CommentaireOutil.Text = MyFormdessin.MagOutils(IDoutil, 4)
            msg = "7"
            Call chargeMat()

            msg = "8"
            ' Tooth count and feed are loaded only when column 6 parses to a nonzero number;
            ' otherwise both controls keep their designer values.
            If Me.trouveval(MyFormdessin.MagOutils(IDoutil, 6)) <> 0 Then
                NbDents.Value = Me.trouveval(MyFormdessin.MagOutils(IDoutil, 6))
                AvanceParDent.Value = Me.trouveval(MyFormdessin.MagOutils(IDoutil, 7))

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
            MsgBox("load" + msg)
        End Try

    End Sub
    Private Sub chargeMat()
        Dim num As Integer
        Try

            ' All four choices are cleared first, so a value outside 0 to 3 leaves none checked,
            ' and any exception is swallowed silently.
            num = Me.trouveval(MyFormdessin.MagOutils(IDoutil, 5))
            ChoixMat0.Checked = False
            ChoixMat1.Checked = False
            ChoixMat2.Checked = False
            ChoixMat3.Checked = False
            Select Case num
                Case 0
                    ChoixMat0.Checked = True
                Case 1
                    ChoixMat1.Checked = True

                Case 2
                    ChoixMat2.Checked = True

                Case 3
                    ChoixMat3.Checked = True

                Case Else

            End Select
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Checks the choices in order 0 to 3 and returns the first checked one; with none checked it
    ''' reaches the end without Return and yields 0, the Integer default.
    ''' </summary>
    Private Function returnchoixmat() As Integer
        If ChoixMat0.Checked = True Then
            Return 0
        End If
        If ChoixMat1.Checked = True Then
            Return 1
        End If
        If ChoixMat2.Checked = True Then
            Return 2
        End If
        If ChoixMat3.Checked = True Then
            Return 3
        End If
    End Function
    Private Function pair(ByVal d As Integer) As Boolean
        Select Case d
            Case 0, 2, 4, 6, 8, 10, 12, 14, 16, 18, 20

                Return True
            Case Else
                Return False
        End Select

    End Function
    ''' <summary>
    ''' Copies every control back into this tool's row, numbers as text through CStr and material as
    ''' an Integer.
    ''' </summary>
    Public Sub enregistretool()

        Try
            MyFormdessin.MagOutils(IDoutil, 0) = descriptionOutil.Text
            MyFormdessin.MagOutils(IDoutil, 1) = CStr(DiamOutil.Value)
            MyFormdessin.MagOutils(IDoutil, 2) = CStr(RayonOutil.Value)
            MyFormdessin.MagOutils(IDoutil, 3) = CStr(LongOutil.Value)
            MyFormdessin.MagOutils(IDoutil, 4) = CommentaireOutil.Text
            MyFormdessin.MagOutils(IDoutil, 5) = returnchoixmat()
            MyFormdessin.MagOutils(IDoutil, 6) = CStr(NbDents.Value)
            MyFormdessin.MagOutils(IDoutil, 7) = CStr(AvanceParDent.Value)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Commas become dots because Val only reads a dot as the decimal point, so "12,5" gives 12.5
    ''' and empty or non-numeric text gives 0; the Double is turned back into text on return.
    ''' </summary>
    Private Function trouveval(ByVal c As String) As String
        Try
            Dim v As String = Replace(c, ",", ".")
            If v = "" Then
                Return 0
            End If
            Return Val(v)
        Catch ex As Exception
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' Saves on every mouse move over the panel, so the shared row follows edits without an
    ''' explicit save.
    ''' </summary>
    Private Sub listetool_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        Call enregistretool()

    End Sub


    ''' <summary>
    ''' Saves this tool, then closes the form held in MyFormlisteoutils.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Call enregistretool()

        MyFormlisteoutils.Close()
    End Sub

    ''' <summary>
    ''' Leaving or clicking the radius sets the diameter to twice it, for example 3 gives 6; the
    ''' diameter handlers below do the reverse, so 6 gives 3.
    ''' </summary>
    Private Sub RayonOutil_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles RayonOutil.LostFocus
        DiamOutil.Value = RayonOutil.Value * 2
    End Sub

    Private Sub RayonOutil_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles RayonOutil.MouseDown
        DiamOutil.Value = RayonOutil.Value * 2
    End Sub

    Private Sub DiamOutil_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles DiamOutil.LostFocus
        RayonOutil.Value = DiamOutil.Value / 2
    End Sub

    Private Sub DiamOutil_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DiamOutil.MouseDown
        RayonOutil.Value = DiamOutil.Value / 2
    End Sub

    Private Sub ChoixMat1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChoixMat1.CheckedChanged

    End Sub

End Class
