' Partial Windows Forms class that declares the form's designer-created controls (labels, one
' button, an open-file dialog and a set of menu items) and the private counters, positions, flags
' and strings the form keeps between calls. The constructor builds the controls through
' InitializeComponent, and Dispose releases the designer's component container before handing off
' to the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmRKACalibration
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods in this class attach to these controls' events with Handles clauses.
    ''' Those handlers only fire once a control instance has been assigned to the field.
    ''' </summary>
    Friend WithEvents cmdProgramBBTK As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents lblCorrectedRT As System.Windows.Forms.Label
    Friend WithEvents lblRKADurationError As System.Windows.Forms.Label
    Friend WithEvents lblRKALatency As System.Windows.Forms.Label
    Friend WithEvents lblCorrectedDuration As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents TriggerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Keypad4ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Keypad3ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Keypad2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Keypad1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Opto4ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Opto3ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Opto2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Opto1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TTLIn2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TTLIn1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mic2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mic1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RKAToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RKA2TTLOut2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RKA1TTLOut1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RKA12ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Integer, Double and Boolean fields without an initializer start at 0 or False. String fields
    ''' start as Nothing until something assigns them.
    ''' </summary>
    Private intStopCharPos As Integer
    Public strLastARMData As String
    Private intRunTime As Integer 'Used to store the value of the runtime numericupdown object
    ''' <summary>
    ''' This is the only counter given a non-zero starting value, so code that reads it before any
    ''' assignment sees 5 rather than 0.
    ''' </summary>
    Private intCommandCount As Integer = 5 'Default value of 5 used as starting point for command configuration
    Private intUploadCounter As Integer 'Used to keep track of the progress of the uploading stage
    ''' <summary>
    ''' Long is needed because an Integer of microseconds tops out at 2,147,483,647 µs, which is
    ''' about 35.8 minutes.
    ''' </summary>
    Private lngTimeLimitInuS As Long 'Used to store the runtime limit for the SOA in microseconds
    Private intCommandConfTimer As Integer 'Used to confirm whether a particular ACK or NAK has CommandCount value
    Private intCharPos As Integer
    Private strLastARMCommand As String
    Private strSPMFilename As String
    Private intSPMLineCounter As Integer
    Private dblRuntime As Double
    Private dblTotalSamplesTaken As Double
    Private booDebug As Boolean = False
    Private intSDATPos As Integer
    Private intEDATPos As Integer
    Private intEventsPos As Integer
    Private intBytesReceived As Integer
    Private intNoOfEventsDetected As Integer
    Private intProgressBarValue As Integer
    Private booUploadErrorFlag As Boolean
    Private strTriggerPattern As String
    Private strOutputPattern As String
    Private intTriggerOnsetCol As Integer
    Private intOutputOnsetCol As Integer
    Private intSetAsTries As Integer

    ''' <summary>
    ''' InitializeComponent must run before any control field is used, since the WithEvents fields
    ''' hold Nothing until then.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block guarantees MyBase.Dispose still runs even if disposing the component
        ' container throws.
        Try
            ' The container may be Nothing when no components were registered. It is disposed only
            ' when disposing is True, meaning an explicit Dispose call rather than finalization,
            ' where managed objects must not be touched.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
