''' <summary>
''' Dialog that lists the tools of the main form's base that are not yet in the active group, so
''' they can be added to it. It reaches the base and the active list through the FormP given at
''' construction. On load it builds a fixed column layout and then fills rows from each tool's
''' toRow. Clicking the icon column tags that tool with the group chosen on the main form, refreshes
''' the main grid, hides the row here and saves both the base and the current list.
''' </summary>
Public Class ToolAdd
    Friend f As FormP
    Friend listeactive As C_TOOL

    Public Sub New(ByVal fo As FormP)
        f = fo
        ' The active list is read once here, so the filter keeps using this item even if the main
        ' form later switches lists.
        listeactive = fo.listeactive

        InitializeComponent()
    End Sub

    Private Sub ToolAdd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The columns must exist before rows are added, because the toRow arrays are placed by
        ' position.
        MiseEnFormeGrille()
        DataGridToolsCharge()
    End Sub

    ''' <summary>
    ''' Replaces the designer columns in a fixed order: 0 hidden id, 1 hidden number, 2 machine, 3
    ''' title, 4 type, 5 add icon. Rows from toRow fill them in that order, and the click and
    ''' formatting handlers read columns 0 and 5.
    ''' </summary>
    Private Sub MiseEnFormeGrille()
        ' renvoie vers la grille et construit 

        DataGridTools.Columns.Clear()

        Dim txtccid As New DataGridViewTextBoxColumn
        txtccid.Visible = False
        txtccid.ReadOnly = True
        DataGridTools.Columns.Add(txtccid)

        Dim txtcc As New DataGridViewTextBoxColumn
        txtcc.HeaderText = "N°"
        txtcc.ReadOnly = False
        txtcc.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        txtcc.AutoSizeMode = DataGridViewAutoSizeColumnMode.None
        txtcc.Width = 35
        txtcc.Visible = False
        DataGridTools.Columns.Add(txtcc)

        Dim machine As New DataGridViewTextBoxColumn
        machine.HeaderText = colMachine
        machine.ReadOnly = True
        DataGridTools.Columns.Add(machine)

        Dim nom As New DataGridViewTextBoxColumn
        nom.HeaderText = "Titre"
        nom.ReadOnly = True
        DataGridTools.Columns.Add(nom)

        Dim nomtype As New DataGridViewTextBoxColumn
        nomtype.HeaderText = "Type"
        nomtype.ReadOnly = True
        DataGridTools.Columns.Add(nomtype)


        Dim mouvement As DataGridViewImageCell = New DataGridViewImageCell()
        mouvement.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        Dim colonnemouvement As DataGridViewColumn = New DataGridViewColumn()
        colonnemouvement.AutoSizeMode = DataGridViewAutoSizeColumnMode.None
        colonnemouvement.HeaderText = "M"
        colonnemouvement.CellTemplate = mouvement
        colonnemouvement.Width = 22
        Me.DataGridTools.Columns.Add(colonnemouvement)

    End Sub

    Friend Sub DataGridToolsCharge()
        DataGridTools.Rows.Clear()
        For i = 0 To f.toolbase.Count - 1
            Dim t As C_TOOL = f.toolbase(i)
            If t.TYPE_ELEMENT = etypeelement.TOOL Then
                ' Group memberships are stored as "!name;" entries, and a tool is listed only if
                ' it lacks one for the active group. Example: GROUPE_TOOL "!A;!B;" with active
                ' group "B" matches at index 3, so the tool is skipped; with "C" the result is -1
                ' and the tool is shown.
                If t.GROUPE_TOOL.IndexOf("!" & listeactive.GROUPE_TOOL & ";") = -1 Then
                    Dim txt() As String
                    txt = t.toRow
                    DataGridTools.Rows.Add(txt)
                End If
            End If
        Next

    End Sub

    Private Sub DataGridTools_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles DataGridTools.CellFormatting
        If e.ColumnIndex = 5 Then
            ' The cell's own value is ignored, and every row shows the first image list entry as
            ' the add icon.
            e.Value = iml.Images(0)
        End If
    End Sub


    Private Sub DataGridTools_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridTools.CellClick
        Dim irow As Integer = e.RowIndex
        ' Header clicks report RowIndex -1 and are ignored.
        If Not (irow = -1) Then
            Dim id As String = DataGridTools.Rows(irow).Cells.Item(0).Value

            If e.ColumnIndex = 5 Then
                Dim t As C_TOOL = f.toolbase.GetByID(id)

                ' The group appended is the one currently selected in the main form's combo box.
                ' Its pot number is the count returned for that group name, passed as text.
                t.GROUPE_TOOL = t.GROUPE_TOOL & "!" & f.ComboGroupe.Text & ";"
                t.addPOT(f.ComboGroupe.Text, f.toolbase.GetCountByName(f.ComboGroupe.Text).ToString)

                f.DataGridToolsCharge()
                ' The row is hidden rather than reloaded, so the other rows keep their indexes
                ' during this session.
                DataGridTools.Rows(e.RowIndex).Visible = False
                ModuleEnregistrerBASE.SauvegardeToBASE(f.toolbase)
                f.SauvegardeActualListe()
            End If
        End If

    End Sub


    Private Sub BtnFermer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnFermer.Click
        Me.Close()

    End Sub

   
End Class
