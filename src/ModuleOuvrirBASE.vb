''' <summary>
''' Loads the tool collection from base_tool_cut.xml in UserFolder and converts number text into
''' values. Inside each tool element, the fields are read in document order. ID_STR starts a new
''' tool, the fields that follow fill it in, and endobj adds it to the collection. Other modules can
''' use the helpers trouveval and trouveINT to parse numbers written with either a comma or a dot.
''' </summary>
Module ModuleOuvrirBASE


    Public Function OuvrirBASE() As C_TOOLS
        Dim doc As New System.Xml.XmlDocument
        ' With no resolver, the document cannot fetch external resources such as DTDs while
        ' loading.
        doc.XmlResolver = Nothing
        Try
            doc.Load(UserFolder + "\base_tool_cut.xml")
        Catch ex As Exception
            ' A missing or badly formed file gives an empty collection instead of an error.
            Return New C_TOOLS
        End Try

        Dim MTS As New C_TOOLS
        Dim mt As New C_TOOL

        Dim ListeTools As System.Xml.XmlNodeList
        ListeTools = doc.DocumentElement.GetElementsByTagName("tool")
        For Each noeudTool As System.Xml.XmlNode In ListeTools
            For Each noeudChamp As System.Xml.XmlNode In noeudTool.ChildNodes
                ' A field that comes before any ID_STR is written into the previous tool, or into
                ' the first placeholder. A tool with no endobj is never added.
                If noeudChamp.LocalName = "ID_STR" Then
                    mt = New C_TOOL
                    mt.ID_STR = noeudChamp.InnerText
                End If

                If noeudChamp.LocalName = "NOM_TOOL" Then mt.NOM_TOOL = noeudChamp.InnerText

                If noeudChamp.LocalName = "GROUPE_TOOL" Then mt.GROUPE_TOOL = noeudChamp.InnerText

                If noeudChamp.LocalName = "TYPE_MACHINE" Then mt.TYPE_MACHINE = noeudChamp.InnerText

                If noeudChamp.LocalName = "TYPE_TOOL" Then mt.TYPE_TOOL = noeudChamp.InnerText
                If noeudChamp.LocalName = "IMAGE_TOOL" Then mt.IMAGE_TOOL = noeudChamp.InnerText
                If noeudChamp.LocalName = "TYPE_TOOL_MAT" Then mt.TYPE_TOOL_MAT = noeudChamp.InnerText

                ' TYPE_ELEMENT is parsed as a number, so its stored text must be numeric. Any
                ' other text becomes 0.
                If noeudChamp.LocalName = "TYPE_ELEMENT" Then mt.TYPE_ELEMENT = trouveval(noeudChamp.InnerText)

                If noeudChamp.LocalName = "AvanceParDent" Then mt.AvanceParDent = trouveval(noeudChamp.InnerText)
                If noeudChamp.LocalName = "NbDents" Then mt.NbDents = trouveval(noeudChamp.InnerText)
                If noeudChamp.LocalName = "Longeur" Then mt.Longeur = trouveval(noeudChamp.InnerText)
                If noeudChamp.LocalName = "Diametre" Then mt.Diametre = trouveval(noeudChamp.InnerText)
                If noeudChamp.LocalName = "Commentaire" Then mt.Commentaire = noeudChamp.InnerText
                ' If the date text cannot be assigned, the field keeps its default, and reading
                ' continues with the next field.
                Try
                    If noeudChamp.LocalName = "DateAchat" Then mt.DateAchat = noeudChamp.InnerText
                Catch ex As Exception

                End Try
                Try
                    If noeudChamp.LocalName = "DatefinDeVie" Then mt.DatefinDeVie = noeudChamp.InnerText
                Catch ex As Exception

                End Try
               

                If noeudChamp.LocalName = "POT" Then mt.POT = noeudChamp.InnerText
                If noeudChamp.LocalName = "endobj" Then
                    mt.iscreate = False
                    MTS.Add(mt)
                End If
            Next
        Next
        Return MTS
    End Function
    Public Function trouveval(ByVal s As String) As Single
        ' Val reads only a dot as the decimal separator, so commas are changed first. For example,
        ' "12,5" becomes "12.5" and gives 12.5. Empty text gives 0, and Val stops at the first
        ' character that is not part of a number.
        s = Replace(s, ",", ".")
        If s = "" Then s = "0"
        Return Val(s)
    End Function
    ''' <summary>
    ''' Returns the value as whole-number text. For example, "2,7" becomes 2.7, which is rounded to
    ''' 3 when stored in the Integer, so the result is "3". Empty text, zero or unreadable text all
    ''' give an empty string.
    ''' </summary>
    Public Function trouveINT(ByVal s As String) As String
        s = Replace(s, ",", ".")
        If s = "" Then Return s
        Dim i As Integer = 0
        Try
            i = Val(s)
        Catch ex As Exception
            i = 0
        End Try
        If i = 0 Then Return ""
        Return i.ToString
    End Function
End Module
