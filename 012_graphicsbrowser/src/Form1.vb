''' <summary>
''' Browses a catalogue of firmware images listed in an XML file. It shows the images in a tree,
''' previews the selected one, and compares each file's CRC-32 with the value stored in the list.
''' Form load and the open button set catalogueFolder and configF, then load the list into xg.gLists
''' before Fill_TView builds the tree. The view, filter and search buttons change the mode strings
''' and rebuild the tree from empty. Selecting a leaf sets Selected, which the TextChanged handlers
''' use to write edits into the list item before Save writes the list out.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' Empty until a list is opened; after that it is the list file's folder plus a trailing
    ''' separator, so an image name appended to it gives the full file path.
    ''' </summary>
    Dim catalogueFolder As String = ""
    ''' <summary>
    ''' Index into xg.gLists of the item shown in the edit boxes, or -1 when none is; the
    ''' TextChanged handlers drop edits while it is -1.
    ''' </summary>
    Dim Selected As Integer
    ''' <summary>
    ''' True while at least one list item is checked; it chooses which branch butSave_Click takes.
    ''' </summary>
    Dim checked_flag As Boolean = False

    ''' <summary>
    ''' Vmode "folders" nests items under their Path (or "unknown"), and "hex" lists them flat by
    ''' name; Dmode filters to "all" or "changed" images; Smode picks the field a search matches
    ''' against.
    ''' </summary>
    Dim Vmode As String = "folders"
    Dim Dmode As String = "all"
    Dim Smode As String = "description"

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Settings live in data\config.xml under the folder AppPath returns, apart from any opened
        ' image list.
        Dim settings_path As String = AppPath() & "\data\config.xml"

        configS = New ConfigManager(settings_path)
        configS.Open("settings")

        Dim color As String = configS.GetValue("", "background")
        ' The colour is stored as the signed ARGB integer written by
        ' butChangePictureBackground_Click, so CInt restores it exactly.
        If Not color = "" Then PBox.BackColor = Drawing.Color.FromArgb(CInt(color))

        Dim lastpath As String = configS.GetValue("", "path")
        If Not lastpath = "" Then
            ' The last list is reopened only if it still exists; otherwise the form starts with an
            ' empty tree and catalogueFolder left empty.
            If System.IO.File.Exists(lastpath) = True Then
                SSlblPath.Text = lastpath
                ' catalogueFolder ends with a separator; image file names are appended to it directly
                ' everywhere else.
                catalogueFolder = GetAllButLastNode(lastpath) & IO.Path.DirectorySeparatorChar
                configF = New ConfigManager(lastpath)
                configF.Open("graphics")

                ' The list must be loaded before the tree is filled, since Fill_TView reads
                ' everything from xg.gLists.
                Call Load_List()
                Call Fill_TView(False)
            End If
        End If
    End Sub

    Private Sub Load_List()
        configF.Load_Lists()
    End Sub

    ''' <summary>
    ''' Walks every list item and adds a node for each one that passes the search filter (search
    ''' True) or the display filter (search False). Node keys come from the item's Path and Name,
    ''' and each leaf's Tag is the item name. Nodes are added to whatever the tree already holds, so
    ''' callers clear TView first.
    ''' </summary>
    Private Sub Fill_TView(search As Boolean)
        Dim i As Integer
        TView.Sorted = False
        TView.BeginUpdate()

        KryptonHeader3.Text = "Firmware: " & xg.Firmware
        KryptonHeader3.Values.Description = "Images: " & xg.gLists.xListCount

        For i = 0 To xg.gLists.xListCount - 1
            ' The progress form is refreshed only every hundredth item (0, 100, 200 and so on) to
            ' keep the loop fast.
            frmWorking.Show()
            If i Mod 100 = 0 Then frmWorking.update()

            If search = True Then
                ' Searching ignores Dmode. Hex mode matches the start of the name and description
                ' mode matches anywhere in the description, both ignoring case: "1a" matches a
                ' name "1A03.png".
                If Vmode = "hex" Then
                    If Smode = "hex" Then
                        If xg.gLists.Item(i).Name.ToLower.StartsWith(txtSearch.Text.ToLower) = True Then
                            AddNodeTreeView("root\" & xg.gLists.Item(i).Name, xg.gLists.Item(i).Name, TView)
                        End If
                    ElseIf Smode = "description" Then
                        If xg.gLists.Item(i).Description.ToLower.Contains(txtSearch.Text.ToLower) = True Then
                            AddNodeTreeView("root\" & xg.gLists.Item(i).Name, xg.gLists.Item(i).Name, TView)
                        End If
                    End If
                ElseIf Vmode = "folders" Then
                    If Smode = "hex" Then
                        If xg.gLists.Item(i).Name.ToLower.StartsWith(txtSearch.Text.ToLower) = True Then
                            ' Items with an empty Path go under a folder node named "unknown"
                            ' rather than directly under the tree.
                            If xg.gLists.Item(i).Path = "" Then
                                AddNodeTreeView("root\unknown\" & xg.gLists.Item(i).Name, xg.gLists.Item(i).Name, TView)
                            Else
                                AddNodeTreeView("root\" & xg.gLists.Item(i).Path & "\" & xg.gLists.Item(i).Name, xg.gLists.Item(i).Name, TView)
                            End If
                        End If
                    ElseIf Smode = "description" Then
                        If xg.gLists.Item(i).Description.ToLower.Contains(txtSearch.Text.ToLower) = True Then
                            If xg.gLists.Item(i).Path = "" Then
                                AddNodeTreeView("root\unknown\" & xg.gLists.Item(i).Name, xg.gLists.Item(i).Name, TView)
                            Else
                                AddNodeTreeView("root\" & xg.gLists.Item(i).Path & "\" & xg.gLists.Item(i).Name, xg.gLists.Item(i).Name, TView)
                            End If
                        End If
                    End If
                End If
            Else
                If Vmode = "hex" Then
                    If Dmode = "all" Then
                        AddNodeTreeView("root\" & xg.gLists.Item(i).Name, xg.gLists.Item(i).Name, TView)
                    ElseIf Dmode = "changed" Then
                        ' The "changed" view reads and hashes every file through
                        ' is_imaged_changed, so it is slow on large lists; a missing file counts
                        ' as unchanged and is left out.
                        If is_imaged_changed(catalogueFolder & xg.gLists.Item(i).Name, i) Then AddNodeTreeView("root\" & xg.gLists.Item(i).Name, xg.gLists.Item(i).Name, TView)
                    End If
                ElseIf Vmode = "folders" Then
                    If Dmode = "all" Then
                        If xg.gLists.Item(i).Path = "" Then
                            AddNodeTreeView("root\unknown\" & xg.gLists.Item(i).Name, xg.gLists.Item(i).Name, TView)
                        Else
                            AddNodeTreeView("root\" & xg.gLists.Item(i).Path & "\" & xg.gLists.Item(i).Name, xg.gLists.Item(i).Name, TView)
                        End If
                    ElseIf Dmode = "changed" Then
                        If is_imaged_changed(catalogueFolder & xg.gLists.Item(i).Name, i) Then
                            If xg.gLists.Item(i).Path = "" Then
                                AddNodeTreeView("root\unknown\" & xg.gLists.Item(i).Name, xg.gLists.Item(i).Name, TView)
                            Else
                                AddNodeTreeView("root\" & xg.gLists.Item(i).Path & "\" & xg.gLists.Item(i).Name, xg.gLists.Item(i).Name, TView)
                            End If
                        End If
                    End If
                End If
            End If
        Next
        ' Sorting once after all nodes are added is cheaper than keeping the tree sorted on every
        ' insert.
        TView.Sort()

        TView.EndUpdate()
        frmWorking.close()
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' For a leaf node this previews and hashes the file, finds the matching list item by name and
    ''' fills the edit boxes. For a folder node it clears the boxes and disables image replacement.
    ''' </summary>
    Private Sub TView_AfterSelect(sender As Object, e As System.Windows.Forms.TreeViewEventArgs) Handles TView.AfterSelect
        Dim crc As New CRC32
        Dim checksum As Integer = 0
        'added because of error when searching and selecting
        'outOfBounds as xg.gLists dimensions have changed (searching)
        Selected = -1

        ' Folder nodes carry no Tag, and VB compares Nothing as equal to "", so folder nodes take
        ' the Else branch.
        If e.Node.Tag <> "" Then
            butChangeImage.Enabled = True 'disabled if missing
            Try
                If System.IO.File.Exists(catalogueFolder & e.Node.Tag) Then
                    PBox.ImageLocation = catalogueFolder & e.Node.Tag
                    ' The file's CRC-32 is formatted as eight uppercase hex digits, which is the
                    ' form used to compare it with the stored crc32 string. A checksum of -1, for
                    ' example, formats as "FFFFFFFF".
                    Dim FS1 As New System.IO.FileStream(catalogueFolder & e.Node.Tag, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.Read, 8192)
                    checksum = crc.GetCrc32(FS1)
                    FS1.Close()

                    lblDimentions.Text = "Dimensions: " + CStr(PBox.Image.Height) + " x " + CStr(PBox.Image.Width)
                Else
                    ' When the file is missing, the label keeps "Original:" with no Yes/No, and
                    ' checksum stays 0.
                    lblDimentions.Text = "Dimensions: Original:"
                End If

                'loop throuth and fill
                Dim i As Integer
                ' Linear search by name, where the first match wins; if no item matches, Selected
                ' stays -1 and later edits are discarded.
                For i = 0 To xg.gLists.xListCount - 1
                    If xg.gLists.Item(i).Name = e.Node.Tag Then
                        Selected = i
                        ' Selected is set before the boxes are filled, so their TextChanged
                        ' handlers write the same values back into this item.
                        txtName.Text = e.Node.Tag
                        txtPath.Text = xg.gLists.Item(i).Path
                        txtDescription.Text = xg.gLists.Item(i).Description
                        ' Shows the stored and computed values side by side, for example "1A2B3C4D
                        ' - 1A2B3C4D"; a missing file shows "00000000" on the right.
                        txtcrc.Text = xg.gLists.Item(i).crc32 & " - " & String.Format("{0:X8}", checksum)

                        If System.IO.File.Exists(catalogueFolder & e.Node.Tag) Then
                            ' A plain string comparison, so a stored value must be uppercase hex
                            ' to count as original.
                            If xg.gLists.Item(i).crc32 = String.Format("{0:X8}", checksum) Then
                                lblDimentions.Text = lblDimentions.Text & " Original: Yes"
                            Else
                                lblDimentions.Text = lblDimentions.Text & " Original: No"
                            End If
                        End If

                        Exit For
                    End If
                Next

            Catch ex As Exception
                MessageBox.Show("error")
            End Try
        Else
            butChangeImage.Enabled = False
            PBox.Image = Nothing
            txtName.Text = ""
            txtPath.Text = ""
            txtDescription.Text = ""
            lblDimentions.Text = "Dimensions: Original:"
            txtcrc.Text = ""
        End If
    End Sub

    Private Sub TView_AfterCheck(sender As Object, e As System.Windows.Forms.TreeViewEventArgs) Handles TView.AfterCheck
        Try
            ' Folder nodes are ignored when checked, and their check state is not passed on to
            ' children.
            If e.Node.Tag = "" Then
            Else
                ' Selecting the node raises AfterSelect, which points Selected at this node's
                ' item; the item then takes the node's check state.
                TView.SelectedNode = e.Node

                If Not e.Node.Checked Then
                    xg.gLists.Item(Selected).Checked = False

                    ' The description box is enabled again only once no item in the whole list is
                    ' still checked.
                    If Count_Checked() = 0 Then
                        txtDescription.Enabled = True
                        checked_flag = False
                    Else
                        checked_flag = True
                    End If
                Else
                    xg.gLists.Item(Selected).Checked = True
                    ' Checking any item locks the description box and makes Save take the checked
                    ' branch.
                    txtDescription.Enabled = False
                    checked_flag = True
                End If
            End If

        Catch ex As Exception
            MessageBox.Show("error after select")
        End Try
    End Sub

    ''' <summary>
    ''' Opens a list chosen in the dialog and stores its path in the settings, so Form1_Load reopens
    ''' it next time.
    ''' </summary>
    Private Sub butOpenFolder_Click(sender As System.Object, e As System.EventArgs) Handles butOpenFolder.Click
        Dim dresult As DialogResult = ODialog.ShowDialog

        If dresult = Windows.Forms.DialogResult.OK Then
            catalogueFolder = GetAllButLastNode(ODialog.FileName) & IO.Path.DirectorySeparatorChar
            configF = New ConfigManager(ODialog.FileName)
            configF.Open("graphics")

            'global files
            SSlblPath.Text = ODialog.FileName
            configS.SetValue("", "path", ODialog.FileName)
            configS.Save()

            Call Load_List()
            ' Cleared because Fill_TView only adds nodes to the existing tree.
            TView.Nodes.Clear()
            Call Fill_TView(False)
        End If
    End Sub

    Private Sub butRefresh_Click(sender As System.Object, e As System.EventArgs) Handles butRefresh.Click
        TView.Nodes.Clear()
        Call Fill_TView(False)

    End Sub

    Private Sub butSave_Click(sender As System.Object, e As System.EventArgs) Handles butSave.Click
        Dim counter As Integer = 0
        Try
            ' When nothing is checked, the Else branch copies every item back into configF with
            ' Save_List_All and writes the file; Save reports success as a Boolean.
            If checked_flag = True Then
                For counter = 0 To xg.gLists.xListCount - 1
                    If xg.gLists.Item(counter).Checked = True Then
                    End If
                Next

            Else
                configF.Save_List_All()
                If configF.Save = True Then
                    MessageBox.Show("saved")
                Else
                    MessageBox.Show("error saving xml to file")
                End If
            End If
        Catch ex As Exception
            ' Exceptions thrown by Save_List_All or Save both end up here.
            MessageBox.Show("error saving xml to memory")
        End Try
    End Sub

    Private Sub butChangePictureBackground_Click(sender As System.Object, e As System.EventArgs) Handles butChangePictureBackground.Click
        Dim dresult As DialogResult = CDialog.ShowDialog
        If dresult = Windows.Forms.DialogResult.OK Then
            PBox.BackColor = CDialog.Color
            ' Stored as a signed number: opaque white, for example, is -1 and is saved as "-1",
            ' which Form1_Load reads back with CInt.
            configS.SetValue("", "background", PBox.BackColor.ToArgb.ToString)
            configS.Save()
        End If
    End Sub

    Private Sub butChangeImage_Click(sender As System.Object, e As System.EventArgs) Handles butChangeImage.Click

        Dim dresult As DialogResult = ODialogChange.ShowDialog
        If dresult = Windows.Forms.DialogResult.OK Then
            Try
                ' Overwrites the catalogue file under its listed name with the chosen file, so its
                ' CRC no longer matches and it then counts as changed. The button is only enabled
                ' while a leaf node is selected.
                System.IO.File.Copy(ODialogChange.FileName, catalogueFolder & TView.SelectedNode.Tag, True)
                Application.DoEvents()
                PBox.ImageLocation = catalogueFolder & TView.SelectedNode.Tag

                ' The new file is shown and measured right away, but the Original verdict and the
                ' CRC box are not updated until the node is selected again.
                lblDimentions.Text = "Dimensions: " & CStr(PBox.Image.Height) & " x " & CStr(PBox.Image.Width)

            Catch ex As Exception
                MessageBox.Show("Error copying: " & ODialogChange.FileName)
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Copies each changed image into the chosen folder under the same name. A failed copy shows a
    ''' message and the loop goes on, and counter counts only the successful copies.
    ''' </summary>
    Private Sub ButExportTo_Click(sender As System.Object, e As System.EventArgs) Handles ButExportTo.Click
        Dim i, counter As Integer
        counter = 0

        Dim dresult As DialogResult = FBrowser.ShowDialog
        If dresult = Windows.Forms.DialogResult.OK Then
            frmWorking.Show()
            For i = 0 To xg.gLists.xListCount - 1
                If i Mod 100 = 0 Then frmWorking.update()

                If is_imaged_changed(catalogueFolder & xg.gLists.Item(i).Name, i) Then
                    Try
                        System.IO.File.Copy(catalogueFolder & xg.gLists.Item(i).Name, FBrowser.SelectedPath & "\" & xg.gLists.Item(i).Name, True)
                        counter = counter + 1
                    Catch ex As Exception
                        MessageBox.Show("Error copying image: " & catalogueFolder & xg.gLists.Item(i).Name)
                    End Try
                End If
            Next
            frmWorking.close()
            Application.DoEvents()

            MessageBox.Show("Copied " & CStr(counter) & " changed images")
        End If

    End Sub

    ''' <summary>
    ''' Replaces the description text with a graphics XML skeleton: one graphic element per line of
    ''' the description, quoted with the character typed in txtch.
    ''' </summary>
    Private Sub butMakeXML_Click(sender As System.Object, e As System.EventArgs)
        Dim temp As New System.Text.StringBuilder
        Dim xx As String() = Split(txtDescription.Text, vbCrLf)
        Dim i As Integer

        temp.AppendLine("<graphics>")
        For i = 0 To xx.GetUpperBound(0)
            temp.AppendLine("<graphic name=" & txtch.Text & xx(i) & txtch.Text & " path=" & txtch.Text & txtch.Text & "description=" & txtch.Text & txtch.Text & "/>")
        Next
        temp.AppendLine("</graphics>")
        txtDescription.Text = temp.ToString
    End Sub

    ''' <summary>
    ''' Recomputes the CRC of every file present and stores it in its list item, then saves through
    ''' butSave_Click; items whose file is missing keep their old value.
    ''' </summary>
    Private Sub butCRC32_Click(sender As System.Object, e As System.EventArgs)

        For i = 0 To xg.gLists.xListCount - 1
            Dim crc As New CRC32
            Dim checksum As Integer = 0

            If System.IO.File.Exists(catalogueFolder & xg.gLists.Item(i).Name) Then
                Dim FS1 As New System.IO.FileStream(catalogueFolder & xg.gLists.Item(i).Name, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.Read, 8192)
                checksum = crc.GetCrc32(FS1)
                xg.gLists.Item(i).crc32 = String.Format("{0:X8}", checksum)
                FS1.Close()
            End If
        Next
        ' Goes through butSave_Click, so nothing is written to the file while any item is checked.
        butSave_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Fills ListView1 with a 16 by 16 thumbnail for each leaf child of the selected node, loading
    ''' every image from the catalogue folder.
    ''' </summary>
    Private Sub butTest_Click(sender As System.Object, e As System.EventArgs) Handles butTest.Click
        Dim i As Integer
        Dim OneImage As Image
        Dim ListItem As ListViewItem

        'Display larger images
        ImageList1.Images.Clear()
        ImageList1.ColorDepth = Windows.Forms.ColorDepth.Depth32Bit
        ImageList1.ImageSize = New Size(16, 16)

        ListView1.Items.Clear()
        ' The lists are cleared first, so they stay empty when no node is selected.
        If TView.SelectedNode Is Nothing Then Exit Sub

        For i = 0 To TView.SelectedNode.Nodes.Count - 1
            Dim test As TreeNode = TView.SelectedNode.Nodes.Item(i)
            If test.Tag <> "" And Not test.Tag Is Nothing And test.Tag <> "Nothing" Then
                OneImage = Image.FromFile(catalogueFolder & TView.SelectedNode.Nodes.Item(i).Tag)
                Me.ImageList1.Images.Add(OneImage)
                OneImage = Nothing
            End If
            test = Nothing
        Next
        ListView1.LargeImageList = ImageList1

        For i = 0 To TView.SelectedNode.Nodes.Count - 1
            Dim test As TreeNode = TView.SelectedNode.Nodes.Item(i)
            If test.Tag <> "" Or test.Tag Is Nothing Or test.Tag = "Nothing" Then
                Dim Text As String = TView.SelectedNode.Nodes.Item(i).Tag
                ListItem = New ListViewItem(Text, i)
                ListView1.Items.AddRange(New ListViewItem() {ListItem})
                ListItem = Nothing
            End If
            test = Nothing
        Next

    End Sub

    ''' <summary>
    ''' The four view buttons set a mode, rebuild the tree through butRefresh_Click, and keep their
    ''' toolbar check marks mutually exclusive in pairs.
    ''' </summary>
    Private Sub butViewFolders_Click(sender As System.Object, e As System.EventArgs) Handles butViewFolders.Click
        Vmode = "folders"
        Call butRefresh_Click(Nothing, Nothing)
        butViewFolders.Checked = True
        ButViewHex.Checked = False
    End Sub

    Private Sub ButViewHex_Click(sender As System.Object, e As System.EventArgs) Handles ButViewHex.Click
        Vmode = "hex"
        Call butRefresh_Click(Nothing, Nothing)
        butViewFolders.Checked = False
        ButViewHex.Checked = True
    End Sub

    Private Sub butViewAllImages_Click(sender As System.Object, e As System.EventArgs) Handles butViewAllImages.Click
        Dmode = "all"
        Call butRefresh_Click(Nothing, Nothing)
        butViewAllImages.Checked = True
        butViewChangedImages.Checked = False
    End Sub

    Private Sub butViewChangedImages_Click(sender As System.Object, e As System.EventArgs) Handles butViewChangedImages.Click
        Dmode = "changed"
        Call butRefresh_Click(Nothing, Nothing)
        butViewAllImages.Checked = False
        butViewChangedImages.Checked = True
    End Sub

    ''' <summary>
    ''' The search-mode buttons only set Smode; the tree is not rebuilt until butSearchGo_Click
    ''' runs.
    ''' </summary>
    Private Sub butSearchModeHex_Click(sender As System.Object, e As System.EventArgs) Handles butSearchModeHex.Click
        butSearchModeDescription.Checked = False
        butSearchModeHex.Checked = True
        Smode = "hex"
    End Sub

    Private Sub butSearchModeDescription_Click(sender As System.Object, e As System.EventArgs) Handles butSearchModeDescription.Click
        butSearchModeDescription.Checked = True
        butSearchModeHex.Checked = False
        Smode = "description"
    End Sub

    Private Sub butSearchGo_Click(sender As System.Object, e As System.EventArgs) Handles butSearchGo.Click
        TView.Nodes.Clear()
        ' True makes Fill_TView apply the search filter instead of the display filter.
        Call Fill_TView(True)
    End Sub

    Private Sub txtPath_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtPath.TextChanged
        If Selected = -1 Then
        Else
            ' Edits go straight into the list item; the node stays in its old folder until the
            ' tree is rebuilt.
            xg.gLists.Item(Selected).Path = txtPath.Text
        End If
    End Sub

    Private Sub txtDescription_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtDescription.TextChanged
        If Selected = -1 Then
        Else
            xg.gLists.Item(Selected).Description = txtDescription.Text
        End If
    End Sub

#Region "functions"
    ''' <summary>
    ''' Splits a path such as "root\icons\1A03.png" and, for each level after "root", finds the
    ''' child by key or adds it, using image index 1 for the last segment and 0 for folders. The Tag
    ''' is set on the last segment. In this example "icons" is found or added with image 0, then
    ''' "1A03.png" is added with image 1 and tagged. Only four levels below root are handled.
    ''' </summary>
    Public Function AddNodeTreeView(ByVal Path As String, ByVal Tag As String, ByRef TView As TreeView) As Boolean

        Dim n As Integer
        Dim folder_path() As String
        Dim NodeKey1, NodeKey2, NodeKey3, NodeKey4, index As Integer
        index = 0

        folder_path = Path.Split("\")

        ' A path that does not start with "root" adds nothing.
        If Not folder_path(0) = "root" Then
            Return False
        End If

        Dim counter_upper As Integer = folder_path.GetUpperBound(0)
        For n = 1 To counter_upper
            If n = counter_upper Then
                index = 1
            Else
                index = 0
            End If

            Select Case n
                Case 1
                    NodeKey1 = TView.Nodes.IndexOfKey(folder_path(1))
                    If NodeKey1 = -1 Then
                        TView.Nodes.Add(folder_path(1), folder_path(1), index)
                        ' A newly added node is appended, so its index is the new count minus one.
                        NodeKey1 = TView.Nodes.Count - 1
                    End If
                    'check if last element of array, if so tag is file
                    If counter_upper = 1 Then TView.Nodes(TView.Nodes.Count - 1).Tag = Tag

                Case 2
                    NodeKey2 = TView.Nodes(NodeKey1).Nodes.IndexOfKey(folder_path(2))
                    If NodeKey2 = -1 Then
                        TView.Nodes(NodeKey1).Nodes.Add(folder_path(2), folder_path(2), index)
                        NodeKey2 = TView.Nodes(NodeKey1).Nodes.Count - 1
                    End If

                    If counter_upper = 2 Then TView.Nodes(NodeKey1).Nodes(TView.Nodes(NodeKey1).Nodes.Count - 1).Tag = Tag

                Case 3
                    NodeKey3 = TView.Nodes(NodeKey1).Nodes(NodeKey2).Nodes.IndexOfKey(folder_path(3))
                    If NodeKey3 = -1 Then
                        TView.Nodes(NodeKey1).Nodes(NodeKey2).Nodes.Add(folder_path(3), folder_path(3), index)
                        NodeKey3 = TView.Nodes(NodeKey1).Nodes(NodeKey2).Nodes.Count - 1
                    End If

                    If counter_upper = 3 Then TView.Nodes(NodeKey1).Nodes(NodeKey2).Nodes(TView.Nodes(NodeKey1).Nodes(NodeKey2).Nodes.Count - 1).Tag = Tag
                Case 4
                    NodeKey4 = TView.Nodes(NodeKey1).Nodes(NodeKey2).Nodes(NodeKey3).Nodes.IndexOfKey(folder_path(4))
                    If NodeKey4 = -1 Then
                        TView.Nodes(NodeKey1).Nodes(NodeKey2).Nodes(NodeKey3).Nodes.Add(folder_path(4), folder_path(4), index)
                        NodeKey4 = TView.Nodes(NodeKey1).Nodes(NodeKey2).Nodes(NodeKey3).Nodes.Count - 1
                    End If

                    If counter_upper = 4 Then TView.Nodes(NodeKey1).Nodes(NodeKey2).Nodes(NodeKey3).Nodes(TView.Nodes(NodeKey1).Nodes(NodeKey2).Nodes(NodeKey3).Nodes.Count - 1).Tag = Tag

            End Select
        Next
    End Function

    ''' <summary>
    ''' Counts checked items across the whole list, not just the nodes visible in the tree.
    ''' </summary>
    Public Function Count_Checked() As Integer
        Dim counter As Integer = 0

        For i = 0 To xg.gLists.xListCount - 1
            If CBool(xg.gLists.Item(i).Checked) = True Then
                counter = counter + 1
            End If
        Next
        Return counter
    End Function

    ''' <summary>
    ''' Unchecks a node and all its descendants recursively; each change raises TView_AfterCheck for
    ''' that node.
    ''' </summary>
    Public Sub clear_checks(ByRef node As TreeNode)
        node.Checked = False
        For i = 0 To node.Nodes.Count - 1
            clear_checks(node.Nodes(i))
        Next
    End Sub

    ''' <summary>
    ''' Returns the text before the last "\" or "/", or the whole string if there is none:
    ''' "C:\fw\list.xml" gives "C:\fw". Callers add the trailing separator themselves.
    ''' </summary>
    Public Function GetAllButLastNode(Line As String)
        Dim i As Int16

        i = Line.LastIndexOfAny("\/".ToCharArray)
        If i = -1 Then Return Line
        Return Line.Substring(0, i)
    End Function

    ''' <summary>
    ''' Returns True only when the file exists and its CRC differs from the stored value, for
    ''' example stored "1A2B3C4D" against computed "1A2B3C4E". A missing file, or any error while
    ''' reading it, gives False.
    ''' </summary>
    Public Function is_imaged_changed(File As String, i As Integer) As Boolean
        Try
            Dim crc As New CRC32
            Dim checksum As Integer = 0

            If System.IO.File.Exists(File) Then
                Dim FS1 As New System.IO.FileStream(File, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.Read, 8192)
                checksum = crc.GetCrc32(FS1)
                FS1.Close()

                If Not xg.gLists.Item(i).crc32 = String.Format("{0:X8}", checksum) Then
                    Return True
                Else
                    Return False
                End If
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

#End Region

    ''' <summary>
    ''' Shows the tool's name and version with the firmware, version and contributors read from the
    ''' loaded list.
    ''' </summary>
    Private Sub butAbout_Click(sender As System.Object, e As System.EventArgs) Handles butAbout.Click
        Dim temp As New System.Text.StringBuilder
        temp.AppendLine("System Graphics Browser by Teltador")
        temp.AppendLine("version: 1.2")
        temp.AppendLine("")
        temp.AppendLine("xml")
        temp.AppendLine("xml.firmware: " & xg.Firmware)
        temp.AppendLine("xml.version: " & xg.Version)
        temp.AppendLine("xml.contributors: " & xg.Contributors)
        MessageBox.Show(temp.ToString)
    End Sub

End Class
