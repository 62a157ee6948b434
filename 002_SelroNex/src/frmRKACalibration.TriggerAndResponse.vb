' Loads and resets the calibration form's settings, and routes the file, trigger and response menu
' and toolbar clicks to shared routines. LoadRKAFile fills the four numeric controls from the file
' named in strDSCARFilename. NewOrClose clears that filename, restores default values, blanks the
' result labels and empties both grids. Every trigger menu click goes through CheckTrigger, and
' every response click goes through CheckResponse. Each of these unchecks its whole group, checks
' one item, and stores a bit pattern and an onset column in class fields, relabelling the matching
' sprAnalysis column header.
Imports System.IO

Partial Public Class frmRKACalibration
    Inherits System.Windows.Forms.Form

    'Declare variables

#Region "Load/Save Data"

    Private Sub LoadRKAFile()

        Dim arrLineSplitter() As String
        Dim fs As StreamReader

        ' The reader is opened before the Try, so a missing or locked file throws straight to the
        ' caller with nothing to close.
        fs = New StreamReader(strDSCARFilename)
        Try

        Dim strLineData As String = ""
        Dim strTimingData() As Integer

        ReDim strTimingData(20)

        ' The line counter is reset to zero on each load.
        intSPMLineCounter = 0

        ' The first line is read and discarded, and the next ReadLine gets the value; the same
        ' skip-then-read pair repeats for each later field.
        Dim strLine As String = fs.ReadLine
        strLine = fs.ReadLine
        numRT.Value = CDec(strLine)
        strLine = fs.ReadLine
        strLine = fs.ReadLine
        numDuration.Value = CDec(strLine)
        strLine = fs.ReadLine
        strLine = fs.ReadLine
        numISI.Value = CDec(strLine)
        strLine = fs.ReadLine
        strLine = fs.ReadLine
        numTrials.Value = CDec(strLine)

        Finally
        ' Runs even when a conversion throws, so the file handle is released on every path after a
        ' successful open.
        fs.Close()
        fs.Dispose()
        End Try

    End Sub

#Region "File Menu"

    Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click

        'Save existing file
        SaveRKAFile()

    End Sub

    Private Sub SaveAsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAsToolStripMenuItem.Click

        'Save file, choosing name and location
        SaveAsRKAFile()

    End Sub

    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click

        'Open selected file
        OpenRKAFile()

    End Sub

    Private Sub NewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewToolStripMenuItem.Click

        'Reset all fields
        NewOrClose()

    End Sub

    ''' <summary>
    ''' Shared by the New menu item and the New toolbar button, so both reset the form identically.
    ''' Clearing strDSCARFilename detaches the form from any file.
    ''' </summary>
    Private Sub NewOrClose()

        strDSCARFilename = ""

        Me.Text = "Robotic Key Actuator Calibration"

        ' Defaults for the same four fields, in the same order, that LoadRKAFile reads from a
        ' file.
        numRT.Value = 300
        numDuration.Value = 100
        numISI.Value = 1000
        numTrials.Value = 10

        intSetAsTries = 0

        ' The four result labels go back to "N/A" because the grids they were computed from are
        ' cleared just below.
        lblCorrectedRT.Text = "N/A"
        lblCorrectedDuration.Text = "N/A"
        lblRKALatency.Text = "N/A"
        lblRKADurationError.Text = "N/A"

        ' Both grids are emptied, so earlier rows cannot mix with a new session.
        sprAnalysis.Rows.Clear()
        sprDSCAR.Rows.Clear()

        'Set Save to Save and Save as
        SaveToolStripMenuItem.Text = "&Save"
        ' Menu captions are restored to their plain form here.
        SaveAsToolStripMenuItem.Text = "Save As..."

    End Sub

    ''' <summary>
    ''' The toolbar buttons call the same routines as the File menu items, so a change to those
    ''' routines affects both entry points.
    ''' </summary>
    Private Sub NewToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewToolStripButton.Click
        NewOrClose()
    End Sub

    Private Sub OpenToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripButton.Click
        OpenRKAFile()
    End Sub

    Private Sub SaveToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripButton.Click
        SaveRKAFile()
    End Sub

#End Region

#Region "Trigger Menu"

    Private Sub Keypad4ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Keypad4ToolStripMenuItem.Click

        CheckTrigger("Keypad4")

    End Sub

    ''' <summary>
    ''' Makes the trigger choices act as a radio group over twelve items. All of them are unchecked
    ''' first, and then only the matched one is checked. If the string matches no Case, every item
    ''' stays unchecked, while strTriggerPattern, intTriggerOnsetCol and the header keep their
    ''' previous values.
    ''' </summary>
    Private Sub CheckTrigger(ByVal strLine As String)

        Keypad4ToolStripMenuItem.Checked = False
        Keypad3ToolStripMenuItem.Checked = False
        Keypad2ToolStripMenuItem.Checked = False
        Keypad1ToolStripMenuItem.Checked = False
        Opto4ToolStripMenuItem.Checked = False
        Opto3ToolStripMenuItem.Checked = False
        Opto2ToolStripMenuItem.Checked = False
        Opto1ToolStripMenuItem.Checked = False
        TTLIn2ToolStripMenuItem.Checked = False
        TTLIn1ToolStripMenuItem.Checked = False
        Mic2ToolStripMenuItem.Checked = False
        Mic1ToolStripMenuItem.Checked = False

        ' Matching is exact and case-sensitive. The pattern has twelve characters with a single
        ' "1" at the channel's index, in the order Keypad4 to Mic1, and the onset column is three
        ' times that index. For example, Opto2 is index 6, which gives "000000100000" and column
        ' 18.
        Select Case strLine
            Case "Keypad4"
                Keypad4ToolStripMenuItem.Checked = True
                strTriggerPattern = "100000000000"
                intTriggerOnsetCol = 0
                ' Only the first sprAnalysis column is relabelled, so the grid's header always
                ' names the active trigger channel.
                sprAnalysis.Columns(0).HeaderCell.Value = "Keypad 4 Onset"
            Case "Keypad3"
                Keypad3ToolStripMenuItem.Checked = True
                strTriggerPattern = "010000000000"
                intTriggerOnsetCol = 3
                sprAnalysis.Columns(0).HeaderCell.Value = "Keypad 3 Onset"
            Case "Keypad2"
                Keypad2ToolStripMenuItem.Checked = True
                strTriggerPattern = "001000000000"
                intTriggerOnsetCol = 6
                sprAnalysis.Columns(0).HeaderCell.Value = "Keypad 2 Onset"
            Case "Keypad1"
                Keypad1ToolStripMenuItem.Checked = True
                strTriggerPattern = "000100000000"
                intTriggerOnsetCol = 9
                sprAnalysis.Columns(0).HeaderCell.Value = "Keypad 1 Onset"
            Case "Opto4"
                Opto4ToolStripMenuItem.Checked = True
                strTriggerPattern = "000010000000"
                intTriggerOnsetCol = 12
                sprAnalysis.Columns(0).HeaderCell.Value = "Opto 4 Onset"
            Case "Opto3"
                Opto3ToolStripMenuItem.Checked = True
                strTriggerPattern = "000001000000"
                intTriggerOnsetCol = 15
                sprAnalysis.Columns(0).HeaderCell.Value = "Opto 3 Onset"
            Case "Opto2"
                Opto2ToolStripMenuItem.Checked = True
                strTriggerPattern = "000000100000"
                intTriggerOnsetCol = 18
                sprAnalysis.Columns(0).HeaderCell.Value = "Opto 2 Onset"
            Case "Opto1"
                Opto1ToolStripMenuItem.Checked = True
                strTriggerPattern = "000000010000"
                intTriggerOnsetCol = 21
                sprAnalysis.Columns(0).HeaderCell.Value = "Opto 1 Onset"
            Case "TTLIn2"
                TTLIn2ToolStripMenuItem.Checked = True
                strTriggerPattern = "000000001000"
                intTriggerOnsetCol = 24
                sprAnalysis.Columns(0).HeaderCell.Value = "TTL in 2 Onset"
            Case "TTLIn1"
                TTLIn1ToolStripMenuItem.Checked = True
                strTriggerPattern = "000000000100"
                intTriggerOnsetCol = 27
                sprAnalysis.Columns(0).HeaderCell.Value = "TTL in 1 Onset"
            Case "Mic2"
                Mic2ToolStripMenuItem.Checked = True
                strTriggerPattern = "000000000010"
                intTriggerOnsetCol = 30
                sprAnalysis.Columns(0).HeaderCell.Value = "Mic 2 Onset"
            Case "Mic1"
                Mic1ToolStripMenuItem.Checked = True
                strTriggerPattern = "000000000001"
                intTriggerOnsetCol = 33
                sprAnalysis.Columns(0).HeaderCell.Value = "Mic 1 Onset"
        End Select

    End Sub

    Private Sub RKA2TTLOut2ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RKA2TTLOut2ToolStripMenuItem.Click

        CheckResponse("TTL2")

    End Sub

    ''' <summary>
    ''' Same radio-group pattern for the three response items, using an eight-character pattern.
    ''' TTL2 sets the "1" at index 4, TTL1 at index 5, and TTL12 sets both.
    ''' </summary>
    Private Sub CheckResponse(ByVal strLine As String)

        RKA2TTLOut2ToolStripMenuItem.Checked = False
        RKA1TTLOut1ToolStripMenuItem.Checked = False
        RKA12ToolStripMenuItem.Checked = False

        Select Case strLine
            Case "TTL2"
                RKA2TTLOut2ToolStripMenuItem.Checked = True
                strOutputPattern = "00001000"
                intOutputOnsetCol = 48
                ' Relabels the second sprAnalysis column, leaving the trigger header in column 0
                ' unchanged.
                sprAnalysis.Columns(1).HeaderCell.Value = "TTL out 2 Onset"
            Case "TTL1"
                RKA1TTLOut1ToolStripMenuItem.Checked = True
                strOutputPattern = "00000100"
                intOutputOnsetCol = 51
                sprAnalysis.Columns(1).HeaderCell.Value = "TTL out 1 Onset"
            Case "TTL12"
                RKA12ToolStripMenuItem.Checked = True
                strOutputPattern = "00001100"
                ' TTL12 uses the same onset column, 51, as TTL1, so the combined choice reads its
                ' onset from the TTL1 column.
                intOutputOnsetCol = 51
                sprAnalysis.Columns(1).HeaderCell.Value = "TTL out 1/2 Onset"
        End Select

    End Sub

    Private Sub Keypad3ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Keypad3ToolStripMenuItem.Click

        CheckTrigger("Keypad3")

    End Sub

    Private Sub Keypad2ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Keypad2ToolStripMenuItem.Click

        CheckTrigger("Keypad2")

    End Sub

    Private Sub Keypad1ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Keypad1ToolStripMenuItem.Click

        CheckTrigger("Keypad1")

    End Sub

    Private Sub Opto4ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Opto4ToolStripMenuItem.Click

        CheckTrigger("Opto4")

    End Sub

    Private Sub Opto3ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Opto3ToolStripMenuItem.Click

        CheckTrigger("Opto3")

    End Sub

    Private Sub Opto2ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Opto2ToolStripMenuItem.Click

        CheckTrigger("Opto2")

    End Sub

    Private Sub Opto1ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Opto1ToolStripMenuItem.Click

        CheckTrigger("Opto1")

    End Sub

    Private Sub TTLIn2ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TTLIn2ToolStripMenuItem.Click

        CheckTrigger("TTLIn2")

    End Sub

    Private Sub TTLIn1ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TTLIn1ToolStripMenuItem.Click

        CheckTrigger("TTLIn1")

    End Sub

    Private Sub Mic2ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mic2ToolStripMenuItem.Click

        CheckTrigger("Mic2")

    End Sub

    Private Sub Mic1ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mic1ToolStripMenuItem.Click

        CheckTrigger("Mic1")

    End Sub

#End Region

#Region "Response Menu"

    ''' <summary>
    ''' Response choices outside this handler's item use the same CheckResponse routine, so all
    ''' three stay mutually exclusive.
    ''' </summary>
    Private Sub RKA1TTLOut1ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RKA1TTLOut1ToolStripMenuItem.Click

        CheckResponse("TTL1")

    End Sub

    Private Sub RKA12ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RKA12ToolStripMenuItem.Click

        CheckResponse("TTL12")

    End Sub

#End Region

#End Region

#Region "Thread-Safe"

    'Delegate
    Public Delegate Sub SetTextCallback(ByVal [text] As String)

#End Region

End Class
