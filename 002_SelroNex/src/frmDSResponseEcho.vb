' Declares the designer half of a Windows Forms window. It holds a data grid, group boxes, a
' button, and two parallel banks of NationalInstruments LEDs (suffix B and C), each bank with its
' own text box. It also holds check boxes, a rich text box, a menu strip, a tool strip and a file
' dialog, plus a few state fields. The constructor builds the controls through
' InitializeComponent, and Dispose releases the components container before the base form cleans
' up.
Imports System.IO.Ports
Imports NationalInstruments.UI.WindowsForms
Imports System.Threading
Imports System.ComponentModel
Imports System.Math

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmDSResponseEcho
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets any method in the class with a Handles clause naming one of these fields
    ''' receive that control's events, and assigning a new control to the field moves the handlers
    ''' with it.
    ''' </summary>
    Friend WithEvents sprDSCAR As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    ''' <summary>
    ''' Each bank has twelve LEDs in the same order: Mic 1–2, TTLIn 1–2, Opto 1–4 and KeyPad 1–4.
    ''' The C bank is declared first, then the B bank, so a change to one bank needs the matching
    ''' change in the other.
    ''' </summary>
    Friend WithEvents ledMic1C As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledMic2C As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLIn1C As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLIn2C As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledOpto1C As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledOpto2C As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledOpto3C As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledOpto4C As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledKeyPad1C As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledKeyPad2C As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledKeyPad3C As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledKeyPad4C As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledMic1B As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledMic2B As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLIn1B As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLIn2B As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledOpto1B As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledOpto2B As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledOpto3B As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledOpto4B As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledKeyPad1B As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledKeyPad2B As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledKeyPad3B As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledKeyPad4B As NationalInstruments.UI.WindowsForms.Led
    ''' <summary>
    ''' These text boxes pair with the LED banks by the same B and C suffix.
    ''' </summary>
    Friend WithEvents txtInPortValueC As System.Windows.Forms.TextBox
    Friend WithEvents txtInPortValueB As System.Windows.Forms.TextBox
    Friend WithEvents chkIndividualLine As System.Windows.Forms.CheckBox
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents FileMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveAsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PrintToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CloseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VideoHelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IndexToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SearchToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents NewToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents OpenToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents SaveToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents HelpToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents OpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents chkShowSerialStream As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' Plain Dim fields are private to the class, and with no initializer strBuffer starts as
    ''' Nothing while intStopCharPos starts at 0.
    ''' </summary>
    Dim strBuffer As String
    Dim intStopCharPos As Integer

    ''' <summary>
    ''' Being Public, this string can be read or replaced by code outside the form, and it starts as
    ''' Nothing.
    ''' </summary>
    Public strLastARMData As String
    Dim intRunTime As Integer

    ''' <summary>
    ''' intCommandCount starts at 5, unlike intUploadCounter and intRunTime, which start at 0.
    ''' </summary>
    Dim intCommandCount As Integer = 5
    Dim intUploadCounter As Integer

    ''' <summary>
    ''' As a Long with no initializer, the limit starts at 0.
    ''' </summary>
    Dim lngTimeLimitInuS As Long
    Private strSPMFilename As String
    Private intSPMLineCounter As Integer
    ''' <summary>
    ''' This flag starts True rather than the Boolean default of False.
    ''' </summary>
    Private booDoneEnabled As Boolean = True

    ''' <summary>
    ''' InitializeComponent must run first, so the control fields hold real controls before any
    ''' other code touches them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes MyBase.Dispose run even if disposing the components container throws.
        ' When disposing is False, the components container is skipped and only the base cleanup
        ' runs.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
