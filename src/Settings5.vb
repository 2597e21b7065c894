''' <summary>
''' Does the same for AppData4.xml, storing its path in Form1.settingsxml5 each time. It leaves an
''' existing file alone. Otherwise it writes an "Email addresses" comment and a root EmailData with
''' eAddress "Default email record", then eTotalSecs, x1, x2 and x3, each holding "000000".
''' </summary>
Module Settings5
    Sub CreateSettings5()

        Dim xmlsettings As System.Xml.XmlWriterSettings
        Dim xmlwriter As System.Xml.XmlWriter
        Form1.settingsxml5 = System.IO.Path.GetFullPath(System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\" & Form1.CompanyFolder & "\" & Form1.AppFolder & "\AppData4.xml")
        If System.IO.File.Exists(Form1.settingsxml5) Then
            ' relax
        Else
            ' write the default document
            xmlsettings = New System.Xml.XmlWriterSettings
            xmlsettings.Indent = True
            xmlwriter = System.Xml.XmlWriter.Create(Form1.settingsxml5, xmlsettings)
            With xmlwriter
                .WriteStartDocument()
                .WriteComment("Email addresses")
                .WriteStartElement("EmailData")
                .WriteStartElement("eAddress")
                .WriteString("Default email record")
                .WriteEndElement()

                .WriteStartElement("eTotalSecs")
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
