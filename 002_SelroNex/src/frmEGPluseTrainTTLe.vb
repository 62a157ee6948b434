' A partial Windows Forms class that declares the controls of a pulse-train window: file and help
' menu items, a toolbar, an open-file dialog, port value text boxes and two banks of eight LEDs,
' the second bank named with an Off suffix. It also keeps form-level state for buffered text, run
' timing and upload counting. Its constructor builds the controls before any of that state is
' used.
Imports System.Threading

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmEGPluseTrainTTLe
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes sure the base form is still disposed if disposing the component
        ' container throws.
        Try
            ' Components are released only on an explicit Dispose (disposing is True), not during
            ' finalization, and only when a container exists.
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
    ''' WithEvents lets handlers attach to these controls through Handles clauses, and assigning a
    ''' new control to a field moves those handlers to it.
    ''' </summary>
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveAsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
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
    Friend WithEvents txtOffPortValue As System.Windows.Forms.TextBox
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
    Friend WithEvents txtTTLeOffPortValue As System.Windows.Forms.TextBox
    Friend WithEvents txtTTLePortValue As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label

#Region "Variables"

    ''' <summary>
    ''' These are form-level fields, so their values carry over between handler calls instead of
    ''' resetting each time.
    ''' </summary>
    Dim strBuffer As String
    Dim intStopCharPos As Int32
    Public strLastARMData As String        'Holds the last ARM data forwarded from the Main form
    Dim intRunTime As Int32                 'Run rimeout val to determine the acquisition has finished

    Dim intCommandCount As Int32 = 5        'Number of new commands that NEED editing if changed
    Dim intUploadCounter As Int32           'Increments with each upload value to the port
    ''' <summary>
    ''' Int64 is needed for microsecond durations: Int32 tops out at 2,147,483,647 µs, about 35.8
    ''' minutes, so a one-hour test (3,600,000,000 µs) would overflow it.
    ''' </summary>
    Dim lngTimeLimitInuS As Int64           'Duration of the test within the EG in a uS base
    ''' <summary>
    ''' Starting at True means the done state is enabled before any acquisition begins.
    ''' </summary>
    Dim booDoneEnabled As Boolean = True    'If HTK is acquiring or not (used by cmdDone)

#End Region

    ''' <summary>
    ''' InitializeComponent must run first so that the control fields above exist before any other
    ''' code touches them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
