' Declares the designer-managed half of the main window. The constructor builds the controls, and
' Dispose releases the designer's component container. The fields hold those controls and state
' shared by the whole class. Besides the buttons, text boxes, list boxes and combo boxes, the form
' owns a serial port, two background workers and a timer. All of them are declared WithEvents, so
' handlers in the partial class can bind to them through Handles clauses. The other fields keep
' URLs, a sort setting, an item array, model lists grouped under platform names, a log text and
' the results of a serial device scan.
Imports DordaRen.AppUpdater
Imports System.ComponentModel
Imports System.IO
Imports System.Runtime.InteropServices

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent must run before anything touches the controls, because it is what
    ''' creates them; until it returns, every WithEvents field below is Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed cleanup happens only on an explicit dispose; when disposing is False, the call
        ' comes from finalization and the container's objects may already be finalized.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in both cases, so the form's window handle and child controls are
        ' released even when components is Nothing.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods declared with Handles attach to these controls; assigning a new
    ''' object to a field moves those handlers to the new object.
    ''' </summary>
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents RevisionN As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents CDA2 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CDA1 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents CDAOther As System.Windows.Forms.TextBox
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents CDAEditor As System.Windows.Forms.RichTextBox
    Friend WithEvents prgbartmr As System.Windows.Forms.Timer
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents comPort As System.IO.Ports.SerialPort
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents bwSearchPhone As System.ComponentModel.BackgroundWorker
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents bwUpdateCDAListCustom As System.ComponentModel.BackgroundWorker
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents ToolStripButton1 As ToolStripButton
    Friend WithEvents Button18 As Button

    '**** Other Stuff ****
    Dim imeidetectmodel As String
    ''' <summary>
    ''' These have no initializer, so they hold Nothing rather than an empty string until code
    ''' assigns them.
    ''' </summary>
    Dim URLCDALISTS As String
    Dim URLCDALISTSCUSTOM As String
    Dim sortset As String
    '****
    '**** Array ****
    Dim cdaitems() As String
    '****
    '**** Model Sorting ****
    Dim Othermodels As String = "Other"
    ''' <summary>
    ''' Entries are separated by a comma and a space, so splitting this string on ", " yields bare
    ''' model codes such as "D750" and "W395".
    ''' </summary>
    Dim DB2010models As String = "D750, J300, K300, K310, K320, K500, K510, K700, K750, S700, W300, W550, W600, W700, W800, W810, Z520, Z525, Z530, Z550, F305, S302, S312, W205, W302, W395"
    Dim DB2012models As String = "K320, W200"
    Dim PNX5230models As String = "W350, W380, Z310, Z555"
    Dim DB2020models As String = "K530, K550, K610, K618, K770, K790, K800, K810, S500, T650, V630, W580, W610, W660, W710, W830, W850, W880, W888, Z610, Z710"
    Dim DB3150models As String = "C702, C902, G502, K630, K660, K850, T700, TM506, V640, W595, W760, W890, W902, W910, W980, Z750, Z770, Z780"
    Dim DB3210models As String = "C510 ,C901, C903, C905, G705, T707, W508, W518, W705, W715, W995"
    '*****
    '**** Output ****
    Public logoutput As String = "SE CDA File Maker (Lumen)" & vbNewLine & "Program Version: 2.2"
    '****'****Serial****'****

    Dim status1 As String
    ''' <summary>
    ''' Like status1, this starts as Nothing because it has no initializer.
    ''' </summary>
    Dim scanwait As String
    ''' <summary>
    ''' The scan results start as empty strings rather than Nothing, so they can be compared or
    ''' concatenated before any device has been found.
    ''' </summary>
    Dim comport1 As String = ""
    Dim devicefound As String = ""
    Dim modelfound As String = ""
    Dim firmwarefound As String = ""
    Dim imeifound As String = ""
    Dim langfound As String = ""
    Dim langcurrent As String = ""
    '****'****Serial****'****
    Dim issony As Boolean
End Class
