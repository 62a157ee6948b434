' Configures a serial-connected timing box for an echo response test, sends it a programming
' sequence, starts a run and shows a results grid. On load, the form adds four grid columns and,
' when booCOMPortOrJALROTECConnected is set, opens comPort as 8 data bits, no parity and one stop
' bit, then clears its buffers. The programming click locks the UI and writes commands in a fixed
' order, each ending in a line feed and each mirrored into rtbReceived. It then unlocks the UI and
' enables cmdStart, which sends RUSE to begin the run. Abort and Done only close the form, and
' booDoneEnabled decides in FormClosed whether frmRotaryEncoder is shown again.
Imports System.IO.Ports 'Needed for Serial Ports

Partial Public Class frmDSResponseEchoTTLe
    Inherits System.Windows.Forms.Form

    Public Delegate Sub SetTextCallback(ByVal [text] As String)

#Region "Window and Control Events"
    ''' <summary>
    ''' Runs for Abort and Done alike, because both just call Me.Close. In this file booDoneEnabled
    ''' becomes True only at the end of a programming pass and becomes False when programming or a
    ''' run begins. So closing mid-run, or before any programming has finished, shows
    ''' frmRotaryEncoder if the device is connected.
    ''' </summary>
    Private Sub frmDSResponseEchoTTLe_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        If booDoneEnabled = False Then
            If booCOMPortOrJALROTECConnected Then
                ' ShowDialog is modal, so this handler stays here until frmRotaryEncoder closes,
                ' and only then reaches Dispose below.
                frmRotaryEncoder.ShowDialog() 'Return to previous form
            End If
        End If

        ' Reached on both branches, so the form is disposed whether or not the previous form was
        ' shown.
        Me.Dispose() 'Release the window from memory

    End Sub

    Private Sub frmDSResponseEchoTTLe_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Lets the form receive key events before the focused control does.
        Me.KeyPreview = True

        'Set Up Output Message Grid

        'Add Columns
        sprDSCAR.Columns.Add("Port Trigger", "Port Trigger")
        ' The columns are added by name and header text in this order, and the alignment and width
        ' lines below index them 0 to 3, so reordering these Adds moves those settings to
        ' different columns.
        sprDSCAR.Columns.Add("RT", "RT")
        sprDSCAR.Columns.Add("Port Out", "Port Out")
        sprDSCAR.Columns.Add("RT Duration", "RT Duration")

        'Align Data To Right
        sprDSCAR.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        sprDSCAR.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        sprDSCAR.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        sprDSCAR.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        'Set width of the Data Columns
        sprDSCAR.Columns(0).Width = 125
        sprDSCAR.Columns(1).Width = 125
        sprDSCAR.Columns(2).Width = 125
        sprDSCAR.Columns(3).Width = 125

        ' The port is configured and opened only when connected; every handler in this file that
        ' writes to comPort checks the same flag first, so with it False no serial I/O happens.
        If booCOMPortOrJALROTECConnected Then

            comPort.PortName = strCOMPort
            ' BaudRate is numeric, so strBaudRate is converted implicitly here; text that is not a
            ' number throws at this line, before the port is opened.
            comPort.BaudRate = strBaudRate
            comPort.Parity = IO.Ports.Parity.None
            comPort.StopBits = IO.Ports.StopBits.One
            comPort.DataBits = 8
            ' With a threshold of 1, the SerialPort DataReceived event is raised as soon as a
            ' single byte is waiting, rather than after a batch.
            comPort.ReceivedBytesThreshold = 1

            'Start up serial communications with the COM port
            comPort.Open()
            ' Flushing and discarding both buffers right after Open means nothing queued before
            ' this form opened the port is sent or read alongside this form's commands.
            comPort.BaseStream.Flush() 'Clear Input Stream
            comPort.DiscardInBuffer() 'Discard Received Data 
            comPort.DiscardOutBuffer() 'Discard Transmitted Data 
        End If

    End Sub

    ''' <summary>
    ''' Sends the full programming sequence: PDCE, STYP with INDI or PATT, TIML with the time limit,
    ''' one comma-separated pattern line, then PCCR. Every command and value is followed by vbLf.
    ''' </summary>
    Private Sub cmdProgramBBTK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdProgramJALROTEC.Click

        ' Exits only when all three input patterns are twenty zeros. If even one differs,
        ' programming goes ahead and any all-zero box is replaced with nines further down.
        If txtInPortValueA.Text = "00000000000000000000" And txtInPortValueB.Text = "00000000000000000000" And txtInPortValueC.Text = "00000000000000000000" Then Exit Sub

        If booCOMPortOrJALROTECConnected = True Then

            tooStatus.Text = "Programming BBTK"
            tooStatus.Invalidate()
            ' DoEvents lets the status text paint before the handler blocks on serial writes and
            ' Wait calls on the UI thread.
            Application.DoEvents()

            Me.Cursor = Cursors.WaitCursor
            ' The LEDs, counters, menus and mode checkbox are disabled for the whole pass, so the
            ' values being sent cannot change partway through.
            cmdProgramJALROTEC.Enabled = False
            ledKeyPad4A.Enabled = False
            ledKeyPad3A.Enabled = False
            ledKeyPad2A.Enabled = False
            ledKeyPad1A.Enabled = False
            ledKeyPad4B.Enabled = False
            ledKeyPad3B.Enabled = False
            ledKeyPad2B.Enabled = False
            ledKeyPad1B.Enabled = False
            ledKeyPad4C.Enabled = False
            ledKeyPad3C.Enabled = False
            ledKeyPad2C.Enabled = False
            ledKeyPad1C.Enabled = False
            ledOpto4A.Enabled = False
            ledOpto3A.Enabled = False
            ledOpto2A.Enabled = False
            ledOpto1A.Enabled = False
            ledOpto4B.Enabled = False
            ledOpto3B.Enabled = False
            ledOpto2B.Enabled = False
            ledOpto1B.Enabled = False
            ledOpto4C.Enabled = False
            ledOpto3C.Enabled = False
            ledOpto2C.Enabled = False
            ledOpto1C.Enabled = False
            ledTTLIn2A.Enabled = False
            ledTTLIn1A.Enabled = False
            ledTTLIn2B.Enabled = False
            ledTTLIn1B.Enabled = False
            ledTTLIn2C.Enabled = False
            ledTTLIn1C.Enabled = False
            ledMic2A.Enabled = False
            ledMic1A.Enabled = False
            ledMic2B.Enabled = False
            ledMic1B.Enabled = False
            ledMic2C.Enabled = False
            ledMic1C.Enabled = False
            ledASC4.Enabled = False
            ledASC3.Enabled = False
            ledASC2.Enabled = False
            ledASC1.Enabled = False
            ledTTL2.Enabled = False
            ledTTL1.Enabled = False
            ledAud2.Enabled = False
            ledAud1.Enabled = False
            ledTTLe8A.Enabled = False
            ledTTLe7A.Enabled = False
            ledTTLe6A.Enabled = False
            ledTTLe5A.Enabled = False
            ledTTLe4A.Enabled = False
            ledTTLe3A.Enabled = False
            ledTTLe2A.Enabled = False
            ledTTLe1A.Enabled = False
            ledTTLe8B.Enabled = False
            ledTTLe7B.Enabled = False
            ledTTLe6B.Enabled = False
            ledTTLe5B.Enabled = False
            ledTTLe4B.Enabled = False
            ledTTLe3B.Enabled = False
            ledTTLe2B.Enabled = False
            ledTTLe1B.Enabled = False
            ledTTLe8C.Enabled = False
            ledTTLe7C.Enabled = False
            ledTTLe6C.Enabled = False
            ledTTLe5C.Enabled = False
            ledTTLe4C.Enabled = False
            ledTTLe3C.Enabled = False
            ledTTLe2C.Enabled = False
            ledTTLe1C.Enabled = False
            ledTTLeOut8.Enabled = False
            ledTTLeOut7.Enabled = False
            ledTTLeOut6.Enabled = False
            ledTTLeOut5.Enabled = False
            ledTTLeOut4.Enabled = False
            ledTTLeOut3.Enabled = False
            ledTTLeOut2.Enabled = False
            ledTTLeOut1.Enabled = False
            ToolStrip.Enabled = False
            MenuStrip.Enabled = False
            chkIndividualLine.Enabled = False
            numRT.Enabled = False
            numRTDuration.Enabled = False
            cmdDone.Enabled = False
            ' With booDoneEnabled False, closing the form during programming takes the branch in
            ' FormClosed that shows frmRotaryEncoder.
            booDoneEnabled = False

            ' Converts the run length from seconds to microseconds. For example, 30 seconds gives
            ' 30 × 1,000,000 = 30,000,000, which is sent after TIML below.
            lngTimeLimitInuS = numRunTimeInSecs.Value * 1000000

            'Program BBTK

            'Prepare BBTK
            comPort.Write("PDCE" & vbLf)
            ' The first echo line uses = rather than &=, so rtbReceived is cleared at the start of
            ' every programming pass and then grows with each command.
            rtbReceived.Text = "PDCE" & vbNewLine

            'Set Up Device Selection Type
            If chkIndividualLine.Checked = True Then
                'Send Individual Line
                comPort.Write("STYP" & vbLf)
                rtbReceived.Text &= "STYP" & vbNewLine
                comPort.Write("INDI" & vbLf)
                rtbReceived.Text &= "INDI" & vbNewLine
            Else
                'Send Patterns
                comPort.Write("STYP" & vbLf)
                rtbReceived.Text &= "STYP" & vbNewLine
                comPort.Write("PATT" & vbLf)
                rtbReceived.Text &= "PATT" & vbNewLine
            End If

            Wait(100)

            'Program Time in Microseconds
            comPort.Write("TIML" & vbLf)
            rtbReceived.Text &= "TIML" & vbNewLine

            ' Concatenating with "" turns the number into decimal text, so 30 seconds goes over
            ' the wire as "30000000" followed by a line feed.
            comPort.Write("" & lngTimeLimitInuS & vbLf)
            rtbReceived.Text &= lngTimeLimitInuS & vbNewLine

            'Set Up Patterns

            'To ensure no one uses an InitialPattern (value = 0s) whilst the BBTK is running the Initial pattern value is to put a 9 in the first column.
            'The mother and daughter cards do not know if the number is a 9 or a 10 anyway so there should not be any problems with this arrangement.

            If txtInPortValueA.Text = "00000000000000000000" Then txtInPortValueA.Text = "99999999999999999999"
            If txtInPortValueB.Text = "00000000000000000000" Then txtInPortValueB.Text = "99999999999999999999"
            If txtInPortValueC.Text = "00000000000000000000" Then txtInPortValueC.Text = "99999999999999999999"

            Dim strMessage As String

            'Send Message (Time in Seconds)

            strMessage = ""

            strMessage &= txtInPortValueA.Text & ","
            strMessage &= txtInPortValueB.Text & ","
            strMessage &= txtInPortValueC.Text & ","
            strMessage &= numRT.Value & ","
            strMessage &= txtOutPortValue.Text & ","
            strMessage &= numRTDuration.Value

            Wait(20)

            'Send Message (Time in Microseconds)

            strMessage = ""

            ' Line layout: A,B,C,RT×1000,Out,RTDuration×1000. For example, RT 250 and duration 10
            ' give "A,B,C,250000,Out,10000", where each letter is the matching text box content.
            strMessage &= txtInPortValueA.Text & ","
            strMessage &= txtInPortValueB.Text & ","
            strMessage &= txtInPortValueC.Text & ","
            strMessage &= numRT.Value * 1000 & ","
            strMessage &= txtOutPortValue.Text & ","
            strMessage &= numRTDuration.Value * 1000

            Wait(20)

            'Send Message
            comPort.Write(strMessage & vbLf)

            rtbReceived.Text &= strMessage & vbNewLine

            'Perform Conversion Checks
            comPort.Write("PCCR" & vbLf)
            rtbReceived.Text &= "PCCR" & vbNewLine

            ' The controls below, including cmdStart, are re-enabled only after this Wait returns,
            ' so a run cannot be started until the whole sequence has been written.
            Wait(2000)

            ' This is the only place in the file that sets cmdStart to True, so a run is reachable
            ' only after a programming pass completes.
            cmdStart.Enabled = True
            Me.Cursor = Cursors.Default
            cmdProgramJALROTEC.Enabled = True
            ledKeyPad4A.Enabled = True
            ledKeyPad3A.Enabled = True
            ledKeyPad2A.Enabled = True
            ledKeyPad1A.Enabled = True
            ledKeyPad4B.Enabled = True
            ledKeyPad3B.Enabled = True
            ledKeyPad2B.Enabled = True
            ledKeyPad1B.Enabled = True
            ledKeyPad4C.Enabled = True
            ledKeyPad3C.Enabled = True
            ledKeyPad2C.Enabled = True
            ledKeyPad1C.Enabled = True
            ledOpto4A.Enabled = True
            ledOpto3A.Enabled = True
            ledOpto2A.Enabled = True
            ledOpto1A.Enabled = True
            ledOpto4B.Enabled = True
            ledOpto3B.Enabled = True
            ledOpto2B.Enabled = True
            ledOpto1B.Enabled = True
            ledOpto4C.Enabled = True
            ledOpto3C.Enabled = True
            ledOpto2C.Enabled = True
            ledOpto1C.Enabled = True
            ledTTLIn2A.Enabled = True
            ledTTLIn1A.Enabled = True
            ledTTLIn2B.Enabled = True
            ledTTLIn1B.Enabled = True
            ledTTLIn2C.Enabled = True
            ledTTLIn1C.Enabled = True
            ledMic2A.Enabled = True
            ledMic1A.Enabled = True
            ledMic2B.Enabled = True
            ledMic1B.Enabled = True
            ledMic2C.Enabled = True
            ledMic1C.Enabled = True
            ledASC4.Enabled = True
            ledASC3.Enabled = True
            ledASC2.Enabled = True
            ledASC1.Enabled = True
            ledTTL2.Enabled = True
            ledTTL1.Enabled = True
            ledAud2.Enabled = True
            ledAud1.Enabled = True
            ledTTLe8A.Enabled = True
            ledTTLe7A.Enabled = True
            ledTTLe6A.Enabled = True
            ledTTLe5A.Enabled = True
            ledTTLe4A.Enabled = True
            ledTTLe3A.Enabled = True
            ledTTLe2A.Enabled = True
            ledTTLe1A.Enabled = True
            ledTTLe8B.Enabled = True
            ledTTLe7B.Enabled = True
            ledTTLe6B.Enabled = True
            ledTTLe5B.Enabled = True
            ledTTLe4B.Enabled = True
            ledTTLe3B.Enabled = True
            ledTTLe2B.Enabled = True
            ledTTLe1B.Enabled = True
            ledTTLe8C.Enabled = True
            ledTTLe7C.Enabled = True
            ledTTLe6C.Enabled = True
            ledTTLe5C.Enabled = True
            ledTTLe4C.Enabled = True
            ledTTLe3C.Enabled = True
            ledTTLe2C.Enabled = True
            ledTTLe1C.Enabled = True
            ledTTLeOut8.Enabled = True
            ledTTLeOut7.Enabled = True
            ledTTLeOut6.Enabled = True
            ledTTLeOut5.Enabled = True
            ledTTLeOut4.Enabled = True
            ledTTLeOut3.Enabled = True
            ledTTLeOut2.Enabled = True
            ledTTLeOut1.Enabled = True
            ToolStrip.Enabled = True
            MenuStrip.Enabled = True
            chkIndividualLine.Enabled = True
            numRT.Enabled = True
            numRTDuration.Enabled = True
            cmdDone.Enabled = True
            ' From here until a run starts, closing the form skips reopening frmRotaryEncoder.
            booDoneEnabled = True

            tooStatus.Text = "Ready"
            tooStatus.Invalidate()
            ' Repaints the Ready status at once, as at the start of the handler.
            Application.DoEvents()

        End If

    End Sub

    ''' <summary>
    ''' Starts a run on a device already programmed by the handler above, by sending RUSE once; this
    ''' handler sends nothing else.
    ''' </summary>
    Private Sub cmdStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStart.Click

        If booCOMPortOrJALROTECConnected = True Then

            ' Resets the run counters and clears the programming echo, so rtbReceived shows only
            ' this run's traffic.
            intRunTime = 0
            rtbReceived.Text = ""
            intCommandCount = 0

            'Disable buttons during run cycle
            cmdStart.Enabled = False
            cmdDone.Enabled = False
            cmdProgramJALROTEC.Enabled = False
            cmdGenerate.Enabled = False
            cmdAbort.Enabled = True
            cmdShowASG.Enabled = False
            ' AppStarting shows a busy pointer that still allows clicks, so cmdAbort remains
            ' usable while the run goes on.
            Me.Cursor = Cursors.AppStarting
            ledKeyPad4A.Enabled = False
            ledKeyPad3A.Enabled = False
            ledKeyPad2A.Enabled = False
            ledKeyPad1A.Enabled = False
            ledKeyPad4B.Enabled = False
            ledKeyPad3B.Enabled = False
            ledKeyPad2B.Enabled = False
            ledKeyPad1B.Enabled = False
            ledKeyPad4C.Enabled = False
            ledKeyPad3C.Enabled = False
            ledKeyPad2C.Enabled = False
            ledKeyPad1C.Enabled = False
            ledOpto4A.Enabled = False
            ledOpto3A.Enabled = False
            ledOpto2A.Enabled = False
            ledOpto1A.Enabled = False
            ledOpto4B.Enabled = False
            ledOpto3B.Enabled = False
            ledOpto2B.Enabled = False
            ledOpto1B.Enabled = False
            ledOpto4C.Enabled = False
            ledOpto3C.Enabled = False
            ledOpto2C.Enabled = False
            ledOpto1C.Enabled = False
            ledTTLIn2A.Enabled = False
            ledTTLIn1A.Enabled = False
            ledTTLIn2B.Enabled = False
            ledTTLIn1B.Enabled = False
            ledTTLIn2C.Enabled = False
            ledTTLIn1C.Enabled = False
            ledMic2A.Enabled = False
            ledMic1A.Enabled = False
            ledMic2B.Enabled = False
            ledMic1B.Enabled = False
            ledMic2C.Enabled = False
            ledMic1C.Enabled = False
            ledASC4.Enabled = False
            ledASC3.Enabled = False
            ledASC2.Enabled = False
            ledASC1.Enabled = False
            ledTTL2.Enabled = False
            ledTTL1.Enabled = False
            ledAud2.Enabled = False
            ledAud1.Enabled = False
            ledTTLe8A.Enabled = False
            ledTTLe7A.Enabled = False
            ledTTLe6A.Enabled = False
            ledTTLe5A.Enabled = False
            ledTTLe4A.Enabled = False
            ledTTLe3A.Enabled = False
            ledTTLe2A.Enabled = False
            ledTTLe1A.Enabled = False
            ledTTLe8B.Enabled = False
            ledTTLe7B.Enabled = False
            ledTTLe6B.Enabled = False
            ledTTLe5B.Enabled = False
            ledTTLe4B.Enabled = False
            ledTTLe3B.Enabled = False
            ledTTLe2B.Enabled = False
            ledTTLe1B.Enabled = False
            ledTTLe8C.Enabled = False
            ledTTLe7C.Enabled = False
            ledTTLe6C.Enabled = False
            ledTTLe5C.Enabled = False
            ledTTLe4C.Enabled = False
            ledTTLe3C.Enabled = False
            ledTTLe2C.Enabled = False
            ledTTLe1C.Enabled = False
            ledTTLeOut8.Enabled = False
            ledTTLeOut7.Enabled = False
            ledTTLeOut6.Enabled = False
            ledTTLeOut5.Enabled = False
            ledTTLeOut4.Enabled = False
            ledTTLeOut3.Enabled = False
            ledTTLeOut2.Enabled = False
            ledTTLeOut1.Enabled = False
            ToolStrip.Enabled = False
            MenuStrip.Enabled = False
            chkIndividualLine.Enabled = False
            numRT.Enabled = False
            numRTDuration.Enabled = False
            cmdDone.Enabled = False
            ' Because booDoneEnabled is False here, aborting a run while connected takes the
            ' FormClosed path that shows frmRotaryEncoder.
            booDoneEnabled = False

            ' The progress bar maximum is in seconds and comes from the same numRunTimeInSecs used
            ' for TIML. For example, a 30-second run gives a maximum of 30.
            prgRunTime.Maximum = numRunTimeInSecs.Value

            'Commence Cycling
            rtbReceived.Text &= "RUSE" & vbNewLine
            comPort.Write("RUSE" & vbLf)

            tooStatus.Text = "Generating"
            tooStatus.Invalidate()
            ' Status changes to Generating only after RUSE has been written above.
            Application.DoEvents()

        End If

    End Sub

    Private Sub cmdAbort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAbort.Click
        ' Closing hands control to FormClosed, which decides from booDoneEnabled whether to show
        ' frmRotaryEncoder and then disposes the form.
        Me.Close()
    End Sub

    Private Sub cmdDone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDone.Click
        ' Done is enabled only at the end of programming, when booDoneEnabled is True, so closing
        ' from here does not show frmRotaryEncoder.
        Me.Close()
    End Sub

    Private Sub ledTTLeOut1_StateChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles ledTTLeOut1.StateChanged
        ' Each StateChanged handler below passes no arguments, so CheckLEDs runs the same way
        ' whichever LED changed. The LEDs are disabled during programming and runs, so user clicks
        ' cannot reach these handlers then.
        CheckLEDs()
    End Sub

    Private Sub ledTTLeOut2_StateChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles ledTTLeOut2.StateChanged
        CheckLEDs()
    End Sub

    Private Sub ledTTLeOut3_StateChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles ledTTLeOut3.StateChanged
        CheckLEDs()
    End Sub

    Private Sub ledTTLeOut4_StateChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles ledTTLeOut4.StateChanged
        CheckLEDs()
    End Sub

    Private Sub ledTTLeOut5_StateChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles ledTTLeOut5.StateChanged
        CheckLEDs()
    End Sub

    ''' <summary>
    ''' The group A input LEDs 1 to 8 use the same single call, as do groups B and C below.
    ''' </summary>
    Private Sub ledTTLe1A_StateChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles ledTTLe1A.StateChanged
        CheckLEDs()
    End Sub

    Private Sub ledTTLe2A_StateChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles ledTTLe2A.StateChanged
        CheckLEDs()
    End Sub

    Private Sub ledTTLe3A_StateChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles ledTTLe3A.StateChanged
        CheckLEDs()
    End Sub

    Private Sub ledTTLe4A_StateChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles ledTTLe4A.StateChanged
        CheckLEDs()
    End Sub

    Private Sub ledTTLe5A_StateChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles ledTTLe5A.StateChanged
        CheckLEDs()
    End Sub

    Private Sub ledTTLe6A_StateChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles ledTTLe6A.StateChanged
        CheckLEDs()
    End Sub

    Private Sub ledTTLe7A_StateChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles ledTTLe7A.StateChanged
        CheckLEDs()
    End Sub

    Private Sub ledTTLe8A_StateChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles ledTTLe8A.StateChanged
        CheckLEDs()
    End Sub

    Private Sub ledTTLe1B_StateChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles ledTTLe1B.StateChanged
        CheckLEDs()
    End Sub

    Private Sub ledTTLe2B_StateChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles ledTTLe2B.StateChanged
        CheckLEDs()
    End Sub

    Private Sub ledTTLe3B_StateChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles ledTTLe3B.StateChanged
        CheckLEDs()
    End Sub

    Private Sub ledTTLe4B_StateChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles ledTTLe4B.StateChanged
        CheckLEDs()
    End Sub

    Private Sub ledTTLe5B_StateChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles ledTTLe5B.StateChanged
        CheckLEDs()
    End Sub

    Private Sub ledTTLe6B_StateChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles ledTTLe6B.StateChanged
        CheckLEDs()
    End Sub

    Private Sub ledTTLe7B_StateChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles ledTTLe7B.StateChanged
        CheckLEDs()
    End Sub

    Private Sub ledTTLe8B_StateChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles ledTTLe8B.StateChanged
        CheckLEDs()
    End Sub

    ''' <summary>
    ''' Group C ends the region; like the others, each handler only forwards to CheckLEDs.
    ''' </summary>
    Private Sub ledTTLe1C_StateChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles ledTTLe1C.StateChanged
        CheckLEDs()
    End Sub

    Private Sub ledTTLe2C_StateChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles ledTTLe2C.StateChanged
        CheckLEDs()
    End Sub

    Private Sub ledTTLe3C_StateChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles ledTTLe3C.StateChanged
        CheckLEDs()
    End Sub

    Private Sub ledTTLe4C_StateChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles ledTTLe4C.StateChanged
        CheckLEDs()
    End Sub

    Private Sub ledTTLe5C_StateChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles ledTTLe5C.StateChanged
        CheckLEDs()
    End Sub

    Private Sub ledTTLe6C_StateChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles ledTTLe6C.StateChanged
        CheckLEDs()
    End Sub

    Private Sub ledTTLe7C_StateChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles ledTTLe7C.StateChanged
        CheckLEDs()
    End Sub

    Private Sub ledTTLe8C_StateChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles ledTTLe8C.StateChanged
        CheckLEDs()
    End Sub

#End Region


End Class
