''' <summary>
''' Does the same for AppData3.xml, so this module's number is one higher than the file's, and
''' stores its path in Form1.settingsxml4 on every call. Only a missing file gets the default: a
''' "Category pictures" comment and a root CatPics with pName0 "Default picture record", then
''' pName1, pTotalSecs, pTicks, x1, x2 and x3, each holding "000000".
''' </summary>
Module Settings4
    Sub CreateSettings4()

        Dim xmlsettings As System.Xml.XmlWriterSettings
        Dim xmlwriter As System.Xml.XmlWriter
        Form1.settingsxml4 = System.IO.Path.GetFullPath(System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\" & Form1.CompanyFolder & "\" & Form1.AppFolder & "\AppData3.xml")
        If System.IO.File.Exists(Form1.settingsxml4) Then
            ' relax
        Else
            ' write the default document
            xmlsettings = New System.Xml.XmlWriterSettings
            xmlsettings.Indent = True
            xmlwriter = System.Xml.XmlWriter.Create(Form1.settingsxml4, xmlsettings)
            With xmlwriter
                .WriteStartDocument()
                .WriteComment("Category pictures")
                .WriteStartElement("CatPics")

                .WriteStartElement("pName0")
                .WriteString("Default picture record")
                .WriteEndElement()

                .WriteStartElement("pName1")
                .WriteString("000000")
                .WriteEndElement()

                .WriteStartElement("pTotalSecs")
                .WriteString("000000")
                .WriteEndElement()

                .WriteStartElement("pTicks")
                .WriteString("000000")
                .WriteEndElement()

                .WriteStartElement("x1")
                .WriteString("000000")
                .WriteEndElement()

                .WriteStartElement("x2")
                .WriteString("000000")
                .WriteEndElement()

                .WriteStartElement("x3")
                .WriteString("000000")
                .WriteEndElement()

                .WriteEndDocument()
                .Close()

            End With
        End If

    End Sub
End Module
