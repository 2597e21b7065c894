''' <summary>
''' Builds the full path of AppData1.xml inside the application-data folder, under
''' Form1.CompanyFolder and Form1.AppFolder, and stores it in Form1.settingsxml2. This happens on
''' every call, so the path is set even when the file already exists. Only when no file is there
''' does it write a default document: an "Account settings" comment and a root AppData1 holding
''' twenty child elements, each containing "xxx". An existing file is never touched, so edited
''' defaults reach new files only. XmlWriter.Create does not create folders; if that directory is
''' missing, it throws to the caller.
''' </summary>
Module Settings2
    Sub CreateSettings2()

        Dim xmlsettings As System.Xml.XmlWriterSettings
        Dim xmlwriter As System.Xml.XmlWriter
        Form1.settingsxml2 = System.IO.Path.GetFullPath(System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\" & Form1.CompanyFolder & "\" & Form1.AppFolder & "\AppData1.xml")
        If System.IO.File.Exists(Form1.settingsxml2) Then
            ' relax
        Else
            ' write the default document
            xmlsettings = New System.Xml.XmlWriterSettings
            xmlsettings.Indent = True
            xmlwriter = System.Xml.XmlWriter.Create(Form1.settingsxml2, xmlsettings)
            With xmlwriter
                .WriteStartDocument()
                .WriteComment("Account settings")
                .WriteStartElement("AppData1")

                .WriteStartElement("aTitle")
                .WriteString("xxx")
                .WriteEndElement()

                .WriteStartElement("aUsername")
                .WriteString("xxx")
                .WriteEndElement()

                .WriteStartElement("aPassword")
                .WriteString("xxx")
                .WriteEndElement()

                .WriteStartElement("aEmail")
                .WriteString("xxx")
                .WriteEndElement()

                .WriteStartElement("aWeb")
                .WriteString("xxx")
                .WriteEndElement()

                .WriteStartElement("aDate")
                .WriteString("xxx")
                .WriteEndElement()

                .WriteStartElement("aUntitled1")
                .WriteString("xxx")
                .WriteEndElement()

                .WriteStartElement("aUntitled2")
                .WriteString("xxx")
                .WriteEndElement()

                .WriteStartElement("aUntitled3")
                .WriteString("xxx")
                .WriteEndElement()

                .WriteStartElement("aUntitled4")
                .WriteString("xxx")
                .WriteEndElement()

                .WriteStartElement("aUntitled5")
                .WriteString("xxx")
                .WriteEndElement()

                .WriteStartElement("aNotes")
                .WriteString("xxx")
                .WriteEndElement()

                .WriteStartElement("aTotalSecs")
                .WriteString("xxx")
                .WriteEndElement()

                .WriteStartElement("aCategory")
                .WriteString("xxx")
                .WriteEndElement()

                .WriteStartElement("aPict1")
                .WriteString("xxx")
                .WriteEndElement()

                .WriteStartElement("aPict2")
                .WriteString("xxx")
                .WriteEndElement()

                .WriteStartElement("aPict3")
                .WriteString("xxx")
                .WriteEndElement()

                .WriteStartElement("x1")
                .WriteString("xxx")
                .WriteEndElement()

                .WriteStartElement("x2")
                .WriteString("xxx")
                .WriteEndElement()

                .WriteStartElement("x3")
                .WriteString("xxx")
                .WriteEndElement()

                .WriteEndDocument()
                .Close()
            End With

        End If

    End Sub
End Module
