' Holds the control fields and run state for a Windows Forms window built from National
' Instruments LED indicators, numeric inputs, timers, a serial port, a data grid, a menu, a
' toolbar and a status strip. Construction runs the field initializers first and then
' InitializeComponent, so the WithEvents control fields stay Nothing until that call assigns them,
' and no code may touch them earlier. Apart from strLastARMData, every counter and flag below is
' private, so the class's event handlers share them as mutable state between calls. Dispose
' releases the components container and then always hands off to the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmEGTTLe
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are WithEvents, any handler bound with a Handles clause is attached
    ''' when the field is assigned and detached when the field is replaced or set to Nothing.
    ''' </summary>
    Friend WithEvents Led5 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents Led4 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents Led3 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents Led1 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents Led8 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents Led7 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents Led6 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents Led2 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledASC1 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents staStatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tooStatus As System.Windows.Forms.ToolStripStatusLabel
    ''' <summary>
    ''' Assigning a Value outside the bar's Minimum to Maximum range throws
    ''' ArgumentOutOfRangeException, so any progress figure such as intProgressBarValue must lie
    ''' within that range before it is written here.
    ''' </summary>
    Friend WithEvents prgRunTime As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents ledASC2 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents ledASC3 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents txtOffPortValue As System.Windows.Forms.TextBox
    Friend WithEvents txtRunTimeInSecs As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents cmdCopyDebugInfo As System.Windows.Forms.Button
    ''' <summary>
    ''' Windows Forms timers raise Tick on the UI thread, so the tick handlers of this timer and the
    ''' other three never run at the same time as button or menu handlers and can read the shared
    ''' counters and controls directly.
    ''' </summary>
    Friend WithEvents tmrCommandConf As System.Windows.Forms.Timer
    Friend WithEvents ledMemoryEmpty As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents FileMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveAsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CloseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyToClipboardToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator19 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PasteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VideoHelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents IndexToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SearchToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Value is a Decimal, and assigning one below Minimum or above Maximum throws
    ''' ArgumentOutOfRangeException rather than clamping.
    ''' </summary>
    Friend WithEvents numNoOfActiveEvents As System.Windows.Forms.NumericUpDown
    Friend WithEvents grpDebug As System.Windows.Forms.GroupBox
    Friend WithEvents rtbReceived As System.Windows.Forms.RichTextBox
    Friend WithEvents numRunTimeInSecs As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtPortValue As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ledASC4 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledAud1 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledAud2 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents lblEventsToGenerate As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents tmrDone As System.Windows.Forms.Timer
    Friend WithEvents OpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ledMemoryFull As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents tmrSerialCheck As System.Windows.Forms.Timer
    Friend WithEvents lblSoakRate As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents lblSecs As System.Windows.Forms.Label
    Friend WithEvents lblMins As System.Windows.Forms.Label
    Friend WithEvents lblHours As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents rtfInstructions As System.Windows.Forms.RichTextBox
    Friend WithEvents lblSamplesTaken As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lblEventsDetected As System.Windows.Forms.Label
    Friend WithEvents lblCaptureRuntime As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    ''' <summary>
    ''' SerialPort raises DataReceived on a secondary thread, not the UI thread, so a handler that
    ''' updates rtbReceived or any other control from it has to go through Invoke or BeginInvoke.
    ''' </summary>
    Friend WithEvents comPort As System.IO.Ports.SerialPort
    Friend WithEvents tmrRunTime As System.Windows.Forms.Timer
    Friend WithEvents numOffEventDuration As System.Windows.Forms.NumericUpDown
    Friend WithEvents ledTTL2 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents numOnEventDuation As System.Windows.Forms.NumericUpDown
    Friend WithEvents ledTTL1 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdClearMemory As System.Windows.Forms.Button
    Friend WithEvents cmdGenerate As System.Windows.Forms.Button
    Friend WithEvents cmdProgramBBTK As System.Windows.Forms.Button
    Friend WithEvents cmdAutoSequenceGenerator As System.Windows.Forms.Button
    Friend WithEvents cmdStart As System.Windows.Forms.Button
    Friend WithEvents cmdDone As System.Windows.Forms.Button
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents sprEG As System.Windows.Forms.DataGridView
    Friend WithEvents grpASG As System.Windows.Forms.GroupBox
    Friend WithEvents cmdAbort As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' These eight indicators pair one to one with the eight Off indicators below them by their
    ''' trailing digit.
    ''' </summary>
    Friend WithEvents ledTTLe8 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLe7 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLe6 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLe5 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLe4 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLe3 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLe2 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLe1 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLe8Off As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLe7Off As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLe6Off As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLe5Off As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLe4Off As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLe3Off As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLe2Off As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLe1Off As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents NewToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents OpenToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents SaveToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PrintToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ASGToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents HelpToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents chkShowSerialStream As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' At class level, Dim declares a Private field, giving it the same access as the Private lines
    ''' around it.
    ''' </summary>
    Dim intStopCharPos As Integer
    ''' <summary>
    ''' This field is Public and has no initializer, so it is Nothing until first assigned, and any
    ''' reader has to allow for that.
    ''' </summary>
    Public strLastARMData As String

    'For Counters
    Private intRunTime As Integer
    ''' <summary>
    ''' Field initializers run inside New before InitializeComponent, so this counter starts at 5,
    ''' while intRunTime, intUploadCounter and the other counters here start at 0.
    ''' </summary>
    Private intCommandCount As Integer = 5
    Private intUploadCounter As Integer
    ''' <summary>
    ''' A Long holds values past Integer.MaxValue of 2,147,483,647. For example, 3,000,000,000 fits
    ''' here, but copying it into an Integer field such as intRunTime throws OverflowException under
    ''' Visual Basic's default overflow checking.
    ''' </summary>
    Private lngTimeLimitInuS As Long
    Private intCommandConfTimer As Integer
    Private intCharPos As Integer
    Private strLastARMCommand As String
    Private lngCheckForData As Long
    Private lngCheckForData2 As Long

    ''' <summary>
    ''' Doubles count whole numbers exactly only up to 2^53, about 9.0e15. Beyond that, adding 1 to
    ''' dblTotalSamplesTaken can leave it unchanged.
    ''' </summary>
    Private dblRuntime As Double
    Private dblTotalSamplesTaken As Double
    ''' <summary>
    ''' The explicit False matches the default value of a Boolean field. It is set before
    ''' InitializeComponent runs, like the other initializers.
    ''' </summary>
    Dim booDebug As Boolean = False
    Private intSDATPos As Integer
    Private intEDATPos As Integer
    Private intEventsPos As Integer

    Dim intBytesReceived As Integer
    Private intNoOfEventsDetected As Integer
    Private intProgressBarValue As Integer

    ''' <summary>
    ''' This flag has no initializer, so it starts False on every new form and stays so until some
    ''' code sets it.
    ''' </summary>
    Dim booUploadErrorFlag As Boolean

    ''' <summary>
    ''' Unlike the other flags, this one starts True, because its initializer runs during
    ''' construction.
    ''' </summary>
    Private booDoneEnabled As Boolean = True

    ''' <summary>
    ''' InitializeComponent must be the first call here, because until it runs, every WithEvents
    ''' control field above is Nothing and has no handlers attached.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally ensures MyBase.Dispose still runs, and the form's own resources are
        ' still released, even if disposing the components container throws.
        Try
            ' When disposing is False, the call comes from the finalizer, and the managed
            ' components are skipped because they may already have been finalized. The check on
            ' Nothing covers a form whose container was never created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Passing disposing through unchanged lets the base form make the same
            ' managed-or-finalizer choice for its own handle and child controls.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
