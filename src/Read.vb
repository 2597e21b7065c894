' Loads values from the XML file whose path is in Form1.settingsxml0 into public module-level
' strings. ReadSettings walks the document once with a forward-only XmlTextReader. For each
' element whose name it recognises, it copies that element's content into the matching field. Some
' values are converted on the way: WinTop and WinHeight pass through Integer, and Set14 to Set26
' are unescaped. Any exception closes the reader and shows a message instead of reaching the
' caller.
Imports System.Xml
Module Read

    ''' <summary>
    ''' These four fields receive the text of the WinLeft, WinTop, WinWidth and WinHeight elements
    ''' in that order. Each stays Nothing until ReadSettings finds its element.
    ''' </summary>
    Public set0a As String
    Public set0b As String
    Public set0c As String
    Public set0d As String

    ''' <summary>
    ''' Each field up to set028 takes the element SetNN with the same number, so Set07 fills set007.
    ''' If an element is absent, its field keeps whatever it held before the call. If an element
    ''' appears twice, the later one wins.
    ''' </summary>
    Public set001 As String
    Public set002 As String
    Public set003 As String
    Public set004 As String
    Public set005 As String
    Public set006 As String
    Public set007 As String
    Public set008 As String
    Public set009 As String
    Public set010 As String
    Public set011 As String
    Public set012 As String
    Public set013 As String
    Public set014 As String
    Public set015 As String
    Public set016 As String
    Public set017 As String
    Public set018 As String
    Public set019 As String
    Public set020 As String
    Public set021 As String
    Public set022 As String
    Public set023 As String
    Public set024 As String
    Public set025 As String
    Public set026 As String
    Public set027 As String
    Public set028 As String
    Public set029 As String
    Public set030 As String
    Public set031 As String
    Public set032 As String
    Public set033 As String
    Public set034 As String
    Public set035 As String
    Public set036 As String
    Public set037 As String
    Public set038 As String
    Public set039 As String
    Public set040 As String
    Public set041 As String
    Public set042 As String
    Public set043 As String
    Public set044 As String
    Public set045 As String
    Public set046 As String
    Public set047 As String
    Public set048 As String
    Public set049 As String
    Public set050 As String

    ''' <summary>
    ''' Has no return value; its only output is the assignments to this module's fields, made in
    ''' document order as elements are met.
    ''' </summary>
    Sub ReadSettings()

        Dim reader As XmlReader = Nothing
        Try
            Dim textReader As New XmlTextReader(Form1.settingsxml0)
            ' With no resolver, the reader does not fetch external resources such as an external
            ' DTD referenced by the file.
            textReader.XmlResolver = Nothing
            reader = textReader

            ' Read returns False at end of file, which ends the loop. Malformed XML makes Read
            ' throw, which jumps to the Catch.
            While (reader.Read())


                Select Case reader.NodeType

                    Case XmlNodeType.Element

                        ' ReadInnerXml moves the reader past the element's end tag, so the If
                        ' tests below in this same pass see whatever node follows. In an indented
                        ' file that node is whitespace and matches nothing. An element that
                        ' follows with no whitespace between is caught in this pass only if its
                        ' test comes later in this chain; otherwise the next Read moves past it.
                        If reader.Name = "WinLeft" Then
                            set0a = reader.ReadInnerXml
                        End If


                        If reader.Name = "WinTop" Then
                            ' The CInt round trip turns " 0042 " into "42" and rounds fractions,
                            ' so "12.6" becomes "13". Text that is not a number makes CInt throw,
                            ' which ends the whole read in the Catch.
                            set0b = CStr(CInt(reader.ReadInnerXml))
                        End If


                        If reader.Name = "WinWidth" Then
                            ' Unlike WinTop and WinHeight, this value is stored exactly as
                            ' written, and any text is accepted.
                            set0c = reader.ReadInnerXml
                        End If


                        If reader.Name = "WinHeight" Then
                            set0d = CStr(CInt(reader.ReadInnerXml))
                        End If


                        ' Set01 to Set13 keep ReadInnerXml's raw markup, so any entities such as
                        ' "&amp;" stay escaped in these fields.
                        If reader.Name = "Set01" Then
                            set001 = reader.ReadInnerXml
                        End If


                        If reader.Name = "Set02" Then
                            set002 = reader.ReadInnerXml
                        End If


                        If reader.Name = "Set03" Then
                            set003 = reader.ReadInnerXml
                        End If


                        If reader.Name = "Set04" Then
                            set004 = reader.ReadInnerXml
                        End If


                        If reader.Name = "Set05" Then
                            set005 = reader.ReadInnerXml
                        End If


                        If reader.Name = "Set06" Then
                            set006 = reader.ReadInnerXml
                        End If


                        If reader.Name = "Set07" Then
                            set007 = reader.ReadInnerXml
                        End If


                        If reader.Name = "Set08" Then
                            set008 = reader.ReadInnerXml
                        End If


                        If reader.Name = "Set09" Then
                            set009 = reader.ReadInnerXml
                        End If


                        If reader.Name = "Set10" Then
                            set010 = reader.ReadInnerXml
                        End If


                        If reader.Name = "Set11" Then
                            set011 = reader.ReadInnerXml
                        End If


                        If reader.Name = "Set12" Then
                            set012 = reader.ReadInnerXml
                        End If


                        If reader.Name = "Set13" Then
                            set013 = reader.ReadInnerXml
                        End If


                        ' ReadInnerXml returns text still escaped, so Set14 to Set26 turn the five
                        ' predefined XML entities back into characters, "&amp;" last. For example,
                        ' "A&amp;B" is stored in set014 as "A&B", and "&amp;lt;" as "&lt;".
                        If reader.Name = "Set14" Then
                            set014 = Replace(Replace(Replace(Replace(Replace(reader.ReadInnerXml, "&lt;", "<"), "&gt;", ">"), "&quot;", """"), "&apos;", "'"), "&amp;", "&")
                        End If


                        If reader.Name = "Set15" Then
                            set015 = Replace(Replace(Replace(Replace(Replace(reader.ReadInnerXml, "&lt;", "<"), "&gt;", ">"), "&quot;", """"), "&apos;", "'"), "&amp;", "&")
                        End If


                        If reader.Name = "Set16" Then
                            set016 = Replace(Replace(Replace(Replace(Replace(reader.ReadInnerXml, "&lt;", "<"), "&gt;", ">"), "&quot;", """"), "&apos;", "'"), "&amp;", "&")
                        End If


                        If reader.Name = "Set17" Then
                            set017 = Replace(Replace(Replace(Replace(Replace(reader.ReadInnerXml, "&lt;", "<"), "&gt;", ">"), "&quot;", """"), "&apos;", "'"), "&amp;", "&")
                        End If


                        If reader.Name = "Set18" Then
                            set018 = Replace(Replace(Replace(Replace(Replace(reader.ReadInnerXml, "&lt;", "<"), "&gt;", ">"), "&quot;", """"), "&apos;", "'"), "&amp;", "&")
                        End If


                        If reader.Name = "Set19" Then
                            set019 = Replace(Replace(Replace(Replace(Replace(reader.ReadInnerXml, "&lt;", "<"), "&gt;", ">"), "&quot;", """"), "&apos;", "'"), "&amp;", "&")
                        End If


                        If reader.Name = "Set20" Then
                            set020 = Replace(Replace(Replace(Replace(Replace(reader.ReadInnerXml, "&lt;", "<"), "&gt;", ">"), "&quot;", """"), "&apos;", "'"), "&amp;", "&")
                        End If


                        If reader.Name = "Set21" Then
                            set021 = Replace(Replace(Replace(Replace(Replace(reader.ReadInnerXml, "&lt;", "<"), "&gt;", ">"), "&quot;", """"), "&apos;", "'"), "&amp;", "&")
                        End If


                        If reader.Name = "Set22" Then
                            set022 = Replace(Replace(Replace(Replace(Replace(reader.ReadInnerXml, "&lt;", "<"), "&gt;", ">"), "&quot;", """"), "&apos;", "'"), "&amp;", "&")
                        End If


                        If reader.Name = "Set23" Then
                            set023 = Replace(Replace(Replace(Replace(Replace(reader.ReadInnerXml, "&lt;", "<"), "&gt;", ">"), "&quot;", """"), "&apos;", "'"), "&amp;", "&")
                        End If


                        If reader.Name = "Set24" Then
                            set024 = Replace(Replace(Replace(Replace(Replace(reader.ReadInnerXml, "&lt;", "<"), "&gt;", ">"), "&quot;", """"), "&apos;", "'"), "&amp;", "&")
                        End If


                        If reader.Name = "Set25" Then
                            set025 = Replace(Replace(Replace(Replace(Replace(reader.ReadInnerXml, "&lt;", "<"), "&gt;", ">"), "&quot;", """"), "&apos;", "'"), "&amp;", "&")
                        End If


                        If reader.Name = "Set26" Then
                            set026 = Replace(Replace(Replace(Replace(Replace(reader.ReadInnerXml, "&lt;", "<"), "&gt;", ">"), "&quot;", """"), "&apos;", "'"), "&amp;", "&")
                        End If


                        If reader.Name = "Set27" Then
                            ' Set27 and Set28 are stored as raw inner markup, in the same way as
                            ' Set01 to Set13.
                            set027 = reader.ReadInnerXml
                        End If


                        If reader.Name = "Set28" Then
                            set028 = reader.ReadInnerXml
                        End If

                    ' Text, whitespace, comments and the XML declaration are skipped here. Element
                    ' content is consumed only through ReadInnerXml above.
                    Case Else
                End Select

            End While

            ' Closing releases the file handle. It is reached only when the loop finishes without
            ' an exception.
            reader.Close()

        Catch ex As System.Exception
            ' Fields assigned before the failure keep their new values, and later fields keep
            ' their old ones. The exception is not rethrown, so the caller continues after the
            ' message box.
            If reader IsNot Nothing Then reader.Close()
            MsgBox("Application has encounted an error in reading its file.  Please relaunch it.")
        End Try

    End Sub
End Module
