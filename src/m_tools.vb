''' <summary>
''' Models tools and tool lists as C_TOOL entries held in a C_TOOLS collection: TYPE_ELEMENT 0 marks
''' a tool, and lookups by list name use TYPE_ELEMENT 1. A tool joins lists through GROUPE_TOOL, a
''' run of "!name;" tokens. It records its position in each list in POT as "name:num;" entries,
''' which addPOT and recupPOT maintain. C_TOOLS finds entries by ID_STR or name, counts a list's
''' tools, and renames a list across every tool's tokens and positions. toRow turns one element into
''' row values, reading its position in actualgroupe and a language-dependent machine label.
''' </summary>
Public Class C_TOOL
    Public Sub New()
        ' ID_STR is five random numbers from 0 to 5000 followed by day, month, year, minute and
        ' millisecond, all joined by underscores. C_TOOLS.Add uses it to reject an element it
        ' already holds.
        _ID_STR = CInt(Rnd() * 5000) & "_" & CInt(Rnd() * 5000) & "_" & CInt(Rnd() * 5000) & "_" & CInt(Rnd() * 5000) & "_" & CInt(Rnd() * 5000) & "_" & Date.Now.Day & "_" & Date.Now.Month & "_" & Date.Now.Year & "_" & Date.Now.Minute & "_" & Date.Now.Millisecond
    End Sub

    Private _TYPE_ELEMENT As Integer
    Private _TYPE_MACHINE As Integer
    Private _TYPE_TOOL As String


    Private _TYPE_TOOL_MAT As Integer


    Private _NOM_TOOL As String
    ''' <summary>
    ''' For a tool, this holds the "!name;" tokens of the lists it belongs to, such as "!A;!B;". For
    ''' a list entry, GetListeByName compares it with the list name as a whole.
    ''' </summary>
    Private _GROUPE_TOOL As String
    Private _IMAGE_TOOL As String


    Private _DateAchat As Date
    Private _DatefinDeVie As Date

    Private _Diametre As Single
    Private _Longeur As Integer
    Private _Commentaire As String

    Private _AvanceParDent As Single
    Private _NbDents As Integer

    Public Property TYPE_ELEMENT() As Integer
        Get
            Return _TYPE_ELEMENT
        End Get
        Set(ByVal value As Integer)
            _TYPE_ELEMENT = value
        End Set
    End Property
    Public Property iscreate() As Boolean
        Get
            Return _iscreate
        End Get
        Set(ByVal value As Boolean)
            _iscreate = value
        End Set
    End Property

    ''' <summary>
    ''' Name of the list whose position toRow shows in its second column.
    ''' </summary>
    Private _actualgroupe As String
    ''' <summary>
    ''' Positions per list as "list:num;" entries, such as "A:3;B:5;". It is Nothing until the first
    ''' addPOT.
    ''' </summary>
    Private _POT As String
    Private _iscreate As Boolean

    Public Property POT() As String
        Get
            Return _POT
        End Get
        Set(ByVal value As String)
            _POT = value
        End Set
    End Property


    Public Property actualgroupe() As String
        Get
            Return _actualgroupe
        End Get
        Set(ByVal value As String)
            _actualgroupe = value
        End Set
    End Property


    Private _ID_STR As String

    Public Property ID_STR() As String
        Get
            Return _ID_STR
        End Get
        Set(ByVal value As String)
            _ID_STR = value
        End Set
    End Property


    Public Property TYPE_MACHINE() As Integer
        Get
            Return _TYPE_MACHINE
        End Get
        Set(ByVal value As Integer)
            _TYPE_MACHINE = value
        End Set
    End Property
    Public Property IMAGE_TOOL() As String
        Get
            Return _IMAGE_TOOL
        End Get
        Set(ByVal value As String)
            _IMAGE_TOOL = value
        End Set
    End Property
    Public Property TYPE_TOOL() As String
        Get
            Return _TYPE_TOOL
        End Get
        Set(ByVal value As String)
            _TYPE_TOOL = value
        End Set
    End Property
    Public Property TYPE_TOOL_MAT() As Integer
        Get
            Return _TYPE_TOOL_MAT
        End Get
        Set(ByVal value As Integer)
            _TYPE_TOOL_MAT = value
        End Set
    End Property

    Public Property NOM_TOOL() As String
        Get
            Return _NOM_TOOL
        End Get
        Set(ByVal value As String)
            _NOM_TOOL = value
        End Set
    End Property

    Public Property GROUPE_TOOL() As String
        Get
            Return _GROUPE_TOOL
        End Get
        Set(ByVal value As String)
            _GROUPE_TOOL = value
        End Set
    End Property

    Public Property DateAchat() As Date
        Get
            Return _DateAchat
        End Get
        Set(ByVal value As Date)
            _DateAchat = value
        End Set
    End Property
    Public Property DatefinDeVie() As Date
        Get
            Return _DatefinDeVie
        End Get
        Set(ByVal value As Date)
            _DatefinDeVie = value
        End Set
    End Property
    Public Property Diametre() As Single
        Get
            Return _Diametre
        End Get
        Set(ByVal value As Single)
            _Diametre = value
        End Set
    End Property

    Public Property Longeur() As Integer
        Get
            Return _Longeur
        End Get
        Set(ByVal value As Integer)
            _Longeur = value
        End Set
    End Property

    Public Property Commentaire() As String
        Get
            Return _Commentaire
        End Get
        Set(ByVal value As String)
            _Commentaire = value
        End Set
    End Property

    Public Property AvanceParDent() As Single
        Get
            Return _AvanceParDent
        End Get
        Set(ByVal value As Single)
            _AvanceParDent = value
        End Set
    End Property

    Public Property NbDents() As Integer
        Get
            Return _NbDents
        End Get
        Set(ByVal value As Integer)
            _NbDents = value
        End Set
    End Property

    ''' <summary>
    ''' Sets this element's position in list, dropping any earlier entry for that list and appending
    ''' the new one. Trace for "A:3;B:5;" with addPOT("A","7"): the split gives A:3, B:5 and an
    ''' empty piece. A:3 matches, and the added leading ";" lets ";A:3;" be replaced by ";".
    ''' Substring(1) then strips that ";", leaving "B:5;", and "A:7;" is appended to give
    ''' "B:5;A:7;".
    ''' </summary>
    Public Sub addPOT(ByVal list As String, ByVal num As String)
        If Not _POT Is Nothing Then
            ' A POT with no ";" has no entries to replace, so the new entry is simply appended.
            ' When _POT is Nothing, the concatenation starts from an empty string.
            If _POT.IndexOf(";") <> -1 Then
                Dim entrees() As String = _POT.Split(";"c)
                Dim entree() As String
                Dim k As Integer
                For k = 0 To entrees.Length - 1

                    If entrees(k) <> "" Then
                        entree = entrees(k).Split(":"c)
                        ' Only the part before ":" is compared, so the old number does not matter.
                        ' The loop walks the pieces split before any removal, so every duplicate
                        ' entry for list goes.
                        If entree(0) = list Then
                            _POT = (";" & _POT).Replace(";" & entrees(k) & ";", ";").Substring(1)

                        End If
                    End If

                Next
            End If
        End If
        _POT &= list & ":" & num & ";"
    End Sub
    ''' <summary>
    ''' Returns the number of the first entry whose list part equals list. It returns an empty
    ''' string when there is no such entry or POT is Nothing.
    ''' </summary>
    Public Function recupPOT(ByVal list As String) As String
        If Not _POT Is Nothing Then
            If _POT.IndexOf(";") <> -1 Then
                Dim entrees() As String = _POT.Split(";"c)
                Dim entree() As String
                Dim k As Integer
                For k = 0 To entrees.Length - 1

                    If entrees(k) <> "" Then
                        entree = entrees(k).Split(":"c)
                        If entree(0) = list Then
                            Return entree(1)
                        End If
                    End If

                Next
            End If
        End If
        Return ""
    End Function
    ''' <summary>
    ''' Gives the label for TYPE_MACHINE in the application language: 0 gives the milling word, and
    ''' any other value the turning word. Languages other than it-IT and fr-FR get English.
    ''' </summary>
    Function Machine() As String
        Select Case WriteUserFolder.LangageApplication
            Case "it-IT"
                If _TYPE_MACHINE = 0 Then
                    Return "Fresatrice"
                Else
                    Return "Tornio"
                End If
            Case "fr-FR"
                If _TYPE_MACHINE = 0 Then
                    Return "Fraisage"
                Else
                    Return "Tournage"
                End If
            Case Else
                If _TYPE_MACHINE = 0 Then
                    Return "Milling"
                Else
                    Return "Turning"
                End If
        End Select
    End Function

    ''' <summary>
    ''' Row values in column order: ID_STR, the position in actualgroupe (empty if none), the
    ''' machine label, NOM_TOOL and TYPE_TOOL. They come back as an Object holding a five-element
    ''' String array.
    ''' </summary>
    Public ReadOnly Property toRow As Object
        Get
            Dim listValues(5 - 1) As String
            listValues(0) = _ID_STR
            listValues(1) = recupPOT(_actualgroupe)
            listValues(2) = Machine()
            listValues(3) = _NOM_TOOL
            listValues(4) = _TYPE_TOOL
            Return listValues
        End Get
    End Property

End Class


''' <summary>
''' Keeps C_TOOL entries in insertion order in an ArrayList. Every lookup is a linear scan.
''' </summary>
Public Class C_TOOLS
    Implements System.Collections.IEnumerable, ICollection
    Private _CParams As New ArrayList
    Public id_str As String
    Dim titre_str As String
    ReadOnly Property Count As Integer Implements System.Collections.ICollection.Count
        Get
            Return _CParams.Count
        End Get
    End Property
    ''' <summary>
    ''' An index out of range, or an element that is not a C_TOOL, yields Nothing instead of an
    ''' exception.
    ''' </summary>
    Default ReadOnly Property Item(ByVal Key As Int32) As C_TOOL
        Get
            Dim ValueReturn As C_TOOL
            Try
                ValueReturn = CType(_CParams.Item(Key), C_TOOL)
            Catch ex As Exception
                ValueReturn = Nothing
            End Try
            Return ValueReturn
        End Get
    End Property

    ''' <summary>
    ''' Removes only the first element with that ID_STR. An unknown ID leaves the collection
    ''' unchanged.
    ''' </summary>
    Sub Remove(ByVal ID_STR As String)
        Dim indice As Integer
        For indice = 0 To _CParams.Count - 1
            Dim MyObj As C_TOOL = CType(_CParams.Item(indice), C_TOOL)
            If MyObj.ID_STR = ID_STR Then
                _CParams.RemoveAt(indice)
                Exit For
            End If
        Next

    End Sub
    ''' <summary>
    ''' Searches tools only and keeps scanning after a match, so with duplicate IDs the last one
    ''' wins. It returns Nothing when none matches.
    ''' </summary>
    Function GetByID(ByVal ID_STR As String) As C_TOOL
        Dim indice As Integer
        Dim MyObj As C_TOOL
        GetByID = Nothing
        For indice = 0 To _CParams.Count - 1
            MyObj = CType(_CParams.Item(indice), C_TOOL)
            If MyObj.TYPE_ELEMENT = etypeelement.TOOL Then
                If MyObj.ID_STR = ID_STR Then

                    GetByID = MyObj

                End If
            End If

        Next
    End Function
    ''' <summary>
    ''' Returns the TYPE_ELEMENT 1 entry whose GROUPE_TOOL equals name exactly, or the last one if
    ''' there are several. It returns Nothing when none matches.
    ''' </summary>
    Function GetListeByName(ByVal name As String) As C_TOOL
        Dim indice As Integer
        Dim MyObj As C_TOOL
        GetListeByName = Nothing
        For indice = 0 To _CParams.Count - 1
            MyObj = CType(_CParams.Item(indice), C_TOOL)
            If MyObj.TYPE_ELEMENT = 1 Then
                If MyObj.GROUPE_TOOL = name Then
                    GetListeByName = MyObj
                End If
            End If

        Next
    End Function
    ''' <summary>
    ''' Counts tools whose GROUPE_TOOL holds the whole token "!name;", so a tool that is only in
    ''' list AB is not counted for A.
    ''' </summary>
    Function GetCountByName(ByVal name As String) As Integer
        Dim indice As Integer
        Dim MyObj As C_TOOL
        GetCountByName = 0
        For indice = 0 To _CParams.Count - 1
            MyObj = CType(_CParams.Item(indice), C_TOOL)
            If MyObj.TYPE_ELEMENT = etypeelement.TOOL Then
                If MyObj.GROUPE_TOOL.IndexOf("!" & name & ";") <> -1 Then
                    GetCountByName += 1
                End If
            End If


        Next
    End Function

    ''' <summary>
    ''' Ignores Nothing and any element whose ID_STR is already present, so IDs added through Add
    ''' stay unique.
    ''' </summary>
    Sub Add(ByRef Vobj As C_TOOL)
        Dim indice As Integer
        If Vobj Is Nothing Then Exit Sub
        For indice = 0 To _CParams.Count - 1
            Dim MyObj As C_TOOL = CType(_CParams.Item(indice), C_TOOL)
            If MyObj.ID_STR = Vobj.ID_STR Then
                Exit Sub
            End If
        Next

        _CParams.Add(Vobj)
    End Sub

    ''' <summary>
    ''' Renames the list's token in every tool, and moves the tool's position entry "name:n;" to
    ''' the new name; an empty newname removes the tools from that list and leaves their positions.
    ''' The list entry itself (TYPE_ELEMENT 1) is not changed here.
    ''' </summary>
    Sub renameListe(ByVal name As String, ByVal newname As String)
        Dim indice As Integer

        For indice = 0 To _CParams.Count - 1
            Dim MyObj As C_TOOL = CType(_CParams.Item(indice), C_TOOL)
            If MyObj.TYPE_ELEMENT = etypeelement.TOOL Then
                Dim ancien_nom As String = "!" & name & ";"
                Dim new_nom As String = "!" & newname & ";"
                ' An empty newname turns the replacement into a plain removal of the token.
                If newname = "" Then new_nom = ""
                If MyObj.GROUPE_TOOL.IndexOf(ancien_nom) <> -1 Then
                    MyObj.GROUPE_TOOL = MyObj.GROUPE_TOOL.Replace(ancien_nom, new_nom)
                    Dim pot As String = MyObj.recupPOT(name)
                    If newname <> "" And pot <> "" Then
                        MyObj.addPOT(newname, pot)
                        ' addPOT has already appended "newname:pot;", and this line drops the old
                        ' entry: "L1:4;" becomes "L1:4;L2:4;" and then "L2:4;". The leading ";"
                        ' makes only a whole entry match.
                        MyObj.POT = (";" & MyObj.POT).Replace(";" & name & ":" & pot & ";", ";").Substring(1)
                    End If
                End If
            End If

        Next
    End Sub
    ReadOnly Property IsSynchronized As Boolean Implements System.Collections.ICollection.IsSynchronized
        Get
            Return False
        End Get
    End Property

    ReadOnly Property SyncRoot As Object Implements System.Collections.ICollection.SyncRoot
        Get
            Return Nothing
        End Get
    End Property

    Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
        Return Nothing
    End Function


    Public Sub CopyTo(array As System.Array, index As Integer) Implements System.Collections.ICollection.CopyTo

    End Sub
End Class

''' <summary>
''' Values of C_TOOL.TYPE_ELEMENT.
''' </summary>
Public Enum etypeelement
    ''' <summary>
    ''' This is also the default of an Integer field, so a new C_TOOL counts as a tool until
    ''' TYPE_ELEMENT is changed.
    ''' </summary>
    TOOL = 0
End Enum
