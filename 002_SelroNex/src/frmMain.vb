' Declares the main form's controls and its class-level state: menu items, toolbar buttons,
' separators, a raw-data text box, a debug button and a key label, plus private fields for
' buffering serial data, welcome-screen HTML, firmware update details and footer sizing. The
' controls are Friend WithEvents, so any method of frmMain can bind to their events with a Handles
' clause, and other code in the same assembly can reach them. The Dim fields are private to
' frmMain and hold Nothing or zero until something assigns them.
Imports System.IO.Ports
Imports NationalInstruments.UI.WindowsForms
Imports NationalInstruments.UI
Imports System.Math
Imports System.Threading
Imports System.Drawing.Image

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Requred by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these are WithEvents fields, assigning a new control to one detaches any
    ''' Handles-bound handlers from the old instance and attaches them to the new one.
    ''' </summary>
    Friend WithEvents BBTKMemoryDiagnosticCheckToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LabelBBTKInputOutputLinesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BBTKEliteExtensionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DigitalStimulusCaptureDSCToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyRawTTLeDataToClipboardToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyRawTTLeSpreadsheetToClipboardToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportRawTTLeDataToTABFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyCombinedRawDataToClipboardToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator35 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' As a Friend field, this text box can be read or filled by any code in the same assembly.
    ''' </summary>
    Friend WithEvents txtSourceRawData As System.Windows.Forms.TextBox
    Friend WithEvents EventGenerationPulseTrainEGPTToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator36 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents EliteDigitalStimulusCaptureAndResponseDSCARToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EliteEventGenerationEGToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DigitalStimulusResponseEchoDSREToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Its Click event can only be bound through a Handles clause because the field is WithEvents.
    ''' </summary>
    Friend WithEvents cmdDebug As System.Windows.Forms.Button
    Friend WithEvents ToolStripSeparator37 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CurrentOperatingModeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BBTKV2EntryProToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BBTKV2EliteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MBBTKToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TimestampToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MBBTKToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TEMToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator38 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents EventMarkToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EMToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents EliteExtensionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EliteInputLineCheckToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EliteOutputLineCheckToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BBTKV2EntryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportAllRawDataToTXTFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Declared as a field so the label can be reached by name after the designer creates it.
    ''' </summary>
    Friend WithEvents lblKey As System.Windows.Forms.Label

#Region "Declarations"
    'Declare variables to allow the USB port to store recieved data over a given period of time
    Dim strBuffer As String                 'A variable to store serial data over a period of time
    ''' <summary>
    ''' Starts at zero, and strBuffer starts as Nothing; both are private to frmMain and last as
    ''' long as the form does.
    ''' </summary>
    Dim intBytesReceived As Integer         'A variable to test whether all bytes of USB serial data have been collected

    'Welcome Screen Web Serial Source Code
    Dim strHTML As String

    'Firmware Update Details
    Dim intPCServerVersion As Integer
    ''' <summary>
    ''' Versions are Integers, so comparisons are numeric: 10 ranks above 9, whereas the strings
    ''' "10" and "9" would compare the other way.
    ''' </summary>
    Dim intARMServerVersion As Integer
    ''' <summary>
    ''' A wait counter that starts at zero and stays there until some code assigns it.
    ''' </summary>
    Dim intUpdateServerWaitCount As Integer
    Dim strUpdateMessage As String
    Dim intUpdateCount As Integer
    ''' <summary>
    ''' Holds Nothing until assigned, so code that reads it before assignment must allow for
    ''' Nothing.
    ''' </summary>
    Dim strServerUpdateURL As String
    Dim strServerPushMessage As String

    'Variables for resizing Footer
    Dim intScreenWidth As Integer
    ''' <summary>
    ''' These widths are Integers, the same type as Control.Width, so they can be read from or
    ''' written to controls without conversion.
    ''' </summary>
    Dim intLabelWidth As Integer
    Dim intStatusTextWidth As Integer
    Dim intProgressBarWidth As Integer
#End Region

End Class
