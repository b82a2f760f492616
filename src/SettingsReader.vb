' Loads saved window geometry and up to 23 search-history entries from an XML settings file into
' public module-level strings, which other code reads after ReadSettings returns. ReadSettings
' reads the file forward once, matching each element by name and copying its inner content into
' the field tied to that name. Fields whose element is not found keep whatever they held before
' the call. Any failure while reading ends the pass with a message box, and fields keep what they
' held at that point.
Imports System.Xml

Module SettingsReader

    ''' <summary>
    ''' All four hold text. WinTop and WinHeight pass through CInt on the way in, so they hold a
    ''' whole number when set, while WinLeft and WinWidth are stored exactly as read.
    ''' </summary>
    Public set0a, set0b, set0c, set0d As String 'window size and position

    'search history
    Public set001, set002, set003, set004, set005, set006, set007, set008, set009, set010, set011, set012, set013, set014, set015, set016, set017, set018, set019, set020, set021, set022, set023 As String
    Public set024, set025, set026, set027, set028, set029, set030, set031, set032, set033, set034, set035, set036, set037, set038, set039, set040, set041, set042, set043, set044, set045, set046, set047, set048, set049, set050 As String


    ''' <summary>
    ''' Each matching element overwrites its field, so if a name appears twice the later value wins.
    ''' Form1.settingsxml0 must be set before this runs, since the reader is built from it.
    ''' </summary>
    Public Sub ReadSettings()

        Try

            ' Using disposes the reader and releases the file even when an exception jumps to the
            ' Catch.
            Using reader As New XmlTextReader(Form1.settingsxml0)
            ' With no resolver, a DOCTYPE or external entity reference in the file is not fetched
            ' from disk or the network.
            reader.XmlResolver = Nothing

            Do While (reader.Read())

                ' Only element start nodes are examined, and text, whitespace, comments and end
                ' tags fall through to the next Read.
                Select Case reader.NodeType
                    Case XmlNodeType.Element
                        'window size and position
                        If reader.Name = "WinLeft" Then : set0a = reader.ReadInnerXml : End If
                        ' ReadInnerXml leaves the reader on the node after the element's end tag,
                        ' so the checks below in the same pass test the name of that following
                        ' node. CInt turns "0120" into 120, which is stored back as the string
                        ' "120". Text such as "abc" throws and ends the whole read in the Catch.
                        If reader.Name = "WinTop" Then : set0b = CInt(reader.ReadInnerXml) : End If
                        If reader.Name = "WinWidth" Then : set0c = reader.ReadInnerXml : End If
                        If reader.Name = "WinHeight" Then : set0d = CInt(reader.ReadInnerXml) : End If

                        'search history
                        If reader.Name = "Set01" Then : set001 = Replace(Replace(Replace(Replace(Replace(reader.ReadInnerXml, "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'"), "&amp;", "&") : End If
                        ' ReadInnerXml returns raw markup with entity escapes left in. Each entry
                        ' is decoded by hand, so "a &lt;b&gt;" becomes "a <b>". Only these five
                        ' escapes are handled, and numeric ones such as &#38; stay as written.
                        If reader.Name = "Set02" Then : set002 = Replace(Replace(Replace(Replace(Replace(reader.ReadInnerXml, "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'"), "&amp;", "&") : End If
                        ' &amp; is replaced last so an escaped ampersand is decoded only once.
                        ' Stored "&amp;lt;" becomes "&lt;" and stays that way, whereas replacing
                        ' &amp; first would turn it into "<".
                        If reader.Name = "Set03" Then : set003 = Replace(Replace(Replace(Replace(Replace(reader.ReadInnerXml, "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'"), "&amp;", "&") : End If
                        If reader.Name = "Set04" Then : set004 = Replace(Replace(Replace(Replace(Replace(reader.ReadInnerXml, "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'"), "&amp;", "&") : End If
                        If reader.Name = "Set05" Then : set005 = Replace(Replace(Replace(Replace(Replace(reader.ReadInnerXml, "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'"), "&amp;", "&") : End If
                        If reader.Name = "Set06" Then : set006 = Replace(Replace(Replace(Replace(Replace(reader.ReadInnerXml, "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'"), "&amp;", "&") : End If
                        If reader.Name = "Set07" Then : set007 = Replace(Replace(Replace(Replace(Replace(reader.ReadInnerXml, "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'"), "&amp;", "&") : End If
                        If reader.Name = "Set08" Then : set008 = Replace(Replace(Replace(Replace(Replace(reader.ReadInnerXml, "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'"), "&amp;", "&") : End If
                        If reader.Name = "Set09" Then : set009 = Replace(Replace(Replace(Replace(Replace(reader.ReadInnerXml, "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'"), "&amp;", "&") : End If
                        If reader.Name = "Set10" Then : set010 = Replace(Replace(Replace(Replace(Replace(reader.ReadInnerXml, "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'"), "&amp;", "&") : End If
                        If reader.Name = "Set11" Then : set011 = Replace(Replace(Replace(Replace(Replace(reader.ReadInnerXml, "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'"), "&amp;", "&") : End If
                        If reader.Name = "Set12" Then : set012 = Replace(Replace(Replace(Replace(Replace(reader.ReadInnerXml, "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'"), "&amp;", "&") : End If
                        If reader.Name = "Set13" Then : set013 = Replace(Replace(Replace(Replace(Replace(reader.ReadInnerXml, "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'"), "&amp;", "&") : End If
                        If reader.Name = "Set14" Then : set014 = Replace(Replace(Replace(Replace(Replace(reader.ReadInnerXml, "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'"), "&amp;", "&") : End If
                        If reader.Name = "Set15" Then : set015 = Replace(Replace(Replace(Replace(Replace(reader.ReadInnerXml, "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'"), "&amp;", "&") : End If
                        If reader.Name = "Set16" Then : set016 = Replace(Replace(Replace(Replace(Replace(reader.ReadInnerXml, "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'"), "&amp;", "&") : End If
                        If reader.Name = "Set17" Then : set017 = Replace(Replace(Replace(Replace(Replace(reader.ReadInnerXml, "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'"), "&amp;", "&") : End If
                        If reader.Name = "Set18" Then : set018 = Replace(Replace(Replace(Replace(Replace(reader.ReadInnerXml, "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'"), "&amp;", "&") : End If
                        If reader.Name = "Set19" Then : set019 = Replace(Replace(Replace(Replace(Replace(reader.ReadInnerXml, "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'"), "&amp;", "&") : End If
                        If reader.Name = "Set20" Then : set020 = Replace(Replace(Replace(Replace(Replace(reader.ReadInnerXml, "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'"), "&amp;", "&") : End If
                        If reader.Name = "Set21" Then : set021 = Replace(Replace(Replace(Replace(Replace(reader.ReadInnerXml, "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'"), "&amp;", "&") : End If
                        If reader.Name = "Set22" Then : set022 = Replace(Replace(Replace(Replace(Replace(reader.ReadInnerXml, "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'"), "&amp;", "&") : End If
                        If reader.Name = "Set23" Then : set023 = Replace(Replace(Replace(Replace(Replace(reader.ReadInnerXml, "&lt;", "<"), "&gt;", ">"), "&quot;", Chr(34)), "&apos;", "'"), "&amp;", "&") : End If

                End Select

            Loop

            End Using

        Catch ex As Exception

            ' Reached on any exception, such as a missing file, malformed XML or a failed CInt
            ' conversion. Nothing is rethrown, so the caller carries on with whatever fields were
            ' filled.
            MsgBox("Application has encounted an error in reading its file.  Please relaunch it.")

        End Try


    End Sub


End Module
