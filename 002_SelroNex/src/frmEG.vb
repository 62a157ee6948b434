' Partial Windows Forms class whose declared part holds the form's working state and its
' designer-managed controls: counters, positions, timers, flags and strings kept as fields so that
' handlers elsewhere in the class can share them between events. The constructor builds the
' controls through InitializeComponent before anything else runs. Dispose releases the components
' container before handing off to the base form. The controls include seven National Instruments
' LEDs, labels, text boxes, menu items and two Windows Forms timers.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmEG
    Inherits System.Windows.Forms.Form

#Region "Declarations"
    'this is being used to look for following data over an above asg
    Private intStopCharPos As Integer
    ''' <summary>
    ''' Public, unlike the other fields here, so code outside the form can read or set it; it starts
    ''' as Nothing.
    ''' </summary>
    Public strLastARMData As String
    Private intRunTime As Integer

    ''' <summary>
    ''' Starts at 5; the other counters in this region start at the Visual Basic default of 0.
    ''' </summary>
    Private intCommandCount As Integer = 5
    Private intUploadCounter As Integer

    ''' <summary>
    ''' A Long avoids the Integer ceiling of 2,147,483,647, which is about 35.8 minutes if the value
    ''' counts microseconds as its name says.
    ''' </summary>
    Private lngTimeLimitInuS As Long

    Private intCommandConfTimer As Integer
    Private intCharPos As Integer
    Private strLastARMCommand As String
    Private lngCheckForData As Long
    Private lngCheckForData2 As Long
    Private dblRuntime As Double
    Private dblTotalSamplesTaken As Double
    ''' <summary>
    ''' Off by default; the form starts with this flag False.
    ''' </summary>
    Private booDebug As Boolean = False

    Private intSDATPos As Integer
    Private intEDATPos As Integer
    Private intEventsPos As Integer
    Private intBytesReceived As Integer
    Private intNoOfEventsDetected As Integer

    Private intProgressBarValue As Integer

    Private booUploadErrorFlag As Boolean
    ''' <summary>
    ''' Starts True, while booUploadErrorFlag above starts False by default.
    ''' </summary>
    Private booDoneEnabled As Boolean = True

#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally runs the base Dispose even if disposing the components throws.
        Try
            ' When disposing is False, the call comes from the finalizer, so managed components
            ' are left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers in the class bind to these controls through Handles clauses.
    ''' </summary>
    Friend WithEvents Led7 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents Led6 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents Led5 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents Led4 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents Led3 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents Led2 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents Led1 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblSecs As System.Windows.Forms.Label
    Friend WithEvents lblMins As System.Windows.Forms.Label
    Friend WithEvents lblHours As System.Windows.Forms.Label
    Friend WithEvents lblSamplesTaken As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtRunTimeInSecs As System.Windows.Forms.TextBox
    Friend WithEvents lblSoakRate As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents cmdAutoSequenceGenerator As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents HelpMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VideoHelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IndexToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SearchToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents HelpToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents EditMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyToClipboardToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator19 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PasteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' Tick events from Windows Forms timers run on the UI thread, so their handlers can update the
    ''' controls directly.
    ''' </summary>
    Friend WithEvents tmrSerialCheck As System.Windows.Forms.Timer
    Friend WithEvents tmrDone As System.Windows.Forms.Timer
    Friend WithEvents txtOffPortValue As System.Windows.Forms.TextBox
    Friend WithEvents chkShowSerialStream As System.Windows.Forms.CheckBox

End Class
