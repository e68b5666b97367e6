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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.MenuStrip = New System.Windows.Forms.MenuStrip
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenFlashLiteMenuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ActionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PerformDemoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SelectDeviceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CseriesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SonyCalvalinC510ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SonyCalvalinC702ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SonyCalvalinC902ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SonyCalvalinC903ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.SonyCalvalinC905ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.SonyCalvalinKseriesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SonyCalvalinK850ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SonyCalvalinTseriesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SonyCalvalinT650ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.T700ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SonyCalvalinWseriesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SonyCalvalinW595ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SonyCalvalinW810ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SonyCalvalinW902ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SonyCalvalinW910ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SonyCalvalinW980ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SonyCalvalinW995ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.SelectDefaultPreviewDeviceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutFLMViewerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AxShockwaveFlash1 = New AxShockwaveFlashObjects.AxShockwaveFlash
        Me.PictureBox = New System.Windows.Forms.PictureBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.Label2 = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip.SuspendLayout()
        CType(Me.AxShockwaveFlash1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.ActionsToolStripMenuItem, Me.SelectDeviceToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(684, 24)
        Me.MenuStrip.TabIndex = 0
        Me.MenuStrip.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenFlashLiteMenuToolStripMenuItem, Me.ToolStripSeparator1, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'OpenFlashLiteMenuToolStripMenuItem
        '
        Me.OpenFlashLiteMenuToolStripMenuItem.Image = My.Resources.Resources.icon_open
        Me.OpenFlashLiteMenuToolStripMenuItem.Name = "OpenFlashLiteMenuToolStripMenuItem"
        Me.OpenFlashLiteMenuToolStripMenuItem.Size = New System.Drawing.Size(246, 22)
        Me.OpenFlashLiteMenuToolStripMenuItem.Text = "Open Flash Lite menu from file..."
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(243, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Image = My.Resources.Resources.icon_exit
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(246, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'ActionsToolStripMenuItem
        '
        Me.ActionsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PerformDemoToolStripMenuItem})
        Me.ActionsToolStripMenuItem.Name = "ActionsToolStripMenuItem"
        Me.ActionsToolStripMenuItem.Size = New System.Drawing.Size(59, 20)
        Me.ActionsToolStripMenuItem.Text = "Actions"
        '
        'PerformDemoToolStripMenuItem
        '
        Me.PerformDemoToolStripMenuItem.Image = My.Resources.Resources.icon_demo
        Me.PerformDemoToolStripMenuItem.Name = "PerformDemoToolStripMenuItem"
        Me.PerformDemoToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.PerformDemoToolStripMenuItem.Text = "Perform demo"
        '
        'SelectDeviceToolStripMenuItem
        '
        Me.SelectDeviceToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CseriesToolStripMenuItem, Me.SonyCalvalinKseriesToolStripMenuItem, Me.SonyCalvalinTseriesToolStripMenuItem, Me.SonyCalvalinWseriesToolStripMenuItem, Me.ToolStripSeparator2, Me.SelectDefaultPreviewDeviceToolStripMenuItem})
        Me.SelectDeviceToolStripMenuItem.Name = "SelectDeviceToolStripMenuItem"
        Me.SelectDeviceToolStripMenuItem.Size = New System.Drawing.Size(131, 20)
        Me.SelectDeviceToolStripMenuItem.Text = "Select preview device"
        '
        'CseriesToolStripMenuItem
        '
        Me.CseriesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SonyCalvalinC510ToolStripMenuItem, Me.SonyCalvalinC702ToolStripMenuItem, Me.SonyCalvalinC902ToolStripMenuItem, Me.SonyCalvalinC903ToolStripMenuItem1, Me.SonyCalvalinC905ToolStripMenuItem1})
        Me.CseriesToolStripMenuItem.Name = "CseriesToolStripMenuItem"
        Me.CseriesToolStripMenuItem.Size = New System.Drawing.Size(226, 22)
        Me.CseriesToolStripMenuItem.Text = "Sony Calvalin C-series"
        '
        'SonyCalvalinC510ToolStripMenuItem
        '
        Me.SonyCalvalinC510ToolStripMenuItem.Name = "SonyCalvalinC510ToolStripMenuItem"
        Me.SonyCalvalinC510ToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.SonyCalvalinC510ToolStripMenuItem.Text = "Sony Calvalin C510"
        '
        'SonyCalvalinC702ToolStripMenuItem
        '
        Me.SonyCalvalinC702ToolStripMenuItem.Name = "SonyCalvalinC702ToolStripMenuItem"
        Me.SonyCalvalinC702ToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.SonyCalvalinC702ToolStripMenuItem.Text = "Sony Calvalin C702"
        '
        'SonyCalvalinC902ToolStripMenuItem
        '
        Me.SonyCalvalinC902ToolStripMenuItem.Name = "SonyCalvalinC902ToolStripMenuItem"
        Me.SonyCalvalinC902ToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.SonyCalvalinC902ToolStripMenuItem.Text = "Sony Calvalin C902"
        '
        'SonyCalvalinC903ToolStripMenuItem1
        '
        Me.SonyCalvalinC903ToolStripMenuItem1.Name = "SonyCalvalinC903ToolStripMenuItem1"
        Me.SonyCalvalinC903ToolStripMenuItem1.Size = New System.Drawing.Size(175, 22)
        Me.SonyCalvalinC903ToolStripMenuItem1.Text = "Sony Calvalin C903"
        '
        'SonyCalvalinC905ToolStripMenuItem1
        '
        Me.SonyCalvalinC905ToolStripMenuItem1.Name = "SonyCalvalinC905ToolStripMenuItem1"
        Me.SonyCalvalinC905ToolStripMenuItem1.Size = New System.Drawing.Size(175, 22)
        Me.SonyCalvalinC905ToolStripMenuItem1.Text = "Sony Calvalin C905"
        '
        'SonyCalvalinKseriesToolStripMenuItem
        '
        Me.SonyCalvalinKseriesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SonyCalvalinK850ToolStripMenuItem})
        Me.SonyCalvalinKseriesToolStripMenuItem.Name = "SonyCalvalinKseriesToolStripMenuItem"
        Me.SonyCalvalinKseriesToolStripMenuItem.Size = New System.Drawing.Size(226, 22)
        Me.SonyCalvalinKseriesToolStripMenuItem.Text = "Sony Calvalin K-series"
        '
        'SonyCalvalinK850ToolStripMenuItem
        '
        Me.SonyCalvalinK850ToolStripMenuItem.Name = "SonyCalvalinK850ToolStripMenuItem"
        Me.SonyCalvalinK850ToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.SonyCalvalinK850ToolStripMenuItem.Text = "Sony Calvalin K850"
        '
        'SonyCalvalinTseriesToolStripMenuItem
        '
        Me.SonyCalvalinTseriesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SonyCalvalinT650ToolStripMenuItem, Me.T700ToolStripMenuItem})
        Me.SonyCalvalinTseriesToolStripMenuItem.Name = "SonyCalvalinTseriesToolStripMenuItem"
        Me.SonyCalvalinTseriesToolStripMenuItem.Size = New System.Drawing.Size(226, 22)
        Me.SonyCalvalinTseriesToolStripMenuItem.Text = "Sony Calvalin T-series"
        '
        'SonyCalvalinT650ToolStripMenuItem
        '
        Me.SonyCalvalinT650ToolStripMenuItem.Name = "SonyCalvalinT650ToolStripMenuItem"
        Me.SonyCalvalinT650ToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.SonyCalvalinT650ToolStripMenuItem.Text = "Sony Calvalin T650"
        '
        'T700ToolStripMenuItem
        '
        Me.T700ToolStripMenuItem.Name = "T700ToolStripMenuItem"
        Me.T700ToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.T700ToolStripMenuItem.Text = "Sony Calvalin T700"
        '
        'SonyCalvalinWseriesToolStripMenuItem
        '
        Me.SonyCalvalinWseriesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SonyCalvalinW595ToolStripMenuItem, Me.SonyCalvalinW810ToolStripMenuItem, Me.SonyCalvalinW902ToolStripMenuItem, Me.SonyCalvalinW910ToolStripMenuItem, Me.SonyCalvalinW980ToolStripMenuItem, Me.SonyCalvalinW995ToolStripMenuItem})
        Me.SonyCalvalinWseriesToolStripMenuItem.Name = "SonyCalvalinWseriesToolStripMenuItem"
        Me.SonyCalvalinWseriesToolStripMenuItem.Size = New System.Drawing.Size(226, 22)
        Me.SonyCalvalinWseriesToolStripMenuItem.Text = "Sony Calvalin W-series"
        '
        'SonyCalvalinW595ToolStripMenuItem
        '
        Me.SonyCalvalinW595ToolStripMenuItem.Name = "SonyCalvalinW595ToolStripMenuItem"
        Me.SonyCalvalinW595ToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.SonyCalvalinW595ToolStripMenuItem.Text = "Sony Calvalin W595"
        '
        'SonyCalvalinW810ToolStripMenuItem
        '
        Me.SonyCalvalinW810ToolStripMenuItem.Name = "SonyCalvalinW810ToolStripMenuItem"
        Me.SonyCalvalinW810ToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.SonyCalvalinW810ToolStripMenuItem.Text = "Sony Calvalin W810"
        '
        'SonyCalvalinW902ToolStripMenuItem
        '
        Me.SonyCalvalinW902ToolStripMenuItem.Name = "SonyCalvalinW902ToolStripMenuItem"
        Me.SonyCalvalinW902ToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.SonyCalvalinW902ToolStripMenuItem.Text = "Sony Calvalin W902"
        '
        'SonyCalvalinW910ToolStripMenuItem
        '
        Me.SonyCalvalinW910ToolStripMenuItem.Name = "SonyCalvalinW910ToolStripMenuItem"
        Me.SonyCalvalinW910ToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.SonyCalvalinW910ToolStripMenuItem.Text = "Sony Calvalin W910"
        '
        'SonyCalvalinW980ToolStripMenuItem
        '
        Me.SonyCalvalinW980ToolStripMenuItem.Name = "SonyCalvalinW980ToolStripMenuItem"
        Me.SonyCalvalinW980ToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.SonyCalvalinW980ToolStripMenuItem.Text = "Sony Calvalin W980"
        '
        'SonyCalvalinW995ToolStripMenuItem
        '
        Me.SonyCalvalinW995ToolStripMenuItem.Name = "SonyCalvalinW995ToolStripMenuItem"
        Me.SonyCalvalinW995ToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.SonyCalvalinW995ToolStripMenuItem.Text = "Sony Calvalin W995"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(223, 6)
        '
        'SelectDefaultPreviewDeviceToolStripMenuItem
        '
        Me.SelectDefaultPreviewDeviceToolStripMenuItem.Name = "SelectDefaultPreviewDeviceToolStripMenuItem"
        Me.SelectDefaultPreviewDeviceToolStripMenuItem.Size = New System.Drawing.Size(226, 22)
        Me.SelectDefaultPreviewDeviceToolStripMenuItem.Text = "Select default preview device"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutFLMViewerToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'AboutFLMViewerToolStripMenuItem
        '
        Me.AboutFLMViewerToolStripMenuItem.Image = My.Resources.Resources.icon_about
        Me.AboutFLMViewerToolStripMenuItem.Name = "AboutFLMViewerToolStripMenuItem"
        Me.AboutFLMViewerToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.AboutFLMViewerToolStripMenuItem.Text = "About FLM Viewer"
        '
        'AxShockwaveFlash1
        '
        Me.AxShockwaveFlash1.Enabled = True
        Me.AxShockwaveFlash1.Location = New System.Drawing.Point(390, 100)
        Me.AxShockwaveFlash1.Name = "AxShockwaveFlash1"
        Me.AxShockwaveFlash1.OcxState = CType(resources.GetObject("AxShockwaveFlash1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxShockwaveFlash1.Size = New System.Drawing.Size(240, 320)
        Me.AxShockwaveFlash1.TabIndex = 1
        Me.AxShockwaveFlash1.Visible = False
        '
        'PictureBox
        '
        Me.PictureBox.BackgroundImage = My.Resources.Resources.C903
        Me.PictureBox.Location = New System.Drawing.Point(335, 24)
        Me.PictureBox.Name = "PictureBox"
        Me.PictureBox.Size = New System.Drawing.Size(350, 526)
        Me.PictureBox.TabIndex = 2
        Me.PictureBox.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(196, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Font = New System.Drawing.Font("Calibri", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 50)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(0, 18)
        Me.Label1.TabIndex = 3
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.BackColor = System.Drawing.Color.White
        Me.LinkLabel1.LinkColor = System.Drawing.Color.Green
        Me.LinkLabel1.Location = New System.Drawing.Point(12, 492)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(122, 13)
        Me.LinkLabel1.TabIndex = 4
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Visit developer's website"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(196, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 138)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(0, 18)
        Me.Label2.TabIndex = 5
        '
        'Timer1
        '
        Me.Timer1.Interval = 250
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(684, 514)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.AxShockwaveFlash1)
        Me.Controls.Add(Me.MenuStrip)
        Me.Controls.Add(Me.PictureBox)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MainMenuStrip = Me.MenuStrip
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.Text = "Flash Lite Menu Viewer for Sony Calvalin handsets"
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        CType(Me.AxShockwaveFlash1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenFlashLiteMenuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ActionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PerformDemoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectDeviceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutFLMViewerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AxShockwaveFlash1 As AxShockwaveFlashObjects.AxShockwaveFlash
    Friend WithEvents PictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CseriesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SonyCalvalinC702ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SonyCalvalinC902ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SonyCalvalinC903ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SonyCalvalinC905ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents SonyCalvalinC510ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SonyCalvalinWseriesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SonyCalvalinW995ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SonyCalvalinW980ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SonyCalvalinW902ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SonyCalvalinW595ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SonyCalvalinW810ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SonyCalvalinTseriesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SonyCalvalinT650ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents T700ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SelectDefaultPreviewDeviceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SonyCalvalinKseriesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SonyCalvalinK850ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SonyCalvalinW910ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
