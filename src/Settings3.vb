''' <summary>
''' Does the same for AppData2.xml, storing the path in Form1.settingsxml3 on every call. It writes
''' a default only when the file is absent. The default is a "Categories" comment and a root
''' CgryData1 with cName "Default category", followed by cTotalSecs, cPic, x1, x2 and x3, each
''' holding the text "000000".
''' </summary>
Module Settings3
    Sub CreateSettings3()

        Dim xmlsettings As System.Xml.XmlWriterSettings
        Dim xmlwriter As System.Xml.XmlWriter
        Form1.settingsxml3 = System.IO.Path.GetFullPath(System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\" & Form1.CompanyFolder & "\" & Form1.AppFolder & "\AppData2.xml")
        If System.IO.File.Exists(Form1.settingsxml3) Then
            ' relax
        Else
            ' write the default document
            xmlsettings = New System.Xml.XmlWriterSettings
            xmlsettings.Indent = True
            xmlwriter = System.Xml.XmlWriter.Create(Form1.settingsxml3, xmlsettings)
            With xmlwriter
                .WriteStartDocument()
                .WriteComment("Categories")
                .WriteStartElement("CgryData1")
                .WriteStartElement("cName")
                .WriteString("Default category")
                .WriteEndElement()
                .WriteStartElement("cTotalSecs")
                .WriteString("000000")
                .WriteEndElement()
                .WriteStartElement("cPic")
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
