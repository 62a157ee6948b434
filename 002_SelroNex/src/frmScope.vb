' Holds the state of a form that draws sampled data on National Instruments scatter and waveform
' graphs and links cursor and highlight positions to spreadsheet rows and columns. The fields
' track highlighted cells, the last cell each cursor touched, paging and block counters, and a
' large sample buffer. The constructor builds the designer controls and then creates a random
' number source. Dispose releases the designer's component container before the base form tears
' down its own handles.
Imports System.Configuration.ConfigurationManager
Imports System.Math
Imports Microsoft.VisualBasic.FileIO.FileSystem

Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model

Imports NationalInstruments
Imports NationalInstruments.UI
Imports NationalInstruments.UI.WindowsForms
Imports System.Drawing.Drawing2D

Partial Public Class frmScope
    Inherits System.Windows.Forms.Form

#Region "Global variables and arrays"
    Private intHighlightDataOnsetCol As Int32
    Private intHighlightDataElapsed As Int32
    Private intHighlightDataFromSpreadsheet As Int32
    Private strHighlightDataFromSpreadsheet As String
    Private intHighlightedDataLastValueInSpreadsheet As Int32
    Private intHighlightedDataCurrentValueInSpreadsheet As Int32
    Private intHighlightedMidpoint As Int32
    Private booHighlightedDataFound As Boolean

    ''' <summary>
    ''' Separate row and column pairs are kept for the general highlight and for cursors A and B, so
    ''' each cursor can restore or move its own cell independently.
    ''' </summary>
    Private intHighlightedLastRow As Int32
    Private intHighlightedLastCol As Int32
    Private intHighlightedLastRowCursorA As Int32
    Private intHighlightedLastColCursorA As Int32
    Private intHighlightedLastRowCursorB As Int32
    Private intHighlightedLastColCursorB As Int32

    ''' <summary>
    ''' Typed as Object, so any assignment is late-bound and no colour type is enforced at compile
    ''' time.
    ''' </summary>
    Private colHighlightedLineColor As Object

    Private intCursorLastSelected As Int32 '0 is no cursor, 1 is Cursor, 2 is Start, 3 is End

    Private intPlotDataOnset As Int32
    Private intPlotDataOffset As Int32
    Private intPlotLineMin As Int32
    Private intPlotLineMax As Int32
    Private intScopeWindowSize As Int32
    ''' <summary>
    ''' VB array bounds are inclusive, so this buffer holds 900,001 Doubles, indices 0 through
    ''' 900000; any index past 900000 throws.
    ''' </summary>
    Private data(900000) As Double

    Private lngOnDivPosition As Int64 = 0
    Private lngOffDivPosition As Int64 = 0

    Private lngOnsetCheck As Int64
    Private lngOffsetCheck As Int64
    Private dblOnsetCheckA As Double                    'used to store the value of data
    Private dblOffsetCheckA As Double                   'They are declared here once instead of being declared twice in the two methods below

    Private intNotJitteringSample As Int32
    Private intBlockSize As Int32
    ''' <summary>
    ''' Dim at class level makes these fields Private, the same as the declarations around them.
    ''' </summary>
    Dim intStartTime As Int32
    Dim intStopTime As Int32

    Private intDataBlockCount As Int32
    Private intDataPageCount As Int32
    Private intStartDataIndex As Int32
    Private intLengthOfData As Int32

    Private intStartXOriginAt As Int32
    Private intIncrementXAxisBy As Int32

    ''' <summary>
    ''' Page and block counters start at 1, not 0, so a count of 1 means a single page or block with
    ''' the first one current.
    ''' </summary>
    Private intNoOfPages As Int32 = 1
    Private intCurrentPage As Int32 = 1

    Private intNoOfBlocks As Int32 = 1
    Private intCurrentBlock As Int32 = 1

    Friend WithEvents cmdCustomEpoch As System.Windows.Forms.Button
    ''' <summary>
    ''' WithEvents lets methods attach to these controls' events with Handles clauses; they stay
    ''' Nothing until InitializeComponent assigns them.
    ''' </summary>
    Friend WithEvents ScatterGraph As NationalInstruments.UI.WindowsForms.ScatterGraph
    Friend WithEvents XyCursor1 As NationalInstruments.UI.XYCursor
    Friend WithEvents ScatterPlot1 As NationalInstruments.UI.ScatterPlot
    Friend WithEvents XAxis2 As NationalInstruments.UI.XAxis
    Friend WithEvents YAxis2 As NationalInstruments.UI.YAxis
    Friend WithEvents ScatterPlot2 As NationalInstruments.UI.ScatterPlot

    ''' <summary>
    ''' Starts True, so the first plot at a given view size is recognised before any plotting has
    ''' cleared it.
    ''' </summary>
    Dim booFirstPlotAtGivenViewSize As Boolean = True
    Dim intDataPointCounter As Int32
    Dim intXYDataCounter As Int32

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

    Private intCursorXDefault As Int32

    Private rnd As Random
#End Region

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents cmdScopeNextBlock As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents sampleWaveformGraph As NationalInstruments.UI.WindowsForms.WaveformGraph
    Friend WithEvents waveformPlot1 As NationalInstruments.UI.WaveformPlot
    Friend WithEvents waveformPlot2 As NationalInstruments.UI.WaveformPlot

    ''' <summary>
    ''' InitializeComponent must run first, because every WithEvents control is Nothing until it
    ''' creates them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ' The parameterless constructor picks its own seed, so the sequence is not meant to repeat
        ' between runs.
        rnd = New Random()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only on an explicit Dispose call, and AndAlso skips it when
        ' the designer never created one.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call always runs, even when the container was Nothing, so the form's window and
        ' child controls are still released.
        MyBase.Dispose(disposing)
    End Sub
End Class
