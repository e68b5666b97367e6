<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Btn_Save = New System.Windows.Forms.Button
        Me.Btn_Reset = New System.Windows.Forms.Button
        Me.Btn_Default = New System.Windows.Forms.Button
        Me.FolderBrowserDialog = New System.Windows.Forms.FolderBrowserDialog
        Me.Tbx_Normal = New System.Windows.Forms.TextBox
        Me.Tbx_Bold = New System.Windows.Forms.TextBox
        Me.Tbx_Italic = New System.Windows.Forms.TextBox
        Me.Tbx_BoldItalic = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Btn_About = New System.Windows.Forms.Button
        Me.Label7 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(2, 62)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(43, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Normal:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(2, 101)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(31, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Bold:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(2, 140)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(29, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Italic"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(2, 179)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(53, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Bold-Italic"
        '
        'Btn_Save
        '
        Me.Btn_Save.Location = New System.Drawing.Point(5, 227)
        Me.Btn_Save.Name = "Btn_Save"
        Me.Btn_Save.Size = New System.Drawing.Size(60, 23)
        Me.Btn_Save.TabIndex = 4
        Me.Btn_Save.Text = "Save"
        Me.Btn_Save.UseVisualStyleBackColor = True
        '
        'Btn_Reset
        '
        Me.Btn_Reset.Location = New System.Drawing.Point(81, 227)
        Me.Btn_Reset.Name = "Btn_Reset"
        Me.Btn_Reset.Size = New System.Drawing.Size(60, 23)
        Me.Btn_Reset.TabIndex = 5
        Me.Btn_Reset.Text = "Reset"
        Me.Btn_Reset.UseVisualStyleBackColor = True
        '
        'Btn_Default
        '
        Me.Btn_Default.Location = New System.Drawing.Point(157, 227)
        Me.Btn_Default.Name = "Btn_Default"
        Me.Btn_Default.Size = New System.Drawing.Size(60, 23)
        Me.Btn_Default.TabIndex = 6
        Me.Btn_Default.Text = "Default"
        Me.Btn_Default.UseVisualStyleBackColor = True
        '
        'FolderBrowserDialog
        '
        Me.FolderBrowserDialog.Description = "Select directory to save FONTS.xml to:"
        '
        'Tbx_Normal
        '
        Me.Tbx_Normal.Location = New System.Drawing.Point(5, 78)
        Me.Tbx_Normal.Name = "Tbx_Normal"
        Me.Tbx_Normal.Size = New System.Drawing.Size(286, 20)
        Me.Tbx_Normal.TabIndex = 7
        '
        'Tbx_Bold
        '
        Me.Tbx_Bold.Location = New System.Drawing.Point(5, 117)
        Me.Tbx_Bold.Name = "Tbx_Bold"
        Me.Tbx_Bold.Size = New System.Drawing.Size(286, 20)
        Me.Tbx_Bold.TabIndex = 8
        '
        'Tbx_Italic
        '
        Me.Tbx_Italic.Location = New System.Drawing.Point(5, 156)
        Me.Tbx_Italic.Name = "Tbx_Italic"
        Me.Tbx_Italic.Size = New System.Drawing.Size(286, 20)
        Me.Tbx_Italic.TabIndex = 9
        '
        'Tbx_BoldItalic
        '
        Me.Tbx_BoldItalic.Location = New System.Drawing.Point(5, 195)
        Me.Tbx_BoldItalic.Name = "Tbx_BoldItalic"
        Me.Tbx_BoldItalic.Size = New System.Drawing.Size(286, 20)
        Me.Tbx_BoldItalic.TabIndex = 10
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(5, 13)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(129, 26)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "Created by valrevex" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "http://myforum.quararix.example"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Location = New System.Drawing.Point(157, -3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(138, 47)
        Me.GroupBox1.TabIndex = 12
        Me.GroupBox1.TabStop = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(2, 10)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(109, 26)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "Enter the full path" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "of the font files"
        '
        'Btn_About
        '
        Me.Btn_About.Location = New System.Drawing.Point(231, 227)
        Me.Btn_About.Name = "Btn_About"
        Me.Btn_About.Size = New System.Drawing.Size(60, 23)
        Me.Btn_About.TabIndex = 14
        Me.Btn_About.Text = "About"
        Me.Btn_About.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(65, 47)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(163, 13)
        Me.Label7.TabIndex = 15
        Me.Label7.Text = "Note! Use / for directories NOT \"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(298, 254)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Btn_About)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Tbx_BoldItalic)
        Me.Controls.Add(Me.Tbx_Italic)
        Me.Controls.Add(Me.Tbx_Bold)
        Me.Controls.Add(Me.Tbx_Normal)
        Me.Controls.Add(Me.Btn_Default)
        Me.Controls.Add(Me.Btn_Reset)
        Me.Controls.Add(Me.Btn_Save)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sony Calvalin FONTS.xml Creator"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Btn_Save As System.Windows.Forms.Button
    Friend WithEvents Btn_Reset As System.Windows.Forms.Button
    Friend WithEvents Btn_Default As System.Windows.Forms.Button
    Friend WithEvents FolderBrowserDialog As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents Tbx_Normal As System.Windows.Forms.TextBox
    Friend WithEvents Tbx_Bold As System.Windows.Forms.TextBox
    Friend WithEvents Tbx_Italic As System.Windows.Forms.TextBox
    Friend WithEvents Tbx_BoldItalic As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Btn_About As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label

End Class
