Imports System.Xml

''' <summary>
''' Holds the first-run setup for the per-user settings file.
''' </summary>
Module Settings
    ''' <summary>
    ''' Creates Settings.xml with default values on first run and always sets Form1.settingsxml0 to
    ''' its path. It never overwrites or merges into an existing file.
    ''' </summary>
    Sub CreateSettings()
        ' Form1 here is the form's default instance. The folder names are read from it, and the
        ' settings path is written back to it.
        With Form1
            ' The path is stored on Form1 before the existence check, so it is filled in on every
            ' call, including when the file already exists and nothing is written. It resolves to
            ' ApplicationData\CompanyFolder\AppFolder\Settings.xml under the user's roaming
            ' profile folder.
            .settingsxml0 = IO.Path.GetFullPath(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\" & Form1.CompanyFolder & "\" & Form1.AppFolder & "\" & "Settings.xml")

            ' The file is written only when it is missing. An existing file is left exactly as it
            ' is, so an element added to this list later never reaches a user whose file already
            ' exists, and a file that is damaged or lacks elements is not rebuilt here.
            If IO.File.Exists(Form1.settingsxml0) = False Then

                ' Only Indent is changed below; every other writer option keeps its default. The
                ' options have to be complete before XmlWriter.Create runs, because the writer
                ' takes them when it is created and later changes to wSettings do not reach it.
                ' ReadSettings opens the same path held in Form1.settingsxml0, which is set above,
                ' so CreateSettings has to run before it. On first run, the file written here is
                ' what ReadSettings reads.
                Dim wSettings As New XmlWriterSettings()
                ' Indentation puts each element on its own line so the file can be read and edited
                ' by hand. It adds whitespace only between elements, not inside the values.
                wSettings.Indent = True
                ' XmlWriter.Create opens the file but does not create missing folders, so the
                ' CompanyFolder\AppFolder directory has to exist before this call or it throws
                ' DirectoryNotFoundException. With no Encoding set in wSettings, the file is
                ' written as UTF-8.
                Dim wWriter As XmlWriter = XmlWriter.Create(Form1.settingsxml0, wSettings)

                ' Every call in this block goes to the one writer, and each setting uses the same
                ' three calls: open the element, write its text, close it. The writer keeps a
                ' stack of open elements, so each WriteEndElement closes the most recently opened
                ' one. Dropping one, or adding an extra, would nest every later setting wrongly or
                ' close Data early. The order of these triples is the order of the elements in the
                ' file.
                With wWriter
                    ' WriteStartDocument emits the XML declaration. It has to come before the
                    ' comment and the root, because the writer refuses a declaration once content
                    ' has been written.
                    .WriteStartDocument()
                    ' The comment is a node ahead of the root, so Data is not the document's first
                    ' child node. A reader should find the root by name or through the document
                    ' element, not by taking the first child.
                    .WriteComment("App settings")

                    ' Data is the single root element. Every setting below is a direct child whose
                    ' element name is its key. XML names are case-sensitive, so a reader must ask
                    ' for "WinLeft" or "Set05" exactly as written here.
                    .WriteStartElement("Data")

                    ' Every value, numeric or not, is stored as element text, so readers get
                    ' strings and must convert them. The window's first left and top position is
                    ' 360, 240.
                    .WriteStartElement("WinLeft")
                    ' WriteString escapes markup characters, so a value written here reaches the
                    ' file as text, not markup: "x<y" would be stored as "x&lt;y". Plain digits
                    ' such as 360 pass through unchanged. ReadSettings copies WinLeft into set0a
                    ' with no conversion, so a new file yields the text "360" there.
                    .WriteString("360")
                    ' Text was written inside the element, so this produces a full closing tag,
                    ' </WinLeft>, rather than the short empty-element form.
                    .WriteEndElement()

                    ' WinTop is one of the two window values that ReadSettings passes through
                    ' CInt, so its text has to stay a whole number. For example, 240 converts to
                    ' 240 and is stored back in set0b as "240".
                    .WriteStartElement("WinTop")
                    .WriteString("240")
                    .WriteEndElement()

                    ' Unlike the position, width and height start at zero. The first read after
                    ' creation therefore returns 0 for both, and code that applies them to the
                    ' window has to expect that value.
                    .WriteStartElement("WinWidth")
                    ' This value reaches set0c as the string "0". ReadSettings does not convert
                    ' it, so any numeric use has to convert it at that point.
                    .WriteString("0")
                    .WriteEndElement()

                    ' Unlike WinWidth, WinHeight goes through CInt in ReadSettings. "0" converts
                    ' to 0 and is stored back as "0", so both fields read the same from a new
                    ' file. Only this one would make ReadSettings stop at the Catch if its text
                    ' were changed to something like "abc".
                    .WriteStartElement("WinHeight")
                    .WriteString("0")
                    .WriteEndElement()

                    '==============================

                    .WriteStartElement("Set01")
                    ' Set01 to Set99 are padded to two digits and Set100 to Set199 are not, which
                    ' matches a number formatted with "00": 5 gives Set05, 99 gives Set99, 150
                    ' gives Set150. There is no Set00, and every numbered setting starts as the
                    ' text "0".
                    .WriteString("0")
                    ' ReadSettings copies Set01 to Set13 into set001 to set013 with their escapes
                    ' left in place. For "0" that makes no difference, but a value written here as
                    ' "a&b" would come back from the reader as "a&amp;b".
                    .WriteEndElement()

                    ' Each numbered element name has to appear only once. ReadSettings matches by
                    ' exact name and keeps the last match, so a second Set02 would replace the
                    ' value read from the first.
                    .WriteStartElement("Set02")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set03")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set04")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set05")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set06")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set07")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set08")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set09")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set10")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set11")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set12")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set13")
                    .WriteString("0")
                    .WriteEndElement()

                    ' From Set14 to Set26, ReadSettings turns the five predefined entities back
                    ' into characters, so text that WriteString escaped here comes back as it was
                    ' written. For example, "x<y" is stored in the file as "x&lt;y" and read into
                    ' set014 as "x<y". The default "0" is unaffected.
                    .WriteStartElement("Set14")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set15")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set16")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set17")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set18")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set19")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set20")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set21")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set22")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set23")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set24")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set25")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set26")
                    .WriteString("0")
                    .WriteEndElement()

                    ' Set27 and Set28 are read back in escaped form, like Set01 to Set13, so here
                    ' an ampersand written as "&" would reach set027 as "&amp;".
                    .WriteStartElement("Set27")
                    .WriteString("0")
                    .WriteEndElement()

                    ' Set28 is the last name ReadSettings checks for. Its loop has no branch for
                    ' any element written after this one.
                    .WriteStartElement("Set28")
                    .WriteString("0")
                    .WriteEndElement()

                    ' From Set29 onward the elements are written and kept in the file, but
                    ' ReadSettings passes over them as it reads. The Read fields set029 to set050
                    ' are therefore not filled from these elements by that routine.
                    .WriteStartElement("Set29")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set30")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set31")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set32")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set33")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set34")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set35")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set36")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set37")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set38")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set39")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set40")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set41")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set42")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set43")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set44")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set45")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set46")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set47")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set48")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set49")
                    .WriteString("0")
                    .WriteEndElement()

                    ' Set50 is the highest number with a field of the same number in the Read
                    ' module, set050. From Set51 upward there is no field with a matching number.
                    .WriteStartElement("Set50")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set51")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set52")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set53")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set54")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set55")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set56")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set57")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set58")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set59")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set60")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set61")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set62")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set63")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set64")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set65")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set66")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set67")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set68")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set69")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set70")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set71")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set72")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set73")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set74")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set75")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set76")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set77")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set78")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set79")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set80")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set81")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set82")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set83")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set84")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set85")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set86")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set87")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set88")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set89")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set90")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set91")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set92")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set93")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set94")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set95")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set96")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set97")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set98")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set99")
                    .WriteString("0")
                    ' Set99 ends the two-digit block. Any change to the name pattern, such as
                    ' writing Set5 instead of Set05, would need the same change wherever the file
                    ' is read by name, because names are matched exactly and case-sensitively.
                    .WriteEndElement()

                    '==============================

                    .WriteStartElement("Set100")
                    ' Set100 follows Set99 with no gap. The file keeps numeric order as written
                    ' here, which is not text order; sorted as strings, Set100 would fall between
                    ' Set10 and Set11.
                    .WriteString("0")
                    ' ReadSettings has no branch for any three-digit name, so none of the values
                    ' from here to Set199 reach a field in the Read module.
                    .WriteEndElement()

                    .WriteStartElement("Set101")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set102")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set103")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set104")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set105")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set106")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set107")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set108")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set109")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set110")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set111")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set112")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set113")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set114")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set115")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set116")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set117")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set118")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set119")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set120")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set121")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set122")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set123")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set124")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set125")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set126")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set127")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set128")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set129")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set130")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set131")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set132")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set133")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set134")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set135")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set136")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set137")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set138")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set139")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set140")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set141")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set142")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set143")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set144")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set145")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set146")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set147")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set148")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set149")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set150")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set151")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set152")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set153")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set154")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set155")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set156")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set157")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set158")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set159")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set160")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set161")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set162")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set163")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set164")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set165")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set166")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set167")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set168")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set169")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set170")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set171")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set172")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set173")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set174")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set175")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set176")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set177")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set178")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set179")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set180")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set181")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set182")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set183")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set184")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set185")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set186")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set187")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set188")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set189")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set190")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set191")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set192")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set193")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set194")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set195")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set196")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set197")
                    .WriteString("0")
                    .WriteEndElement()

                    .WriteStartElement("Set198")
                    .WriteString("0")
                    .WriteEndElement()

                    ' A new setting belongs after this triple and before WriteEndDocument, so that
                    ' it stays inside Data. Once WriteEndDocument has run, the root is closed and
                    ' nothing more can be added to it.
                    .WriteStartElement("Set199")
                    ' As with every numbered setting, the default is the one-character text "0",
                    ' so no numbered element is written empty.
                    .WriteString("0")
                    ' Set199 is the last element written, so a lookup of Set200 or higher finds no
                    ' element in a file created here. The file holds 4 window values plus 199
                    ' numbered settings, 203 elements in all.
                    .WriteEndElement()

                    '==============================

                    .WriteEndDocument()
                    ' The Data root has no WriteEndElement of its own; WriteEndDocument just above
                    ' closes it together with the document. Close then flushes the buffered output
                    ' and releases the file handle. Until it runs, the file on disk may be empty
                    ' or partial and stays open for writing, so any read of Settings.xml has to
                    ' come after this point.
                    .Close()
                End With

            End If
        End With
    End Sub


End Module
