' Drives a serial-attached device from this form and echoes its replies. Load opens the port,
' Program sends a fixed command sequence with the port values and timing, and Start sends the run
' command. Incoming bytes go from comPort_DataReceived to ReceivedText on the UI thread, where
' they are buffered and split on ';'. SDAT and EDAT set the status text, and the segments counted
' after a reset fill two labels. booDoneEnabled is shared by the button handlers and the closing
' events, and it decides whether closing pulses a break, closes the port and then shows
' frmRotaryEncoder.
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports System.Math
Imports System.Convert
Partial Public Class frmDSResponseEcho
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' DataReceived is raised on a secondary thread, not the UI thread. ReadExisting returns
    ''' whatever has arrived so far, so one chunk can hold part of a segment or several segments.
    ''' </summary>
    Private Sub comPort_DataReceived(sender As Object, e As System.IO.Ports.SerialDataReceivedEventArgs) Handles comPort.DataReceived
        ReceivedText(comPort.ReadExisting())
    End Sub
    ''' <summary>
    ''' All buffer and counter state is changed only on the UI thread, because the serial thread
    ''' hands every chunk over through BeginInvoke.
    ''' </summary>
    Private Sub ReceivedText(ByVal [text] As String) ' This method demonstrates a pattern for making thread-safe calls on a Windows Forms control. 
        ' If the calling thread is different than the thread that created the TextBox control, this method creates a SetTextCallback and calls itself using the BeginInvoke method. 
        ' If the calling thread is the same as the thread that created the TextBox control, the Text property is set directly. 
        If rtbReceived.InvokeRequired Then
            Dim x As New SetTextCallback(AddressOf ReceivedText)
            ' BeginInvoke queues this chunk for the UI thread in arrival order; the serial event
            ' thread does not wait for it to be appended and parsed.
            Me.BeginInvoke(x, New Object() {(text)})
        Else
            ' The raw chunk is logged before parsing, so the log shows header characters and ';'
            ' delimiters as received.
            rtbReceived.Text &= [text]

            strBuffer = strBuffer & [text]
            ' InStr is 1-based and returns 0 when no ';' has arrived yet, so an incomplete segment
            ' stays in strBuffer until a later chunk completes it.
            intStopCharPos = InStr(strBuffer, ";") ' Search for the stop character

            Do While intStopCharPos <> 0 ' We have a full segment of data terminated with the stop character, so dump the complete input into the data input buffer
                ' For example, buffer "#12;" has the stop at 4, so Mid from position 2 with length
                ' 2 gives "12". The leading header character and the ';' are both dropped.
                strLastARMData = Trim(Mid(strBuffer, 2, intStopCharPos - 2)) ' Get rid of header byte then read the data. Note we stop peeking (-2) the second to last byte before stopcharpos since stopcharpos is just a delimeter    
                ' Every complete segment is counted here, including the SDAT and EDAT markers.
                intUploadCounter = intUploadCounter + 1
                ' The reset happens before the count check below, so the SDAT segment itself takes
                ' count 1. The next two segments then go to the two labels.
                If strLastARMData = "SDAT" Then
                    tooStatus.Text = "Uploading data"
                    intCommandCount = 0
                End If
                If strLastARMData = "EDAT" Then tooStatus.Text = "Ready"
                ' Worked sequence: SDAT gives 1, "5" gives 2 and is shown as events detected,
                ' "120" gives 3 and is shown as capture runtime, and the next segment gives 4.
                ' Later segments change no labels until SDAT or Start resets the count.
                If intCommandCount < 4 Then
                    intCommandCount = intCommandCount + 1
                    If intCommandCount = 1 Then
                    End If
                    If intCommandCount = 2 Then
                        lblEventsDetected.Text = strLastARMData
                        lblEventsDetected.Invalidate()
                    End If
                    If intCommandCount = 3 Then
                        lblCaptureRuntime.Text = strLastARMData
                        lblCaptureRuntime.Invalidate()
                    End If
                End If
                ' Keep only the text after the ';' for the next segment. For example, buffer
                ' "#12;#3" with the stop at 4 leaves Right(buffer, 6 - 4) = "#3". The search is then
                ' repeated, so every complete segment in the same read is handled in this call.
                strBuffer = Microsoft.VisualBasic.Right(strBuffer, Microsoft.VisualBasic.Len(strBuffer) - intStopCharPos)
                intStopCharPos = InStr(strBuffer, ";")
            Loop
        End If
    End Sub

    ''' <summary>
    ''' FormClosed runs after FormClosing, which has already closed the port in this same case.
    ''' Showing frmRotaryEncoder modally here means Dispose runs only after that dialog is
    ''' dismissed.
    ''' </summary>
    Private Sub frmDSResponseEcho_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If booDoneEnabled = False Then
            If booCOMPortOrJALROTECConnected Then
                frmRotaryEncoder.ShowDialog()
            End If
        End If
        Call Dispose()
    End Sub
    ''' <summary>
    ''' The form is hidden first, so it disappears before the module buttons are re-enabled and the
    ''' port is shut. The break state is set and then cleared just before Close, and only when the
    ''' run was not ended through a done-enabled state.
    ''' </summary>
    Private Sub frmDSResponseEcho_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Cursor = Cursors.Default
        Me.Hide()
        Call EnableModuleButtons()
        If booDoneEnabled = False Then
            If booCOMPortOrJALROTECConnected Then
                comPort.BreakState = True
                comPort.BreakState = False
                comPort.Close()
            End If
        End If
    End Sub
    Private Sub frmDSResponseEcho_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' All of Ctrl, Shift and Alt must be held with D. KeyPreview, set in Load, lets the form
        ' see this key even when a child control has focus.
        If e.Control And e.Shift And e.Alt Then
            If e.KeyCode = Keys.D Then
                If Me.Width = 1280 Then
                    Me.Width = 994
                    ' The form is re-centred in the working area. For example, a width of 1920
                    ' with the form at 994 gives Left = (1920 - 994) / 2 = 463.
                    Me.Left = (Screen.PrimaryScreen.WorkingArea.Width - Me.Width) / 2
                    Me.Top = (Screen.PrimaryScreen.WorkingArea.Height - Me.Height) / 2
                Else
                    Me.Width = 1280
                    Me.Left = (Screen.PrimaryScreen.WorkingArea.Width - Me.Width) / 2
                    Me.Top = (Screen.PrimaryScreen.WorkingArea.Height - Me.Height) / 2
                End If

            End If
        End If
    End Sub

    Private Sub frmDSResponseEcho_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Without KeyPreview, key presses go only to the focused control and the hidden width
        ' toggle would not fire.
        Me.KeyPreview = True
        ' The column order here must match the order of the values in the row arrays added by
        ' cmdGenerate_Click.
        sprDSCAR.Columns.Add("Port Trigger", "Port Trigger")
        sprDSCAR.Columns.Add("RT", "RT")
        sprDSCAR.Columns.Add("Port Out", "Port Out")
        sprDSCAR.Columns.Add("RT Duration", "RT Duration")
        sprDSCAR.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        sprDSCAR.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        sprDSCAR.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        sprDSCAR.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        sprDSCAR.Columns(0).Width = 125
        sprDSCAR.Columns(1).Width = 125
        sprDSCAR.Columns(2).Width = 125
        sprDSCAR.Columns(3).Width = 125

        ' Redirect radio/BT to USB Virtual COM port
        If booCOMPortOrJALROTECConnected Then
            ' The port is set to 8 data bits, no parity and one stop bit. The baud rate comes from
            ' the string strBaudRate through implicit conversion, so a non-numeric value fails
            ' here before Open.
            comPort.PortName = strCOMPort
            comPort.BaudRate = strBaudRate
            comPort.Parity = System.IO.Ports.Parity.None
            comPort.StopBits = System.IO.Ports.StopBits.One
            comPort.DataBits = 8
            ' A threshold of 1 raises DataReceived as soon as any byte is waiting, so replies are
            ' echoed with little delay.
            comPort.ReceivedBytesThreshold = 1
            comPort.Open()
            ' Leftover bytes in both directions are dropped right after opening, so the first
            ' parsed segment starts from fresh device output.
            comPort.BaseStream.Flush()
            comPort.DiscardInBuffer()
            comPort.DiscardOutBuffer()
        End If
    End Sub

    Private Sub cmdProgramJALROTEC_Click(sender As System.Object, e As System.EventArgs) Handles cmdProgramJALROTEC.Click
        Dim strCommandToSend As String
        ' When all three port values are still all zeros, the handler returns before sending
        ' anything or changing any control.
        If txtInPortValueA.Text = "000000000000" And txtInPortValueB.Text = "000000000000" And txtInPortValueC.Text = "000000000000" Then
            Exit Sub
        End If
        If booCOMPortOrJALROTECConnected Then

            tooStatus.Text = "Programming JALROTEC"
            tooStatus.Invalidate()
            ' DoEvents lets the status text repaint before the UI thread blocks in the writes and
            ' waits below.
            Application.DoEvents()
            Me.Cursor = Cursors.WaitCursor
            rtfInstructions.Cursor = Cursors.WaitCursor
            cmdStart.Enabled = False
            cmdDone.Enabled = False
            booDoneEnabled = False
            cmdProgramJALROTEC.Enabled = False
            cmdGenerate.Enabled = False
            cmdAbort.Enabled = False
            cmdShowASG.Enabled = False
            ledKeyPad4A.Enabled = False : ledKeyPad3A.Enabled = False : ledKeyPad2A.Enabled = False : ledKeyPad1A.Enabled = False
            ledKeyPad4B.Enabled = False : ledKeyPad3B.Enabled = False : ledKeyPad2B.Enabled = False : ledKeyPad1B.Enabled = False
            ledKeyPad4C.Enabled = False : ledKeyPad3C.Enabled = False : ledKeyPad2C.Enabled = False : ledKeyPad1C.Enabled = False
            ledOpto4A.Enabled = False : ledOpto3A.Enabled = False : ledOpto2A.Enabled = False : ledOpto1A.Enabled = False
            ledOpto4B.Enabled = False : ledOpto3B.Enabled = False : ledOpto2B.Enabled = False : ledOpto1B.Enabled = False
            ledOpto4C.Enabled = False : ledOpto3C.Enabled = False : ledOpto2C.Enabled = False : ledOpto1C.Enabled = False
            ledTTLIn2A.Enabled = False : ledTTLIn1A.Enabled = False
            ledTTLIn2B.Enabled = False : ledTTLIn1B.Enabled = False
            ledTTLIn2C.Enabled = False : ledTTLIn1C.Enabled = False
            ledMic2A.Enabled = False : ledMic1A.Enabled = False
            ledMic2B.Enabled = False : ledMic1B.Enabled = False
            ledMic2C.Enabled = False : ledMic1C.Enabled = False
            ledASC4.Enabled = False : ledASC3.Enabled = False : ledASC2.Enabled = False : ledASC1.Enabled = False
            ledTTL2.Enabled = False : ledTTL1.Enabled = False
            ledAud2.Enabled = False : ledAud1.Enabled = False
            ToolStrip.Enabled = False
            MenuStrip.Enabled = False
            chkIndividualLine.Enabled = False
            numRT.Enabled = False
            numRTDuration.Enabled = False

            ' The run time is converted from seconds to microseconds. For example, 30 seconds
            ' gives 30000000, which is sent after TIML.
            lngTimeLimitInuS = numRunTimeInSecs.Value * 1000000

            ' Every command ends with a line feed. The log is reset here with = rather than
            ' appended, so it starts with this programming sequence.
            comPort.Write("PDCR" & Chr(10))
            rtbReceived.Text = "PDCR" & vbNewLine
            ' STYP is always sent, followed by INDI when the checkbox is ticked and PATT
            ' otherwise.
            If chkIndividualLine.Checked = True Then
                ' Individual Range; continiousrange
                comPort.Write("STYP" & Chr(10))
                rtbReceived.Text &= "STYP" & vbNewLine
                comPort.Write("INDI" & Chr(10))
                rtbReceived.Text &= "INDI" & vbNewLine
            Else
                ' Individual Range; continiousrange
                comPort.Write("STYP" & Chr(10))
                rtbReceived.Text &= "STYP" & vbNewLine
                comPort.Write("PATT" & Chr(10))
                rtbReceived.Text &= "PATT" & vbNewLine
            End If
            Wait(100)

            comPort.Write("TIML" & Chr(10))
            rtbReceived.Text &= "TIML" & vbNewLine
            comPort.Write("" & lngTimeLimitInuS & Chr(10))
            rtbReceived.Text &= lngTimeLimitInuS & vbNewLine

            ' The substitution is written back into the text boxes themselves. The padded values
            ' therefore remain visible and are used by later programming and by cmdGenerate_Click.
            If txtInPortValueA.Text = "000000000000" Then txtInPortValueA.Text = "999999999999" ' Event A is disabled so pad base port in each event with "don't care" value
            If txtInPortValueB.Text = "000000000000" Then txtInPortValueB.Text = "999999999999" ' Event B is disabled so pad base port in each event with "don't care" value
            If txtInPortValueC.Text = "000000000000" Then txtInPortValueC.Text = "999999999999" ' Event C is disabled so pad base port in each event with "don't care" value

            strCommandToSend = ""
            strCommandToSend &= txtInPortValueA.Text & ","
            strCommandToSend &= txtInPortValueB.Text & ","
            strCommandToSend &= txtInPortValueC.Text & ","
            strCommandToSend &= numRT.Value & ","
            strCommandToSend &= txtOutPortValue.Text & ","
            strCommandToSend &= numRTDuration.Value
            Wait(20)
          
            strCommandToSend = ""
            strCommandToSend &= txtInPortValueA.Text & ","
            strCommandToSend &= txtInPortValueB.Text & ","
            strCommandToSend &= txtInPortValueC.Text & ","
            strCommandToSend &= numRT.Value * 1000 & ","
            strCommandToSend &= txtOutPortValue.Text & ","
            strCommandToSend &= numRTDuration.Value * 1000
            Wait(20)
          
            ' Sent as six comma-separated fields: port A, port B, port C, RT, output port, RT
            ' duration, the times in microseconds as the Elite form sends them. For example:
            ' "999999999999,000000000001,999999999999,50000,00000010,20000".
            comPort.Write(strCommandToSend & Chr(10))
            rtbReceived.Text &= strCommandToSend & vbNewLine
          
            ' PCCR is sent only after the time limit and the data line.
            comPort.Write("PCCR" & Chr(10))
            rtbReceived.Text &= "PCCR" & vbNewLine
            Wait(2000) ' Allow time for JALROTEC to program itself - the uC on JALROTEC hangs during this process
  
            Me.Cursor = Cursors.Default
            rtfInstructions.Cursor = Cursors.Default
            cmdStart.Enabled = True
            cmdDone.Enabled = True
            ' Setting booDoneEnabled to True means a later close leaves the port open and skips
            ' frmRotaryEncoder. cmdAbort is not re-enabled here, so it stays disabled until Start
            ' enables it.
            booDoneEnabled = True
            cmdProgramJALROTEC.Enabled = True
            cmdGenerate.Enabled = True
            cmdShowASG.Enabled = True
            ledKeyPad4A.Enabled = True : ledKeyPad3A.Enabled = True : ledKeyPad2A.Enabled = True : ledKeyPad1A.Enabled = True
            ledKeyPad4B.Enabled = True : ledKeyPad3B.Enabled = True : ledKeyPad2B.Enabled = True : ledKeyPad1B.Enabled = True
            ledKeyPad4C.Enabled = True : ledKeyPad3C.Enabled = True : ledKeyPad2C.Enabled = True : ledKeyPad1C.Enabled = True
            ledOpto4A.Enabled = True : ledOpto3A.Enabled = True : ledOpto2A.Enabled = True : ledOpto1A.Enabled = True
            ledOpto4B.Enabled = True : ledOpto3B.Enabled = True : ledOpto2B.Enabled = True : ledOpto1B.Enabled = True
            ledOpto4C.Enabled = True : ledOpto3C.Enabled = True : ledOpto2C.Enabled = True : ledOpto1C.Enabled = True
            ledTTLIn2A.Enabled = True : ledTTLIn1A.Enabled = True
            ledTTLIn2B.Enabled = True : ledTTLIn1B.Enabled = True
            ledTTLIn2C.Enabled = True : ledTTLIn1C.Enabled = True
            ledMic2A.Enabled = True : ledMic1A.Enabled = True
            ledMic2B.Enabled = True : ledMic1B.Enabled = True
            ledMic2C.Enabled = True : ledMic1C.Enabled = True
            ledASC4.Enabled = True : ledASC3.Enabled = True : ledASC2.Enabled = True : ledASC1.Enabled = True
            ledTTL2.Enabled = True : ledTTL1.Enabled = True
            ledAud2.Enabled = True : ledAud1.Enabled = True
            ToolStrip.Enabled = True
            MenuStrip.Enabled = True
            chkIndividualLine.Enabled = True
            numRT.Enabled = True
            numRTDuration.Enabled = True
            tooStatus.Text = "Running"
            tooStatus.Invalidate()
            Application.DoEvents()
        End If
    End Sub

    Private Sub cmdAbort_Click(sender As System.Object, e As System.EventArgs) Handles cmdAbort.Click
        Me.Close()
    End Sub

    Private Sub cmdStart_Click(sender As System.Object, e As System.EventArgs) Handles cmdStart.Click
        If booCOMPortOrJALROTECConnected Then
            ' The command count is reset so that the first segment received after RUSR takes count
            ' 1, as an SDAT marker would.
            intRunTime = 0
            rtbReceived.Text = ""
            intCommandCount = 0
            Me.Cursor = Cursors.AppStarting
            rtfInstructions.Cursor = Cursors.AppStarting
            cmdStart.Enabled = False
            cmdDone.Enabled = False
            booDoneEnabled = False
            cmdProgramJALROTEC.Enabled = False
            cmdGenerate.Enabled = False
            ' Abort is the only command button left enabled during a run. It closes the form
            ' through the same closing path as Done.
            cmdAbort.Enabled = True
            cmdShowASG.Enabled = False
            ledKeyPad4A.Enabled = False : ledKeyPad3A.Enabled = False : ledKeyPad2A.Enabled = False : ledKeyPad1A.Enabled = False
            ledKeyPad4B.Enabled = False : ledKeyPad3B.Enabled = False : ledKeyPad2B.Enabled = False : ledKeyPad1B.Enabled = False
            ledKeyPad4C.Enabled = False : ledKeyPad3C.Enabled = False : ledKeyPad2C.Enabled = False : ledKeyPad1C.Enabled = False
            ledOpto4A.Enabled = False : ledOpto3A.Enabled = False : ledOpto2A.Enabled = False : ledOpto1A.Enabled = False
            ledOpto4B.Enabled = False : ledOpto3B.Enabled = False : ledOpto2B.Enabled = False : ledOpto1B.Enabled = False
            ledOpto4C.Enabled = False : ledOpto3C.Enabled = False : ledOpto2C.Enabled = False : ledOpto1C.Enabled = False
            ledTTLIn2A.Enabled = False : ledTTLIn1A.Enabled = False
            ledTTLIn2B.Enabled = False : ledTTLIn1B.Enabled = False
            ledTTLIn2C.Enabled = False : ledTTLIn1C.Enabled = False
            ledMic2A.Enabled = False : ledMic1A.Enabled = False
            ledMic2B.Enabled = False : ledMic1B.Enabled = False
            ledMic2C.Enabled = False : ledMic1C.Enabled = False
            ledASC4.Enabled = False : ledASC3.Enabled = False : ledASC2.Enabled = False : ledASC1.Enabled = False
            ledTTL2.Enabled = False : ledTTL1.Enabled = False
            ledAud2.Enabled = False : ledAud1.Enabled = False
            ToolStrip.Enabled = False
            MenuStrip.Enabled = False
            chkIndividualLine.Enabled = False
            numRT.Enabled = False
            numRTDuration.Enabled = False

            ' The progress bar maximum is set in seconds, unlike the microsecond time limit sent
            ' during programming.
            prgRunTime.Maximum = numRunTimeInSecs.Value
            ' The log line is written before the port write, so the echo order matches the send
            ' order.
            rtbReceived.Text &= "RUSR" & vbNewLine
            comPort.Write("RUSR" & Chr(10))
            tooStatus.Text = "Running"
            tooStatus.Invalidate()
            Application.DoEvents()

        End If
    End Sub

    Private Sub cmdDone_Click(sender As System.Object, e As System.EventArgs) Handles cmdDone.Click
        Me.Close()
    End Sub

    Private Sub cmdGenerate_Click(sender As System.Object, e As System.EventArgs) Handles cmdGenerate.Click
        Dim intCounter As Integer
        Dim counter As Integer
        Dim lngCummulativeRT As Int64
        Dim lngPreviousCummulativeRT As Int64
        ' The rows are cleared first, so pressing the button again replaces the table instead of
        ' adding to it.
        sprDSCAR.Rows.Clear()
        ' With zero active events, the loop body never runs and the table stays empty. For
        ' example, 3 events with RT 50 and duration 20 give three identical rows holding port A,
        ' 50000, the output port and 20000.
        For intCounter = 1 To numNoOfActiveEvents.Value
            lngPreviousCummulativeRT = lngCummulativeRT
            lngCummulativeRT = lngPreviousCummulativeRT + (numRT.Value * 1000)
            sprDSCAR.Rows.Add(New Object() {txtInPortValueA.Text, numRT.Value * 1000, txtOutPortValue.Text, numRTDuration.Value * 1000})
            counter = counter + 1
            ' counter - 1 is the zero-based index of the row just added, so the row headers read
            ' "1", "2", "3" and so on.
            sprDSCAR.Rows((counter - 1)).HeaderCell.Value = "" & counter
        Next
        grpASG.Visible = False
    End Sub

    Private Sub cmdDebug_Click(sender As System.Object, e As System.EventArgs) Handles cmdDebug.Click
    End Sub

   
    ''' <summary>
    ''' Each LED state-change handler shown here does the same thing and forwards to CheckLEDs.
    ''' </summary>
    Private Sub ledTTL2_StateChanged(sender As Object, e As NationalInstruments.UI.ActionEventArgs) Handles ledTTL2.StateChanged
        CheckLEDs()
    End Sub

    Private Sub ledTTL1_StateChanged(sender As Object, e As NationalInstruments.UI.ActionEventArgs) Handles ledTTL1.StateChanged
        CheckLEDs()
    End Sub

    Private Sub ledAud2_StateChanged(sender As Object, e As NationalInstruments.UI.ActionEventArgs) Handles ledAud2.StateChanged
        CheckLEDs()
    End Sub

    Private Sub ledAud1_StateChanged(sender As Object, e As NationalInstruments.UI.ActionEventArgs) Handles ledAud1.StateChanged
        CheckLEDs()
    End Sub

  
    Private Sub ledASC4_StateChanged(sender As Object, e As NationalInstruments.UI.ActionEventArgs) Handles ledASC4.StateChanged
        CheckLEDs()
    End Sub

    Private Sub ledASC3_StateChanged(sender As Object, e As NationalInstruments.UI.ActionEventArgs) Handles ledASC3.StateChanged
        CheckLEDs()
    End Sub

    Private Sub ledASC2_StateChanged(sender As Object, e As NationalInstruments.UI.ActionEventArgs) Handles ledASC2.StateChanged
        CheckLEDs()
    End Sub

    Private Sub ledASC1_StateChanged(sender As Object, e As NationalInstruments.UI.ActionEventArgs) Handles ledASC1.StateChanged
        CheckLEDs()
    End Sub

End Class
