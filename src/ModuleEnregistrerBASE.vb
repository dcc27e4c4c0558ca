''' <summary>
''' Writes the tool collection to XML files and reads or writes plain text files. SauvegardeToBASE
''' saves every tool, with all its fields, to base_tool_cut.xml in UserFolder. It writes ID_STR
''' first and endobj last in each tool element, because the reader in ModuleOuvrirBASE depends on
''' that order. SauvegardeFichierXmlTool exports only the tools of one list into a magOutils file,
''' in a fixed shape and sorted by pot number. LireTexte and SauverTexte are small helpers for
''' reading and writing text files.
''' </summary>
Module ModuleEnregistrerBASE


    ''' <summary>
    ''' A new document is built from an empty tools root each time, so the saved file always holds
    ''' exactly the current collection in collection order. An empty collection saves a bare tools
    ''' element.
    ''' </summary>
    Public Sub SauvegardeToBASE(ByVal toolbase As C_TOOLS)

        Dim XmlDoc As New System.Xml.XmlDocument()
        XmlDoc.LoadXml("<tools></tools>")
        Dim XmlElt As System.Xml.XmlElement

        For i = 0 To toolbase.Count - 1
            Dim b As C_TOOL = toolbase.Item(i)
            Dim outil As System.Xml.XmlElement = XmlDoc.CreateElement("tool")

            ' ID_STR must stay the first child, because the reader starts a new tool object when
            ' it meets this element.
            XmlElt = XmlDoc.CreateElement("ID_STR")
            XmlElt.InnerText = b.ID_STR
            outil.AppendChild(XmlElt)

            XmlElt = XmlDoc.CreateElement("NOM_TOOL")
            XmlElt.InnerText = b.NOM_TOOL
            outil.AppendChild(XmlElt)

            XmlElt = XmlDoc.CreateElement("GROUPE_TOOL")
            XmlElt.InnerText = b.GROUPE_TOOL
            outil.AppendChild(XmlElt)


            XmlElt = XmlDoc.CreateElement("TYPE_TOOL")
            XmlElt.InnerText = b.TYPE_TOOL
            outil.AppendChild(XmlElt)


            XmlElt = XmlDoc.CreateElement("IMAGE_TOOL")
            XmlElt.InnerText = b.IMAGE_TOOL
            outil.AppendChild(XmlElt)


            XmlElt = XmlDoc.CreateElement("TYPE_TOOL_MAT")
            XmlElt.InnerText = b.TYPE_TOOL_MAT
            outil.AppendChild(XmlElt)

            XmlElt = XmlDoc.CreateElement("TYPE_MACHINE")
            XmlElt.InnerText = b.TYPE_MACHINE
            outil.AppendChild(XmlElt)

            XmlElt = XmlDoc.CreateElement("NbDents")
            ' Numbers are turned into text by implicit conversion, which can give a comma decimal
            ' separator. The reader's trouveval turns commas back into dots before parsing.
            XmlElt.InnerText = b.NbDents
            outil.AppendChild(XmlElt)

            XmlElt = XmlDoc.CreateElement("Longeur")
            XmlElt.InnerText = b.Longeur
            outil.AppendChild(XmlElt)

            XmlElt = XmlDoc.CreateElement("Diametre")
            XmlElt.InnerText = b.Diametre
            outil.AppendChild(XmlElt)

            XmlElt = XmlDoc.CreateElement("AvanceParDent")
            XmlElt.InnerText = b.AvanceParDent
            outil.AppendChild(XmlElt)

            ' If DateAchat throws while being read or converted, neither date element is written.
            ' The tool is still saved without its dates, and saving goes on.
            Try
                XmlElt = XmlDoc.CreateElement("DateAchat")
                XmlElt.InnerText = b.DateAchat
                outil.AppendChild(XmlElt)

                XmlElt = XmlDoc.CreateElement("DatefinDeVie")
                XmlElt.InnerText = b.DatefinDeVie
                outil.AppendChild(XmlElt)

            Catch ex As Exception

            End Try


           
            XmlElt = XmlDoc.CreateElement("Commentaire")
            XmlElt.InnerText = b.Commentaire
            outil.AppendChild(XmlElt)

            XmlElt = XmlDoc.CreateElement("POT")
            XmlElt.InnerText = b.POT
            outil.AppendChild(XmlElt)

            XmlElt = XmlDoc.CreateElement("TYPE_ELEMENT")
            XmlElt.InnerText = b.TYPE_ELEMENT
            outil.AppendChild(XmlElt)

            ' The endobj marker closes the tool record. The reader adds the tool to the collection
            ' only when it reaches this element, so it must remain last.
            XmlElt = XmlDoc.CreateElement("endobj")
            XmlElt.InnerText = "1"
            outil.AppendChild(XmlElt)

            XmlDoc.DocumentElement.AppendChild(outil)
        Next

        ' The save overwrites the same file that OuvrirBASE loads.
        XmlDoc.Save(UserFolder + "\base_tool_cut.xml")

    End Sub
    ''' <summary>
    ''' Exports the tools of one list, grouped by pot, to PathSave. The outer loop runs pots 1 to
    ''' 40, then 41 for tools that have no pot. Within each pot, tools keep their collection order.
    ''' The collection is therefore scanned 41 times.
    ''' </summary>
    Public Sub SauvegardeFichierXmlTool(ByVal PathSave As String, ByVal toolbase As C_TOOLS, ByVal list As String)
        Dim XmlDoc As New System.Xml.XmlDocument()
        XmlDoc.LoadXml("<cad></cad>")
        Dim b As C_TOOL
        For i As Integer = 1 To 41
            For j As Integer = 0 To toolbase.Count - 1
                b = toolbase.Item(j)
                ' Only elements of type TOOL are exported. A tool belongs to the list when
                ' GROUPE_TOOL contains "!" & list & ";". For example, list "A" matches a group
                ' text such as "!A;!B;".
                If b.TYPE_ELEMENT = etypeelement.TOOL Then
                    If b.GROUPE_TOOL.IndexOf("!" & list & ";") <> -1 Then
                        Dim POTi As String = i.ToString
                        ' Pass 41 stands for an empty pot, so tools with no pot come after those
                        ' in pots 1 to 40. A tool whose pot value is outside "1" to "40" and is
                        ' not empty never matches, so it is not exported.
                        If i = 41 Then POTi = ""
                        If b.recupPOT(list) = POTi Then
                            Dim outil As System.Xml.XmlElement = XmlDoc.CreateElement("magOutils")
                            Dim XmlElta As System.Xml.XmlElement
                            XmlElta = XmlDoc.CreateElement("var0")
                            XmlElta.InnerText = b.NOM_TOOL & " " & b.TYPE_TOOL
                            outil.AppendChild(XmlElta)

                            XmlElta = XmlDoc.CreateElement("var1")
                            XmlElta.InnerText = b.Diametre
                            outil.AppendChild(XmlElta)

                            XmlElta = XmlDoc.CreateElement("var2")
                            ' var2 holds the radius. For example, Diametre 10 gives 5.
                            XmlElta.InnerText = b.Diametre / 2 'diametre /  2
                            outil.AppendChild(XmlElta)

                            XmlElta = XmlDoc.CreateElement("var3")
                            XmlElta.InnerText = b.Longeur
                            outil.AppendChild(XmlElta)

                            XmlElta = XmlDoc.CreateElement("var4")
                            XmlElta.InnerText = b.Commentaire
                            outil.AppendChild(XmlElta)

                            XmlElta = XmlDoc.CreateElement("var5")
                            XmlElta.InnerText = b.TYPE_TOOL_MAT
                            outil.AppendChild(XmlElta)

                            XmlElta = XmlDoc.CreateElement("var6")
                            XmlElta.InnerText = b.NbDents
                            outil.AppendChild(XmlElta)

                            XmlElta = XmlDoc.CreateElement("var7")
                            XmlElta.InnerText = b.AvanceParDent
                            outil.AppendChild(XmlElta)

                            ' var8 to var10 are always written empty so that every magOutils entry
                            ' has the same eleven children.
                            XmlElta = XmlDoc.CreateElement("var8")
                            XmlElta.InnerText = ""
                            outil.AppendChild(XmlElta)

                            XmlElta = XmlDoc.CreateElement("var9")
                            XmlElta.InnerText = ""
                            outil.AppendChild(XmlElta)

                            XmlElta = XmlDoc.CreateElement("var10")
                            XmlElta.InnerText = ""
                            outil.AppendChild(XmlElta)

                            XmlDoc.DocumentElement.AppendChild(outil)
                        End If
                    End If
                End If
            Next
        Next
        XmlDoc.Save(PathSave)
    End Sub

    ''' <summary>
    ''' Reads the file as ASCII, so bytes outside ASCII do not come back as written. Any failure
    ''' returns an empty string, so a missing file looks the same as an empty one.
    ''' </summary>
    Public Function LireTexte(ByVal FilePath As String) As String
        Dim s As String = ""
        Try
            s = My.Computer.FileSystem.ReadAllText(FilePath, System.Text.Encoding.ASCII)
        Catch ex As Exception

        End Try
        Return s
    End Function
    Public Sub SauverTexte(ByVal FilePath As String, ByVal texte As String)
        ' Append is False, so any existing file is replaced.
        My.Computer.FileSystem.WriteAllText(FilePath, texte, False)
    End Sub

  
End Module
