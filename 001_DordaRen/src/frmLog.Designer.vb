<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLog
  Inherits System.Windows.Forms.Form

  'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
  <System.Diagnostics.DebuggerNonUserCode()> _
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    If disposing AndAlso components IsNot Nothing Then
      components.Dispose()
    End If
    MyBase.Dispose(disposing)
  End Sub

  'Wird vom Windows Form-Designer benötigt.
  Private components As System.ComponentModel.IContainer

  'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
  'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
  'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container
    Me.RichTextBox1 = New System.Windows.Forms.RichTextBox
    Me.Label1 = New System.Windows.Forms.Label
    Me.Label2 = New System.Windows.Forms.Label
    Me.Button4 = New System.Windows.Forms.Button
    Me.Button3 = New System.Windows.Forms.Button
    Me.Button2 = New System.Windows.Forms.Button
    Me.Button1 = New System.Windows.Forms.Button
    Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
    Me.SuspendLayout()
    '
    'RichTextBox1
    '
    Me.RichTextBox1.BackColor = System.Drawing.SystemColors.Window
    Me.RichTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.RichTextBox1.Dock = System.Windows.Forms.DockStyle.Bottom
    Me.RichTextBox1.HideSelection = False
    Me.RichTextBox1.Location = New System.Drawing.Point(0, 22)
    Me.RichTextBox1.Name = "RichTextBox1"
    Me.RichTextBox1.ReadOnly = True
    Me.RichTextBox1.Size = New System.Drawing.Size(459, 165)
    Me.RichTextBox1.TabIndex = 0
    Me.RichTextBox1.Text = ""
    '
    'Label1
    '
    Me.Label1.AutoSize = True
    Me.Label1.Location = New System.Drawing.Point(132, 3)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(73, 16)
    Me.Label1.TabIndex = 44
    Me.Label1.Text = "clearinvisible"
    Me.Label1.Visible = False
    '
    'Label2
    '
    Me.Label2.AutoSize = True
    Me.Label2.Location = New System.Drawing.Point(3, 3)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(26, 16)
    Me.Label2.TabIndex = 45
    Me.Label2.Text = "Log"
    '
    'Button4
    '
    Me.Button4.Image = My.Resources.Resources.delete
    Me.Button4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.Button4.Location = New System.Drawing.Point(336, -1)
    Me.Button4.Name = "Button4"
    Me.Button4.Size = New System.Drawing.Size(58, 23)
    Me.Button4.TabIndex = 43
    Me.Button4.Text = "Clear"
    Me.Button4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.Button4.UseVisualStyleBackColor = True
    '
    'Button3
    '
    Me.Button3.Image = My.Resources.Resources.clipboard_text
    Me.Button3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.Button3.Location = New System.Drawing.Point(273, -1)
    Me.Button3.Name = "Button3"
    Me.Button3.Size = New System.Drawing.Size(57, 23)
    Me.Button3.TabIndex = 42
    Me.Button3.Text = "Copy"
    Me.Button3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.Button3.UseVisualStyleBackColor = True
    '
    'Button2
    '
    Me.Button2.Image = My.Resources.Resources.cross
    Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.Button2.Location = New System.Drawing.Point(400, -1)
    Me.Button2.Name = "Button2"
    Me.Button2.Size = New System.Drawing.Size(59, 23)
    Me.Button2.TabIndex = 41
    Me.Button2.Text = "Hide"
    Me.Button2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.Button2.UseVisualStyleBackColor = True
    '
    'Button1
    '
    Me.Button1.Image = My.Resources.Resources.disk
    Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
    Me.Button1.Location = New System.Drawing.Point(211, -1)
    Me.Button1.Name = "Button1"
    Me.Button1.Size = New System.Drawing.Size(56, 23)
    Me.Button1.TabIndex = 1
    Me.Button1.Text = "Save"
    Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.Button1.UseVisualStyleBackColor = True
    '
    'Timer1
    '
    Me.Timer1.Interval = 10
    '
    'frmLog
    '
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
    Me.ClientSize = New System.Drawing.Size(459, 187)
    Me.ControlBox = False
    Me.Controls.Add(Me.Label2)
    Me.Controls.Add(Me.Label1)
    Me.Controls.Add(Me.Button4)
    Me.Controls.Add(Me.Button3)
    Me.Controls.Add(Me.Button2)
    Me.Controls.Add(Me.Button1)
    Me.Controls.Add(Me.RichTextBox1)
    Me.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "frmLog"
    Me.ShowInTaskbar = False
    Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
  Friend WithEvents Button1 As System.Windows.Forms.Button
  Friend WithEvents Button2 As System.Windows.Forms.Button
  Friend WithEvents Button3 As System.Windows.Forms.Button
  Friend WithEvents Button4 As System.Windows.Forms.Button
  Friend WithEvents Label1 As System.Windows.Forms.Label
  Friend WithEvents Label2 As System.Windows.Forms.Label
  Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
