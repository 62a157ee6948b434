<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmLineArranger
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent must run first, because every control field below is Nothing until it is
    ''' assigned, and WithEvents handlers attach only on assignment.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' When disposing is False the call comes from the finalizer, where other managed
            ' objects may already be gone, so only the base cleanup runs. The Nothing check covers
            ' a form with no component container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs in Finally so the base form still releases its handle and child controls even
            ' if disposing the component container throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Assigning a new control to any WithEvents field moves its Handles-clause handlers from the
    ''' old control to the new one, so replacing a control at run time keeps its event wiring.
    ''' </summary>
    Friend WithEvents cboCustomDiv19 As System.Windows.Forms.ComboBox
    Friend WithEvents cboCustomDiv18 As System.Windows.Forms.ComboBox
    Friend WithEvents cboCustomDiv17 As System.Windows.Forms.ComboBox
    Friend WithEvents cboCustomDiv16 As System.Windows.Forms.ComboBox
    Friend WithEvents cboCustomDiv15 As System.Windows.Forms.ComboBox
    Friend WithEvents cboCustomDiv14 As System.Windows.Forms.ComboBox
    Friend WithEvents cboCustomDiv13 As System.Windows.Forms.ComboBox
    Friend WithEvents cboCustomDiv12 As System.Windows.Forms.ComboBox
    Friend WithEvents cboCustomDiv11 As System.Windows.Forms.ComboBox
    Friend WithEvents cboCustomDiv10 As System.Windows.Forms.ComboBox
    Friend WithEvents cboCustomDiv9 As System.Windows.Forms.ComboBox
    Friend WithEvents cboCustomDiv8 As System.Windows.Forms.ComboBox
    Friend WithEvents cboCustomDiv7 As System.Windows.Forms.ComboBox
    Friend WithEvents cboCustomDiv6 As System.Windows.Forms.ComboBox
    Friend WithEvents cboCustomDiv5 As System.Windows.Forms.ComboBox
    Friend WithEvents cboCustomDiv4 As System.Windows.Forms.ComboBox
    Friend WithEvents cboCustomDiv3 As System.Windows.Forms.ComboBox
    Friend WithEvents cboCustomDiv2 As System.Windows.Forms.ComboBox
    Friend WithEvents cboCustomDiv1 As System.Windows.Forms.ComboBox
    Friend WithEvents cboCustomDiv0 As System.Windows.Forms.ComboBox
    Friend WithEvents rtfInstructions As System.Windows.Forms.RichTextBox
    Friend WithEvents cmdPreview As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdDone As System.Windows.Forms.Button
    Friend WithEvents ScatterGraph As NationalInstruments.UI.WindowsForms.ScatterGraph
    Friend WithEvents XyCursor1 As NationalInstruments.UI.XYCursor
    Friend WithEvents ScatterPlot1 As NationalInstruments.UI.ScatterPlot
    Friend WithEvents XAxis2 As NationalInstruments.UI.XAxis
    Friend WithEvents YAxis1 As NationalInstruments.UI.YAxis
    Friend WithEvents XyCursor2 As NationalInstruments.UI.XYCursor
    Friend WithEvents XyCursor3 As NationalInstruments.UI.XYCursor
    Friend WithEvents ScatterPlot2 As NationalInstruments.UI.ScatterPlot
    Friend WithEvents ScatterPlot3 As NationalInstruments.UI.ScatterPlot
    Friend WithEvents ScatterPlot4 As NationalInstruments.UI.ScatterPlot
    Friend WithEvents ScatterPlot5 As NationalInstruments.UI.ScatterPlot
    Friend WithEvents ScatterPlot6 As NationalInstruments.UI.ScatterPlot
    Friend WithEvents ScatterPlot7 As NationalInstruments.UI.ScatterPlot
    Friend WithEvents ScatterPlot8 As NationalInstruments.UI.ScatterPlot
    Friend WithEvents ScatterPlot9 As NationalInstruments.UI.ScatterPlot
    Friend WithEvents ScatterPlot10 As NationalInstruments.UI.ScatterPlot
    Friend WithEvents ScatterPlot11 As NationalInstruments.UI.ScatterPlot
    Friend WithEvents ScatterPlot12 As NationalInstruments.UI.ScatterPlot
    Friend WithEvents ScatterPlot13 As NationalInstruments.UI.ScatterPlot
    Friend WithEvents ScatterPlot14 As NationalInstruments.UI.ScatterPlot
    Friend WithEvents ScatterPlot15 As NationalInstruments.UI.ScatterPlot
    Friend WithEvents ScatterPlot16 As NationalInstruments.UI.ScatterPlot
    Friend WithEvents ScatterPlot17 As NationalInstruments.UI.ScatterPlot
    Friend WithEvents ScatterPlot18 As NationalInstruments.UI.ScatterPlot
    Friend WithEvents ScatterPlot19 As NationalInstruments.UI.ScatterPlot
    Friend WithEvents ScatterPlot20 As NationalInstruments.UI.ScatterPlot
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, so its handler can update the graph and
    ''' cursors without Invoke. It cannot tick while that thread is busy.
    ''' </summary>
    Friend WithEvents tmrScopePreview As System.Windows.Forms.Timer

    '**DIM the variables needed for these forms to run
    'String variable storing the current line labels
    '-------------------------------------------------------------------------------------------------
    Dim strCurrentLineLabels(20) As String

    'Variables storing the plot offset points and data points i.e. the index to (re)plot the XY chart
    '-------------------------------------------------------------------------------------------------
    Dim intPlotDataOnset As Integer  'The start of the plot line (i.e first data value typically the zero)
    Dim intPlotDataOffset As Integer 'The end of the plot line (i.e. last data point)
    Dim intPlotLineMin As Integer    'A modified version of the XYOnset to plot the first cursor point (from Preview)
    Dim intCursorXDefault As Integer 'Cursor default position in scan data
    Dim intPlotLineMax As Integer    'Cursor default position in plot data
    Dim intXYDataCounter As Integer  'The number of current data points to plot in the main graph
    '-------------------------------------------------------------------------------------------------

End Class
