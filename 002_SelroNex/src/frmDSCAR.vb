Imports System
Imports System.IO
Imports System.String
Imports System.IO.Ports

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmDSCAR
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents cmdProgramJALROTEC As System.Windows.Forms.Button
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents numSecs As System.Windows.Forms.NumericUpDown
    Friend WithEvents numMins As System.Windows.Forms.NumericUpDown
    Friend WithEvents numHours As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents lblSoakRate As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmdAutoResponseGenerator As System.Windows.Forms.Button
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents HelpToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents HelpMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VideoHelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IndexToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SearchToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyToClipboardToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tmrSerialCheck As System.Windows.Forms.Timer
    Friend WithEvents tmrDone As System.Windows.Forms.Timer
    Friend WithEvents chkShowSerialStream As System.Windows.Forms.CheckBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents chkLimitOnTrials As System.Windows.Forms.CheckBox

    Private intStopCharPos As Integer 'Pointer position in the data being received from JALROTEC
    Public strLastARMData As String 'String to hold last control command received from ARM
    Dim intRunTime As Integer 'Calculates amount of seconds to allow program to run, determined by time to deploy + time per trial
    Dim intCommandCount As Integer = 5 'Initial value for command counter based on no. of events
    Dim intUploadCounter As Integer 'Counts number of blocks of data downloaded
    ''' <summary>
    ''' Held as a Long because the limit overflows Integer: 58 minutes is 58 × 60 × 1,000,000 =
    ''' 3,480,000,000 uS, which is above Integer's maximum of 2,147,483,647.
    ''' </summary>
    Dim lngTimeLimitInuS As Long 'Limit to have no more than 58 minutes in event
    Dim intCommandConfTimer As Integer 'Timer for the command confirm timer - if expires, a command flasg error
    Dim intCharPos As Integer   'Position for register
    Dim strLastARMCommand As String 'Last command sent to ARM
    Dim strSPMFilename As String    'String to hold the SPM filename
    Dim intSPMLineCounter As Integer       'Counter to count the blocks of data
    Dim dblRuntime As Double    'Held as seconds of runtime left
    ''' <summary>
    ''' As a Double the count stays exact up to 2^53 samples. Past that, adding one sample no longer
    ''' changes the value.
    ''' </summary>
    Dim dblTotalSamplesTaken As Double  'Holds value of no. of samples taken from input port
    Dim booDebug As Boolean = False 'Holds boolean value for whether in Debug Mode
    Dim intSDATPos As Integer
    Dim intEDATPos As Integer
    Dim intEventsPos As Integer
    Dim intBytesReceived As Integer 'Used in downloading of data to the APG/DSCA (or DSCAR)
    Dim intNoOfEventsDetected As Integer 'Holds how many events detected when grabbing data
    Dim intProgressBarValue As Integer 'Holds progress bar value when downloading data
    Dim booUploadErrorFlag As Boolean   'Used to determine if upload error detected in grabbing data
    Dim booDoneEnabled As Boolean = True  'Holds value to say whether form can be close once form lock removed

    'Timers for serial check checks incoming data stream for information, needs short interval,
    'a set time check checks to see if longer duration is needed (normally around 20 bytes)
    Dim lngCheckForData As Long

    ''' <summary>
    ''' Every control field above is Nothing until InitializeComponent runs, so any setup that
    ''' touches them must come after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes MyBase.Dispose run even if disposing the component container
        ' throws, so the form and its controls are still released.
        Try
            ' When disposing is False the call comes from the finalizer, where other managed
            ' objects may already have been finalized, so the container is only touched on an
            ' explicit Dispose. components stays Nothing when the Designer created nothing that
            ' needs it.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' This must stay last so that base cleanup runs after this form's own container has
            ' been disposed.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
