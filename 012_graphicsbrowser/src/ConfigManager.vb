' Holds one XML configuration file in memory: Open loads it and selects a starting node by XPath,
' the other methods read or edit that tree, and nothing reaches disk until Save. The selected node
' lives in the shared Section field; each key method reselects it from a non-empty path and
' otherwise reuses whatever node the previous call left, so Open must come first and empty-path
' calls depend on call order. Load_Lists copies graphic elements into xg.gLists and Save_List_All
' writes them back, while set children act as single key/value pairs and add children as lists.
Imports System.Xml

Public Class ConfigManager
    ''' <summary>
    ''' Path given to the file constructor; Open and Save both read and write this file.
    ''' </summary>
    Friend ConfigFile As String
    Friend Document As XmlDocument
    ''' <summary>
    ''' Most methods search only this node's direct children, never deeper descendants.
    ''' </summary>
    Friend Section As XmlNode
    Friend Sub New(ByVal blank As Boolean)
        ConfigFile = ""
    End Sub
    Friend Sub New(ByVal cfgfile As String)
        ' When the file is missing only a message is shown and ConfigFile is never assigned, so a
        ' later Open has no file to load.
        If IO.File.Exists(cfgfile) = False Then
            MessageBox.Show("file_doesnt_exist")
        Else
            Me.ConfigFile = cfgfile
        End If
    End Sub
    Friend Function OpenedFile() As String
        Return ConfigFile
    End Function
    Friend Function Open(ByVal Path As String) As Boolean
        Document = New XmlDocument
        ' Disables external resolution, so DTDs or entities referenced from the file are not
        ' fetched while loading.
        Document.XmlResolver = Nothing
        ' Reloads from disk on every call, discarding any unsaved edits made to the previous
        ' Document.
        Document.Load(ConfigFile)
        ' Only the first node matching the XPath is kept; False means nothing matched, and Section
        ' is then Nothing.
        Section = Document.SelectSingleNode(Path)
        If Section Is Nothing Then
            Return False
        Else
            Return True
        End If
    End Function
    Friend Function Save() As Boolean
        ' Overwrites the whole file with the in-memory tree; the True result carries no
        ' information, since failures surface as exceptions.
        Document.Save(ConfigFile)
        Return True
    End Function
    Friend Function Close() As Boolean
        Return True
    End Function
    Friend Function ChangePath(ByVal Path As String) As Boolean
        ' Returns True whether or not the expression matched; an unmatched path leaves Section as
        ' Nothing for the next call.
        Section = Document.SelectSingleNode(Path)
        Return True
    End Function
    Public Function Load_Lists()
        ' Cleared before parsing, so a failure part-way through leaves only the entries read so
        ' far.
        xg.gLists.Clear()
        Try
            Section = Document.SelectSingleNode("graphics")
            Dim xNode As XmlNode
            For Each xNode In Section.ChildNodes
                Select Case xNode.Name
                    Case Is = "graphic"
                        With xNode
                            ' Attributes absent from an element keep these defaults, so every
                            ' graphic element yields exactly one list entry.
                            Dim strName As String = "", strPath As String = "", strDesc As String = "", strCRC As String = ""
                            Dim i As Integer
                            For i = 0 To .Attributes.Count - 1
                                Select Case .Attributes(i).Name
                                    Case Is = "name"
                                        strName = .Attributes("name").Value
                                    Case Is = "path"
                                        strPath = .Attributes("path").Value
                                    Case Is = "description"
                                        strDesc = .Attributes("description").Value
                                    Case Is = "crc"
                                        strCRC = .Attributes("crc").Value
                                End Select
                            Next i
                            xg.gLists.xListAdd(strName, strPath, strDesc, strCRC)
                        End With
                    Case Is = "firmware"
                        ' firmware, contributors and version elements must carry a name attribute;
                        ' a missing one throws into the Catch below, which also covers a missing
                        ' graphics node or a Document not yet loaded.
                        xg.Firmware = xNode.Attributes("name").Value
                    Case Is = "contributors"
                        xg.Contributors = xNode.Attributes("name").Value
                    Case Is = "version"
                        xg.Version = xNode.Attributes("name").Value
                End Select
            Next
        Catch ex As Exception
            MessageBox.Show("error")
        End Try
    End Function
    Public Function Save_List(ByVal Name As String, ByVal Path As String, ByVal Description As String, ByVal crc As String)
        Try
            Section = Document.SelectSingleNode("graphics")
            Dim xNode As XmlNode
            For Each xNode In Section.ChildNodes
                Select Case xNode.Name
                    Case Is = "graphic"
                        With xNode
                            ' Every graphic element with this name is updated, not just the first,
                            ' and nothing is added when none matches; each graphic element needs a
                            ' name attribute, or the loop ends in the Catch.
                            If .Attributes("name").Value = Name Then
                                Dim xEl As XmlElement = xNode
                                xEl.SetAttribute("path", Path)
                                xEl.SetAttribute("description", Description)
                                ' These edits stay in memory until Save is called.
                                xEl.SetAttribute("crc", crc)
                            End If
                        End With
                End Select
            Next
        Catch ex As Exception
            MessageBox.Show("error")
        End Try
    End Function
    Public Function Save_List_All()
        Try
            Section = Document.SelectSingleNode("graphics")
            Dim i As Integer
            ' Each list entry scans all children, so the cost grows with entries times elements;
            ' entries without a matching element are skipped.
            For i = 0 To xg.gLists.xListCount - 1
                Dim xNode As XmlNode
                For Each xNode In Section.ChildNodes
                    Select Case xNode.Name
                        Case Is = "graphic"
                            With xNode
                                If .Attributes("name").Value = xg.gLists(i).Name Then
                                    Dim xEl As XmlElement = xNode
                                    xEl.SetAttribute("path", xg.gLists(i).Path)
                                    xEl.SetAttribute("description", xg.gLists(i).Description)
                                    xEl.SetAttribute("crc", xg.gLists(i).crc32)
                                End If
                                xNode = Nothing
                            End With
                    End Select
                Next
            Next i
        Catch ex As Exception
            MessageBox.Show("error")
        End Try
    End Function
    ''' <summary>
    ''' Looks among the set elements, or among the add elements when Element is "add".
    ''' </summary>
    Public Function KeyExists(ByVal Path As String, ByVal KeyName As String, Optional ByVal Element As String = "set") As Boolean
        ' An empty Path reuses Section as left by an earlier call; ChangeKey, RemoveKey and
        ' SetValue rely on this by passing an empty path after selecting the node themselves.
        If Path <> "" Then
            Section = Document.SelectSingleNode(Path)
        End If
        ' The first key match returns True; every child named Element must carry a key attribute.
        If Section.HasChildNodes = False Then
            Return False
        End If
        Dim xNode As XmlNode
        For Each xNode In Section.ChildNodes
            Select Case xNode.Name
                Case Is = Element
                    If xNode.Attributes("key").Value = KeyName Then
                        Return True
                    End If
            End Select
        Next
        Return False
    End Function
    Public Function NumKeys(ByVal Path As String) As Integer
        Dim Num As Integer = 0
        If Path <> "" Then
            Section = Document.SelectSingleNode(Path)
        End If
        If Section.HasChildNodes = False Then
            Return 0
        End If
        Dim xNode As XmlNode
        For Each xNode In Section.ChildNodes
            Select Case xNode.Name
                ' Counts only add children; set children are not included.
                Case Is = "add"
                    Num = Num + 1
            End Select
        Next
        Return Num
    End Function
    Public Function ListKeys(ByVal Path As String, ByVal Array As List(Of String)) As List(Of String)
        ' The caller's list is cleared and filled in place, and that same instance is returned;
        ' with no children the result is Nothing while the caller's list is left empty.
        Array.Clear()
        If Path <> "" Then
            Section = Document.SelectSingleNode(Path)
        End If
        If Section.HasChildNodes = False Then
            Return Nothing
        End If
        Dim xNode As XmlNode
        For Each xNode In Section.ChildNodes
            Select Case xNode.Name
                Case Is = "add"
                    Array.Add(xNode.Attributes("key").Value)
            End Select
        Next
        Return Array
    End Function
    Public Function AddKey(ByVal Path As String, ByVal KeyName As String) As Boolean
        If Path <> "" Then
            Section = Document.SelectSingleNode(Path)
        End If
        ' No duplicate check, so repeated calls create several add elements with the same key; the
        ' element gets no value attribute, although ListValues and GetValues read one from each
        ' add element they match.
        Dim xEl As XmlElement = Document.CreateElement("add")
        xEl.SetAttribute("key", KeyName)
        Section.AppendChild(xEl)
        Return True
    End Function
    Public Function ChangeKey(ByVal Path As String, ByVal Keyname As String, ByVal NewKeyname As String) As Boolean
        If Path <> "" Then
            Section = Document.SelectSingleNode(Path)
        End If
        ' Only the first add element with this key is renamed; KeyExists searches this same
        ' Section because it receives an empty path.
        If KeyExists("", Keyname, "add") = True Then
            Dim xNode As XmlNode
            For Each xNode In Section.ChildNodes
                Select Case xNode.Name
                    Case Is = "add"
                        If xNode.Attributes("key").Value = Keyname Then
                            xNode.Attributes("key").Value = NewKeyname
                            Return True
                        End If
                End Select
            Next
        End If
        Return False
    End Function
    Public Function RemoveKey(ByVal Path As String, ByVal Keyname As String) As Boolean
        If Path <> "" Then
            Section = Document.SelectSingleNode(Path)
        End If
        If Section.HasChildNodes = False Then
            Return False
        End If
        If KeyExists("", Keyname, "add") = True Then
            Dim xNode As XmlNode
            For Each xNode In Section.ChildNodes
                Select Case xNode.Name
                    Case Is = "add"
                        If xNode.Attributes("key").Value = Keyname Then
                            ' Returning right after RemoveChild stops the For Each from continuing
                            ' over the child list it just changed; only the first match is
                            ' removed.
                            Section.RemoveChild(xNode)
                            Return True
                        End If
                End Select
            Next
        Else
            Return False
        End If
        Return False
    End Function
    Public Function ListValues(ByVal Path As String) As String()
        ' Starts with one slot and grows by one per add element, so one spare slot always trails
        ' and is trimmed below; two add elements grow vals to three slots, trimmed to two, and
        ' none leaves a zero-length array.
        Dim vals(0) As String
        Dim i As Integer
        If Path <> "" Then Section = Document.SelectSingleNode(Path)
        ' Values come back in document order, and every add element must carry a value attribute.
        If Section.HasChildNodes = False Then Return Nothing
        Dim xNode As XmlNode
        For Each xNode In Section.ChildNodes
            Select Case xNode.Name
                Case Is = "add"
                    vals(i) = xNode.Attributes("value").Value
                    ReDim Preserve vals(UBound(vals) + 1)
                    i = i + 1
            End Select
        Next
        ReDim Preserve vals(UBound(vals) - 1)
        Return vals
    End Function
    Public Function GetValue(ByVal Path As String, ByVal KeyName As String) As String
        If Path <> "" Then
            Section = Document.SelectSingleNode(Path)
        End If
        If Section.HasChildNodes = False Then
            Return Nothing
        End If
        Dim xNode As XmlNode
        For Each xNode In Section.ChildNodes
            Select Case xNode.Name
                ' Only set elements are searched; the first matching key supplies the value, and
                ' Nothing comes back when no key matches.
                Case Is = "set"
                    If xNode.Attributes("key").Value = KeyName Then
                        Return xNode.Attributes("value").Value
                    End If
            End Select
        Next
        Return Nothing
    End Function
    Public Function GetValues(ByVal Path As String, ByVal KeyName As String) As List(Of String)
        ' Collects the value of every add element with this key, in document order with duplicates
        ' kept; the list is empty when none match but Nothing when the node has no children.
        Dim Array As New List(Of String)
        If Path <> "" Then
            Section = Document.SelectSingleNode(Path)
        End If
        If Section.HasChildNodes = False Then
            Return Nothing
        End If
        Dim xNode As XmlNode
        For Each xNode In Section.ChildNodes
            Select Case xNode.Name
                Case Is = "add"
                    If xNode.Attributes("key").Value = KeyName Then
                        Array.Add(xNode.Attributes("value").Value)
                    End If
            End Select
        Next
        Return Array
    End Function
    Public Function SetValue(ByVal Path As String, ByVal KeyName As String, ByVal Value As String) As Boolean
        If Path <> "" Then
            Section = Document.SelectSingleNode(Path)
        End If
        ' KeyExists defaults to set elements, so an existing set is updated in place (first match
        ' only) and otherwise a new set is appended; an add element with the same key does not
        ' count.
        If KeyExists("", KeyName) = True Then
            Dim xNode As XmlNode
            For Each xNode In Section.ChildNodes
                Select Case xNode.Name
                    Case Is = "set"
                        If xNode.Attributes("key").Value = KeyName Then
                            xNode.Attributes("value").Value = Value
                            Return True
                        End If
                End Select
            Next
        Else
            Dim xEl As XmlElement = Document.CreateElement("set")
            xEl.SetAttribute("key", KeyName)
            xEl.SetAttribute("value", Value)
            Section.AppendChild(xEl)
            Return True
        End If
        Return False
    End Function
End Class
