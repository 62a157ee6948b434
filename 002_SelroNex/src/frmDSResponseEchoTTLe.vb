' Declares a Windows Forms window whose controls include a menu and tool strip, many LED
' indicators, port value text boxes, a rich text box for received text, a grid, two numeric inputs
' and a polling timer. It also holds the private state used while buffering serial replies and
' counting uploaded lines. The controls are WithEvents fields, so handler methods in this class
' can bind to their events through Handles clauses. The constructor must run InitializeComponent
' before any control field is used, because each one is Nothing until then. Dispose frees the
' component container and then always passes control to the base form.
Imports TBBTDataStructures.DataStructures
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win
Imports NationalInstruments
Imports System.Drawing.Printing

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmDSResponseEchoTTLe
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend lets other code in the same assembly reach each control directly. WithEvents lets
    ''' methods of this class attach with Handles clauses, and assigning a new object to the field
    ''' moves those handlers onto it.
    ''' </summary>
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
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents IndexToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SearchToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents OpenToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents NewToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents SaveToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents HelpToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents chkIndividualLine As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents txtInPortValueC As System.Windows.Forms.TextBox
    Friend WithEvents txtInPortValueB As System.Windows.Forms.TextBox
    Friend WithEvents txtInPortValueA As System.Windows.Forms.TextBox
    Friend WithEvents rtbReceived As System.Windows.Forms.RichTextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents cmdCopy As System.Windows.Forms.Button
    Friend WithEvents txtOutPortValue As System.Windows.Forms.TextBox
    Friend WithEvents cmdDone As System.Windows.Forms.Button
    Friend WithEvents cmdAbort As System.Windows.Forms.Button
    Friend WithEvents grpASG As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The LEDs are National Instruments WindowsForms Led controls. Their names follow a
    ''' number-and-letter pattern, such as ledTTLe1A to ledTTLe8C and ledTTLeOut1 to ledTTLeOut8,
    ''' and that pattern is the only link between an LED and its slot in these declarations.
    ''' </summary>
    Friend WithEvents ledTTL1 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTL2 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledAud2 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledAud1 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledASC4 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledASC3 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledASC2 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledASC1 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledKeyPad4A As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledKeyPad3A As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledKeyPad2A As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledKeyPad1A As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledOpto4A As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledOpto3A As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledOpto2A As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents Label3 As System.Windows.Forms.Label
    ''' <summary>
    ''' NumericUpDown.Value is a Decimal, so code that stores it in an Integer or Long field must
    ''' convert it and must respect the control's Minimum and Maximum.
    ''' </summary>
    Friend WithEvents numRTDuration As System.Windows.Forms.NumericUpDown
    Friend WithEvents ledOpto1A As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents numRT As System.Windows.Forms.NumericUpDown
    Friend WithEvents ledTTLIn2A As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLIn1A As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledMic2A As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The spr prefix and the FarPoint Spread imports do not apply here: this field is a standard
    ''' DataGridView, not a Spread sheet.
    ''' </summary>
    Friend WithEvents sprDSCAR As System.Windows.Forms.DataGridView
    Friend WithEvents ledTTLe1B As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLe1A As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLe8C As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLe8A As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLe7C As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLe6C As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLe7A As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLe5C As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLe4C As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLe3C As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLe6A As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLe2C As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLe1C As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLe5A As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLe8B As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLe4A As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLe7B As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLe6B As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLe5B As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLe3A As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLe4B As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLe3B As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLe2A As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLe2B As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLeOut8 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLeOut7 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLeOut6 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLeOut5 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLeOut1 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLeOut4 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLeOut2 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLeOut3 As NationalInstruments.UI.WindowsForms.Led
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread. Its handler can touch the controls
    ''' directly, but the window stays unresponsive until the handler returns.
    ''' </summary>
    Friend WithEvents tmrSerialCheck As System.Windows.Forms.Timer
    Friend WithEvents Label4 As System.Windows.Forms.Label

    ''' <summary>
    ''' Class-level Dim declares Private fields that keep their values between timer ticks and event
    ''' handlers. This string stays Nothing until code first assigns it.
    ''' </summary>
    Dim strBuffer As String 'buffer used to hold data returned from serial port
    Dim intStopCharPos As Integer 'used to identify stop char position in strBuffer
    ''' <summary>
    ''' Public so that code outside this form can read the most recent line.
    ''' </summary>
    Public strLastARMData As String 'last ARM data line
    ''' <summary>
    ''' At the stated 32.768 kHz rate, 32,768 cycles equal one second, so a count of 16,384 means
    ''' half a second.
    ''' </summary>
    Dim intRunTime As Integer 'time stamp in 32.768 kHz clock cycles
    ''' <summary>
    ''' Field initializers run before the constructor body, so each new form starts with this count
    ''' at 5.
    ''' </summary>
    Dim intCommandCount As Integer = 5 'number of commands transmitted before checking PC queue
    Dim intUploadCounter As Integer 'keeps track of number of lines uploaded during transmit
    ''' <summary>
    ''' Long gives room that Integer lacks. An Integer microsecond count stops at 2,147,483,647,
    ''' which is only about 35.8 minutes.
    ''' </summary>
    Dim lngTimeLimitInuS As Long 'limit runtime
    Dim strSPMFilename As String 'name of spm file being processed
    Dim intSPMLineCounter As Integer 'number of lines processed
    Dim intBytesReceived As Integer 'set where you get a fixed message limit
    ''' <summary>
    ''' Starts True for each new form, before InitializeComponent runs.
    ''' </summary>
    Dim booDoneEnabled As Boolean = True 'variable to toggle state of done button

    ''' <summary>
    ''' InitializeComponent must come first. Code added after it can safely use the controls, but
    ''' code placed before it would find them Nothing.
    ''' </summary>
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try and Finally make sure the base form's Dispose still runs if disposing the components
        ' throws.
        Try
            ' Components are released only when disposing is True, which is the explicit Dispose
            ' path and not the finalizer path. The Nothing check covers a form that never created
            ' a container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base Form releases the window handle and its child controls, so this call must
            ' run on every path.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
