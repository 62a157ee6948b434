' Declares the form's toolbar, checkbox, label and National Instruments LED controls alongside
' form-level counters, text positions, timing values and flags. The constructor builds the
' controls, and Dispose releases the component container before the base form cleans up.
Option Explicit On

Imports System.Math
Imports Microsoft.Win32
Imports System.Threading
Imports System.Drawing.Printing
Imports EGWCF.clsProcessSPMCommands
Imports NationalInstruments.UI

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmDSCARTTLe
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers bind to these controls through Handles clauses, and Friend exposes
    ''' them to other code in the same assembly.
    ''' </summary>
    Friend WithEvents ledTTLeOut3 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents NewToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents OpenToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents SaveToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PrintToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ASGToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents HelpToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents chkShowSerialStream As System.Windows.Forms.CheckBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents chkLimitOnTrials As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' Class-level Dim fields are private to each form instance, so every open copy of the form
    ''' keeps its own state.
    ''' </summary>
    Dim intStopCharPos As Integer
    Public strLastARMData As String
    Dim intRunTime As Integer
    ''' <summary>
    ''' Only intCommandCount (5), booDebug (False) and booDoneEnabled (True) get explicit starting
    ''' values; the rest start at 0, False or Nothing.
    ''' </summary>
    Dim intCommandCount As Integer = 5
    Dim intUploadCounter As Integer
    Dim lngTimeLimitInuS As Long
    Dim intCommandConfTimer As Integer
    Dim intCharPos As Integer
    Dim strLastARMCommand As String
    Dim strSPMFilename As String
    Dim intSPMLineCounter As Integer
    Dim dblRuntime As Double
    Dim dblTotalSamplesTaken As Double
    Dim booDebug As Boolean = False
    Dim intSDATPos As Integer
    Dim intEDATPos As Integer
    Dim intEventsPos As Integer
    Dim intBytesReceived As Integer
    Dim intNoOfEventsDetected As Integer
    Dim intProgressBarValue As Integer
    Dim booUploadErrorFlag As Boolean
    Dim lngCheckForData As Long
    Dim lngCheckForData2 As Long
    Dim booDoneEnabled As Boolean = True

    ''' <summary>
    ''' InitializeComponent creates the controls, so any code that touches them must run after this
    ''' call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally guarantees the base Dispose still runs if disposing the components throws.
        Try
            ' disposing is False on the finalizer path, where managed components must not be
            ' touched, and components stays Nothing when no component was registered.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
