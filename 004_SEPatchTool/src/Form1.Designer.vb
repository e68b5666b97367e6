<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.tabAbout = New System.Windows.Forms.TabPage()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.tabSettings = New System.Windows.Forms.TabPage()
        Me.btnLoad = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtYourName = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtFWInfo = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtBaseOffset = New System.Windows.Forms.TextBox()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.cbxAutoSave = New System.Windows.Forms.CheckBox()
        Me.cbxComment = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.btnOpen = New System.Windows.Forms.Button()
        Me.txtFile = New System.Windows.Forms.TextBox()
        Me.tabPTester = New System.Windows.Forms.TabPage()
        Me.txtPatchTester = New System.Windows.Forms.TextBox()
        Me.tabEConverter = New System.Windows.Forms.TabPage()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.cbxZero = New System.Windows.Forms.CheckBox()
        Me.cbxUnicode = New System.Windows.Forms.CheckBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtHexToText = New System.Windows.Forms.TextBox()
        Me.txtTextToHex = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtFullOffsetBS = New System.Windows.Forms.TextBox()
        Me.lblDebug = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtFullOffset = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtHexEditorOffset = New System.Windows.Forms.TextBox()
        Me.txtBaseAddress = New System.Windows.Forms.TextBox()
        Me.tabPatchGenerator = New System.Windows.Forms.TabPage()
        Me.cbxAddToPatch = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtReplace = New System.Windows.Forms.TextBox()
        Me.txtPatch = New System.Windows.Forms.TextBox()
        Me.txtSearchString = New System.Windows.Forms.TextBox()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tabAbout.SuspendLayout()
        Me.tabSettings.SuspendLayout()
        Me.tabPTester.SuspendLayout()
        Me.tabEConverter.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.tabPatchGenerator.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'tabAbout
        '
        Me.tabAbout.Controls.Add(Me.Label4)
        Me.tabAbout.Location = New System.Drawing.Point(4, 22)
        Me.tabAbout.Name = "tabAbout"
        Me.tabAbout.Padding = New System.Windows.Forms.Padding(3)
        Me.tabAbout.Size = New System.Drawing.Size(285, 367)
        Me.tabAbout.TabIndex = 2
        Me.tabAbout.Text = "About"
        Me.tabAbout.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(21, 17)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(246, 286)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = resources.GetString("Label4.Text")
        '
        'tabSettings
        '
        Me.tabSettings.Controls.Add(Me.btnLoad)
        Me.tabSettings.Controls.Add(Me.Label11)
        Me.tabSettings.Controls.Add(Me.txtYourName)
        Me.tabSettings.Controls.Add(Me.Label10)
        Me.tabSettings.Controls.Add(Me.txtFWInfo)
        Me.tabSettings.Controls.Add(Me.Label1)
        Me.tabSettings.Controls.Add(Me.txtBaseOffset)
        Me.tabSettings.Controls.Add(Me.btnSave)
        Me.tabSettings.Controls.Add(Me.cbxAutoSave)
        Me.tabSettings.Controls.Add(Me.cbxComment)
        Me.tabSettings.Controls.Add(Me.Label5)
        Me.tabSettings.Controls.Add(Me.btnOpen)
        Me.tabSettings.Controls.Add(Me.txtFile)
        Me.tabSettings.Location = New System.Drawing.Point(4, 22)
        Me.tabSettings.Name = "tabSettings"
        Me.tabSettings.Padding = New System.Windows.Forms.Padding(3)
        Me.tabSettings.Size = New System.Drawing.Size(285, 367)
        Me.tabSettings.TabIndex = 4
        Me.tabSettings.Text = "Settings"
        Me.tabSettings.UseVisualStyleBackColor = True
        '
        'btnLoad
        '
        Me.btnLoad.Location = New System.Drawing.Point(202, 146)
        Me.btnLoad.Name = "btnLoad"
        Me.btnLoad.Size = New System.Drawing.Size(76, 23)
        Me.btnLoad.TabIndex = 22
        Me.btnLoad.Text = "Load"
        Me.btnLoad.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(7, 100)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(61, 13)
        Me.Label11.TabIndex = 21
        Me.Label11.Text = "Your name:"
        '
        'txtYourName
        '
        Me.txtYourName.Location = New System.Drawing.Point(87, 97)
        Me.txtYourName.Name = "txtYourName"
        Me.txtYourName.Size = New System.Drawing.Size(109, 20)
        Me.txtYourName.TabIndex = 20
        Me.txtYourName.Text = "<yournamehere>"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(7, 74)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(57, 13)
        Me.Label10.TabIndex = 19
        Me.Label10.Text = "Phone/fw:"
        '
        'txtFWInfo
        '
        Me.txtFWInfo.Location = New System.Drawing.Point(87, 71)
        Me.txtFWInfo.Name = "txtFWInfo"
        Me.txtFWInfo.Size = New System.Drawing.Size(109, 20)
        Me.txtFWInfo.TabIndex = 18
        Me.txtFWInfo.Text = "W810 SW-R4EA031"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(7, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(74, 13)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "Base address:"
        '
        'txtBaseOffset
        '
        Me.txtBaseOffset.Location = New System.Drawing.Point(87, 45)
        Me.txtBaseOffset.Name = "txtBaseOffset"
        Me.txtBaseOffset.Size = New System.Drawing.Size(109, 20)
        Me.txtBaseOffset.TabIndex = 16
        Me.txtBaseOffset.Text = "+44140000"
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(202, 117)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(76, 23)
        Me.btnSave.TabIndex = 15
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'cbxAutoSave
        '
        Me.cbxAutoSave.AutoSize = True
        Me.cbxAutoSave.Location = New System.Drawing.Point(10, 146)
        Me.cbxAutoSave.Name = "cbxAutoSave"
        Me.cbxAutoSave.Size = New System.Drawing.Size(113, 17)
        Me.cbxAutoSave.TabIndex = 14
        Me.cbxAutoSave.Text = "Auto save settings"
        Me.cbxAutoSave.UseVisualStyleBackColor = True
        '
        'cbxComment
        '
        Me.cbxComment.AutoSize = True
        Me.cbxComment.Checked = True
        Me.cbxComment.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbxComment.Location = New System.Drawing.Point(10, 123)
        Me.cbxComment.Name = "cbxComment"
        Me.cbxComment.Size = New System.Drawing.Size(124, 17)
        Me.cbxComment.TabIndex = 13
        Me.cbxComment.Text = "Comment patch lines"
        Me.cbxComment.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(7, 3)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(87, 13)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "Raw main fw file:"
        '
        'btnOpen
        '
        Me.btnOpen.Location = New System.Drawing.Point(202, 16)
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.Size = New System.Drawing.Size(76, 23)
        Me.btnOpen.TabIndex = 10
        Me.btnOpen.Text = "Open main..."
        Me.btnOpen.UseVisualStyleBackColor = True
        '
        'txtFile
        '
        Me.txtFile.Location = New System.Drawing.Point(10, 19)
        Me.txtFile.Name = "txtFile"
        Me.txtFile.Size = New System.Drawing.Size(186, 20)
        Me.txtFile.TabIndex = 11
        '
        'tabPTester
        '
        Me.tabPTester.Controls.Add(Me.txtPatchTester)
        Me.tabPTester.Location = New System.Drawing.Point(4, 22)
        Me.tabPTester.Name = "tabPTester"
        Me.tabPTester.Padding = New System.Windows.Forms.Padding(3)
        Me.tabPTester.Size = New System.Drawing.Size(285, 367)
        Me.tabPTester.TabIndex = 3
        Me.tabPTester.Text = "Notes"
        Me.tabPTester.UseVisualStyleBackColor = True
        '
        'txtPatchTester
        '
        Me.txtPatchTester.AllowDrop = True
        Me.txtPatchTester.Font = New System.Drawing.Font("Lucida Console", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPatchTester.Location = New System.Drawing.Point(0, 0)
        Me.txtPatchTester.Multiline = True
        Me.txtPatchTester.Name = "txtPatchTester"
        Me.txtPatchTester.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtPatchTester.Size = New System.Drawing.Size(285, 367)
        Me.txtPatchTester.TabIndex = 0
        Me.txtPatchTester.WordWrap = False
        '
        'tabEConverter
        '
        Me.tabEConverter.Controls.Add(Me.GroupBox2)
        Me.tabEConverter.Controls.Add(Me.GroupBox1)
        Me.tabEConverter.Location = New System.Drawing.Point(4, 22)
        Me.tabEConverter.Name = "tabEConverter"
        Me.tabEConverter.Padding = New System.Windows.Forms.Padding(3)
        Me.tabEConverter.Size = New System.Drawing.Size(285, 367)
        Me.tabEConverter.TabIndex = 1
        Me.tabEConverter.Text = "Converters"
        Me.tabEConverter.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cbxZero)
        Me.GroupBox2.Controls.Add(Me.cbxUnicode)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.txtHexToText)
        Me.GroupBox2.Controls.Add(Me.txtTextToHex)
        Me.GroupBox2.Location = New System.Drawing.Point(7, 227)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(270, 123)
        Me.GroupBox2.TabIndex = 25
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Patch text converter"
        '
        'cbxZero
        '
        Me.cbxZero.AutoSize = True
        Me.cbxZero.Checked = True
        Me.cbxZero.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbxZero.Location = New System.Drawing.Point(83, 97)
        Me.cbxZero.Name = "cbxZero"
        Me.cbxZero.Size = New System.Drawing.Size(82, 17)
        Me.cbxZero.TabIndex = 27
        Me.cbxZero.Text = "Ending zero"
        Me.cbxZero.UseVisualStyleBackColor = True
        '
        'cbxUnicode
        '
        Me.cbxUnicode.AutoSize = True
        Me.cbxUnicode.Checked = True
        Me.cbxUnicode.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbxUnicode.Location = New System.Drawing.Point(11, 97)
        Me.cbxUnicode.Name = "cbxUnicode"
        Me.cbxUnicode.Size = New System.Drawing.Size(66, 17)
        Me.cbxUnicode.TabIndex = 26
        Me.cbxUnicode.Text = "Unicode"
        Me.cbxUnicode.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(6, 55)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(49, 13)
        Me.Label13.TabIndex = 3
        Me.Label13.Text = "Hex text:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(6, 16)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(31, 13)
        Me.Label12.TabIndex = 2
        Me.Label12.Text = "Text:"
        '
        'txtHexToText
        '
        Me.txtHexToText.Location = New System.Drawing.Point(9, 71)
        Me.txtHexToText.Name = "txtHexToText"
        Me.txtHexToText.Size = New System.Drawing.Size(255, 20)
        Me.txtHexToText.TabIndex = 1
        '
        'txtTextToHex
        '
        Me.txtTextToHex.AcceptsReturn = True
        Me.txtTextToHex.Location = New System.Drawing.Point(9, 32)
        Me.txtTextToHex.Name = "txtTextToHex"
        Me.txtTextToHex.Size = New System.Drawing.Size(255, 20)
        Me.txtTextToHex.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtFullOffsetBS)
        Me.GroupBox1.Controls.Add(Me.lblDebug)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.txtFullOffset)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.txtHexEditorOffset)
        Me.GroupBox1.Controls.Add(Me.txtBaseAddress)
        Me.GroupBox1.Location = New System.Drawing.Point(71, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(152, 215)
        Me.GroupBox1.TabIndex = 24
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Entrypoint converter"
        '
        'txtFullOffsetBS
        '
        Me.txtFullOffsetBS.Location = New System.Drawing.Point(6, 149)
        Me.txtFullOffsetBS.MaxLength = 8
        Me.txtFullOffsetBS.Name = "txtFullOffsetBS"
        Me.txtFullOffsetBS.Size = New System.Drawing.Size(140, 20)
        Me.txtFullOffsetBS.TabIndex = 21
        '
        'lblDebug
        '
        Me.lblDebug.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDebug.Location = New System.Drawing.Point(6, 172)
        Me.lblDebug.Name = "lblDebug"
        Me.lblDebug.Size = New System.Drawing.Size(140, 40)
        Me.lblDebug.TabIndex = 23
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(3, 16)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(74, 13)
        Me.Label9.TabIndex = 14
        Me.Label9.Text = "Base address:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(3, 55)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(126, 13)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "Patch / Hex editor offset:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(3, 94)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(55, 13)
        Me.Label7.TabIndex = 16
        Me.Label7.Text = "Full offset:"
        '
        'txtFullOffset
        '
        Me.txtFullOffset.Location = New System.Drawing.Point(6, 110)
        Me.txtFullOffset.MaxLength = 8
        Me.txtFullOffset.Name = "txtFullOffset"
        Me.txtFullOffset.Size = New System.Drawing.Size(140, 20)
        Me.txtFullOffset.TabIndex = 20
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(3, 133)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(129, 13)
        Me.Label6.TabIndex = 17
        Me.Label6.Text = "Entrypoint: (byteswapped)"
        '
        'txtHexEditorOffset
        '
        Me.txtHexEditorOffset.Location = New System.Drawing.Point(6, 71)
        Me.txtHexEditorOffset.MaxLength = 8
        Me.txtHexEditorOffset.Name = "txtHexEditorOffset"
        Me.txtHexEditorOffset.Size = New System.Drawing.Size(140, 20)
        Me.txtHexEditorOffset.TabIndex = 19
        '
        'txtBaseAddress
        '
        Me.txtBaseAddress.Location = New System.Drawing.Point(6, 32)
        Me.txtBaseAddress.MaxLength = 8
        Me.txtBaseAddress.Name = "txtBaseAddress"
        Me.txtBaseAddress.Size = New System.Drawing.Size(140, 20)
        Me.txtBaseAddress.TabIndex = 18
        Me.txtBaseAddress.Text = "44140000"
        '
        'tabPatchGenerator
        '
        Me.tabPatchGenerator.Controls.Add(Me.cbxAddToPatch)
        Me.tabPatchGenerator.Controls.Add(Me.Label3)
        Me.tabPatchGenerator.Controls.Add(Me.Label2)
        Me.tabPatchGenerator.Controls.Add(Me.txtReplace)
        Me.tabPatchGenerator.Controls.Add(Me.txtPatch)
        Me.tabPatchGenerator.Controls.Add(Me.txtSearchString)
        Me.tabPatchGenerator.Controls.Add(Me.btnSearch)
        Me.tabPatchGenerator.Location = New System.Drawing.Point(4, 22)
        Me.tabPatchGenerator.Name = "tabPatchGenerator"
        Me.tabPatchGenerator.Padding = New System.Windows.Forms.Padding(3)
        Me.tabPatchGenerator.Size = New System.Drawing.Size(285, 367)
        Me.tabPatchGenerator.TabIndex = 0
        Me.tabPatchGenerator.Text = "Patch generator"
        Me.tabPatchGenerator.UseVisualStyleBackColor = True
        '
        'cbxAddToPatch
        '
        Me.cbxAddToPatch.AutoSize = True
        Me.cbxAddToPatch.Location = New System.Drawing.Point(159, 9)
        Me.cbxAddToPatch.Name = "cbxAddToPatch"
        Me.cbxAddToPatch.Size = New System.Drawing.Size(123, 17)
        Me.cbxAddToPatch.TabIndex = 10
        Me.cbxAddToPatch.Text = "Add to current patch"
        Me.cbxAddToPatch.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(-3, 31)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(50, 13)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "Replace:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(-3, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(44, 13)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Search:"
        '
        'txtReplace
        '
        Me.txtReplace.Location = New System.Drawing.Point(53, 28)
        Me.txtReplace.MaxLength = 8
        Me.txtReplace.Name = "txtReplace"
        Me.txtReplace.Size = New System.Drawing.Size(61, 20)
        Me.txtReplace.TabIndex = 7
        Me.txtReplace.Text = "FFFFFFFF"
        '
        'txtPatch
        '
        Me.txtPatch.Font = New System.Drawing.Font("Lucida Console", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPatch.Location = New System.Drawing.Point(0, 54)
        Me.txtPatch.Multiline = True
        Me.txtPatch.Name = "txtPatch"
        Me.txtPatch.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtPatch.Size = New System.Drawing.Size(285, 313)
        Me.txtPatch.TabIndex = 5
        Me.txtPatch.WordWrap = False
        '
        'txtSearchString
        '
        Me.txtSearchString.Location = New System.Drawing.Point(53, 6)
        Me.txtSearchString.MaxLength = 8
        Me.txtSearchString.Name = "txtSearchString"
        Me.txtSearchString.Size = New System.Drawing.Size(61, 20)
        Me.txtSearchString.TabIndex = 3
        Me.txtSearchString.Text = "FFFFFFFF"
        '
        'btnSearch
        '
        Me.btnSearch.Location = New System.Drawing.Point(201, 26)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(76, 23)
        Me.btnSearch.TabIndex = 4
        Me.btnSearch.Text = "Search"
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tabPatchGenerator)
        Me.TabControl1.Controls.Add(Me.tabEConverter)
        Me.TabControl1.Controls.Add(Me.tabPTester)
        Me.TabControl1.Controls.Add(Me.tabSettings)
        Me.TabControl1.Controls.Add(Me.tabAbout)
        Me.TabControl1.Location = New System.Drawing.Point(1, 2)
        Me.TabControl1.Multiline = True
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(293, 393)
        Me.TabControl1.TabIndex = 10
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(294, 395)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SE Patch Tool"
        Me.tabAbout.ResumeLayout(False)
        Me.tabAbout.PerformLayout()
        Me.tabSettings.ResumeLayout(False)
        Me.tabSettings.PerformLayout()
        Me.tabPTester.ResumeLayout(False)
        Me.tabPTester.PerformLayout()
        Me.tabEConverter.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.tabPatchGenerator.ResumeLayout(False)
        Me.tabPatchGenerator.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents tabAbout As System.Windows.Forms.TabPage
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents tabSettings As System.Windows.Forms.TabPage
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents cbxAutoSave As System.Windows.Forms.CheckBox
    Friend WithEvents cbxComment As System.Windows.Forms.CheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents btnOpen As System.Windows.Forms.Button
    Friend WithEvents txtFile As System.Windows.Forms.TextBox
    Friend WithEvents tabPTester As System.Windows.Forms.TabPage
    Friend WithEvents tabEConverter As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtFullOffsetBS As System.Windows.Forms.TextBox
    Friend WithEvents lblDebug As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtFullOffset As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtHexEditorOffset As System.Windows.Forms.TextBox
    Friend WithEvents txtBaseAddress As System.Windows.Forms.TextBox
    Friend WithEvents tabPatchGenerator As System.Windows.Forms.TabPage
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtReplace As System.Windows.Forms.TextBox
    Friend WithEvents txtPatch As System.Windows.Forms.TextBox
    Friend WithEvents txtSearchString As System.Windows.Forms.TextBox
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtBaseOffset As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtFWInfo As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtYourName As System.Windows.Forms.TextBox
    Friend WithEvents btnLoad As System.Windows.Forms.Button
    Friend WithEvents cbxAddToPatch As System.Windows.Forms.CheckBox
    Friend WithEvents txtPatchTester As System.Windows.Forms.TextBox
    Friend WithEvents cbxUnicode As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtHexToText As System.Windows.Forms.TextBox
    Friend WithEvents txtTextToHex As System.Windows.Forms.TextBox
    Friend WithEvents cbxZero As System.Windows.Forms.CheckBox

End Class
