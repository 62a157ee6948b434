' Edits up to eight event-marking rows, each pairing a trigger input with a mark output. It saves
' and loads them as tab-separated files and sends them to the device over a serial port. Combo
' selections are turned into fixed-width bit strings in the grid sprEM, and saving and programming
' both read only that grid; loading turns the strings back into combo selections. Programming
' sends a command sequence and one line per row, Start sends the run command and locks the form,
' and closing after a run pulses a break and closes the port. Device output is moved onto the UI
' thread and added to a log.
Imports System.IO

Public Class frmEventMark

    ''' <summary>
    ''' Stays True until Start begins a run. Both close handlers test it: only after a run is the
    ''' break pulse sent, the port closed and frmRotaryEncoder shown.
    ''' </summary>
    Dim booDoneEnabled As Boolean = True
    ''' <summary>
    ''' Holds all text received from the device. ReceivedText appends each chunk on the UI thread,
    ''' and intBytesReceived mirrors its length. It starts as Nothing, which the &amp; in
    ''' ReceivedText treats as an empty string.
    ''' </summary>
    Dim strBuffer As String
    Dim intBytesReceived As Integer
    ''' <summary>
    ''' Time limit sent on its own line after the TIML command; cmdProgramJALROTEC sets it to 0 just
    ''' before sending it.
    ''' </summary>
    Dim lngTimeLimitInuS As Long

    ' This delegate enables asynchronous calls for setting
    ' the text property on a TextBox control.
    Delegate Sub SetTextCallback(ByVal [text] As String)

    ' The port to send the message input
    Private Sub comPort_DataReceived(ByVal sender As System.Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles comPort.DataReceived
        ' Runs on the serial port's worker thread, not the UI thread, so it must not touch
        ' controls directly. ReadExisting returns whatever characters are buffered at that moment,
        ' which may be part of a line or several lines.
        Dim strTemp As String
        ' Collect the characters received from the port
        strTemp = comPort.ReadExisting
        ' Hand the chunk to ReceivedText, which moves it onto the UI thread before any control or
        ' shared field is touched.
        ReceivedText(strTemp)
    End Sub

    ''' <summary>
    ''' For data from the port this runs twice per chunk: first on the port thread, where it only
    ''' queues itself, then on the UI thread, where the Else branch does the work. A call made on
    ''' the UI thread goes straight to the Else branch.
    ''' </summary>
    Private Sub ReceivedText(ByVal [text] As String)
        ' If Sub ReceivedText is on a different thread, us Invoke to marshal the call on the proper thread.
        If rtbReceived.InvokeRequired Then
            ' BeginInvoke queues the text for the UI thread without blocking the port thread; queued
            ' calls run in order, so chunks reach the buffer and the log in arrival order.
            Dim x As New SetTextCallback(AddressOf ReceivedText)
            BeginInvoke(x, New Object() {(text)})
        Else
            ' Accumulate the chunk: with chunks "AB" then "CD", strBuffer grows from "AB" to
            ' "ABCD" and intBytesReceived goes from 2 to 4.
            strBuffer = strBuffer & text
            intBytesReceived = strBuffer.Length
            ' cmdStart and cmdProgramJALROTEC also write this log directly on the same thread, so
            ' device replies and sent commands appear in the order they are applied.
            rtbReceived.Text = rtbReceived.Text + text
            ' code to scroll to bottom of the RTB after text added
            rtbReceived.Select(rtbReceived.TextLength, 0)
            rtbReceived.ScrollToCaret()
        End If
    End Sub

    ''' <summary>
    ''' Runs after FormClosing. The same two conditions as there decide whether frmRotaryEncoder is
    ''' shown modally, so it appears only once the break has been sent and the port closed.
    ''' </summary>
    Private Sub frmEventMark_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If booDoneEnabled = False Then
            If booCOMPortOrJALROTECConnected = True Then
                frmRotaryEncoder.ShowDialog()
            End If
        End If
        ' Release the form's resources.
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Runs before FormClosed whether the form is closed by Done, Abort or the window frame;
    ''' nothing here cancels the close. Hiding first keeps the form out of sight while the port is
    ''' shut down and while FormClosed shows its dialog.
    ''' </summary>
    Private Sub frmEventMark_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Reset the cursor
        Me.Cursor = Cursors.Default
        ' Hide the UI in the background
        Me.Hide()
        ' Enable the modules buttons on the UI form
        EnableModuleButtons()
        ' The run is ended on the wire and the port closed only after Start has been pressed with
        ' a device connected; closing without a run skips both.
        If booDoneEnabled = False Then
            If booCOMPortOrJALROTECConnected = True Then
                ' Set the CTS state to terminate message
                comPort.BreakState = True
                comPort.BreakState = False
                ' Close comes last because BreakState can only be changed while the port is open.
                comPort.Close()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The hidden shortcut Ctrl+Shift+Alt+D toggles the form between 994 and 1280 pixels wide,
    ''' centred on the primary screen's working area. It works whichever control has focus because
    ''' Load sets KeyPreview.
    ''' </summary>
    Private Sub frmEventMark_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.Control = True Then
            If e.Shift = True Then
                If e.Alt = True Then
                    If e.KeyCode = Keys.D Then
                        ' Any width other than exactly 1280, including one the user has resized
                        ' to, widens the form to 1280.
                        If Me.Width = 1280 Then
                            Me.Width = 994
                            ' Centring example: with a working area 1920 wide, (1920 - 994) / 2
                            ' gives 463 for Left. The / yields a Double, which is rounded when
                            ' stored back into the Integer property.
                            Me.Left = (Screen.PrimaryScreen.WorkingArea.Width - Me.Width) / 2
                            Me.Top = (Screen.PrimaryScreen.WorkingArea.Height - Me.Height) / 2
                        Else
                            Me.Width = 1280
                            Me.Left = (Screen.PrimaryScreen.WorkingArea.Width - Me.Width) / 2
                            Me.Top = (Screen.PrimaryScreen.WorkingArea.Height - Me.Height) / 2
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Fills all sixteen combo boxes with the same lists. Index 0 is a blank entry, so a combo's
    ''' SelectedIndex is also the 1-based bit position that CheckEvent and CheckMark set. The order
    ''' of the Add calls is therefore the bit order in the strings sent to the port. This runs once,
    ''' from Load, because items are only ever appended.
    ''' </summary>
    Private Sub Load_Combos()

        'first list box
        cboTrigger1.Items.Add("")
        cboMark1.Items.Add("")
        ' Base trigger list: Keypad 4 is index 1 and Mic 1 is index 12, so choosing Keypad 4 sets
        ' bit 1 of the 20-character event string.
        cboTrigger1.Items.Add("Keypad 4")
        cboTrigger1.Items.Add("Keypad 3")
        cboTrigger1.Items.Add("Keypad 2")
        cboTrigger1.Items.Add("Keypad 1")
        cboTrigger1.Items.Add("Opto 4")
        cboTrigger1.Items.Add("Opto 3")
        cboTrigger1.Items.Add("Opto 2")
        cboTrigger1.Items.Add("Opto 1")
        cboTrigger1.Items.Add("TTL in 2")
        cboTrigger1.Items.Add("TTL in 1")
        cboTrigger1.Items.Add("Mic 2")
        cboTrigger1.Items.Add("Mic 1")
        ' strJALROTECMode must be set before the form loads; the item lists are built once and are
        ' not rebuilt if the mode changes later.
        If strJALROTECMode = "BBTKv2ELITE" Then
            ' In BBTKv2ELITE mode the trigger list grows to indices 13 to 20, with TTLe in 8 at 13
            ' and TTLe in 1 at 20, which fills the 20-character event string; otherwise only the
            ' first 12 positions can be set.
            cboTrigger1.Items.Add("TTLe in 8")
            cboTrigger1.Items.Add("TTLe in 7")
            cboTrigger1.Items.Add("TTLe in 6")
            cboTrigger1.Items.Add("TTLe in 5")
            cboTrigger1.Items.Add("TTLe in 4")
            cboTrigger1.Items.Add("TTLe in 3")
            cboTrigger1.Items.Add("TTLe in 2")
            cboTrigger1.Items.Add("TTLe in 1")
        End If
        ' Base mark list: Act close 4 is index 1 through Sounder 1 at index 8, giving the first
        ' eight positions of the 16-character mark string.
        cboMark1.Items.Add("Act close 4")
        cboMark1.Items.Add("Act close 3")
        cboMark1.Items.Add("Act close 2")
        cboMark1.Items.Add("Act close 1")
        cboMark1.Items.Add("TTL out 2")
        cboMark1.Items.Add("TTL out 1")
        cboMark1.Items.Add("Sounder 2")
        cboMark1.Items.Add("Sounder 1")
        If strJALROTECMode = "BBTKv2ELITE" Then
            ' The "-" entry takes index 9, so the TTLe outputs run from index 10 (TTLe out 7) to
            ' 16 (TTLe out 1). CheckMark writes no "1" for index 9 in this mode.
            cboMark1.Items.Add("-")
            cboMark1.Items.Add("TTLe out 7")
            cboMark1.Items.Add("TTLe out 6")
            cboMark1.Items.Add("TTLe out 5")
            cboMark1.Items.Add("TTLe out 4")
            cboMark1.Items.Add("TTLe out 3")
            cboMark1.Items.Add("TTLe out 2")
            cboMark1.Items.Add("TTLe out 1")
        End If

        'Second list box
        cboTrigger2.Items.Add("")
        cboMark2.Items.Add("")
        ' Rows 2 to 8 repeat the same lists in the same order. A change to one list must be
        ' repeated in all eight, so every row maps the same indices to the same bits.
        cboTrigger2.Items.Add("Keypad 4")
        cboTrigger2.Items.Add("Keypad 3")
        cboTrigger2.Items.Add("Keypad 2")
        cboTrigger2.Items.Add("Keypad 1")
        cboTrigger2.Items.Add("Opto 4")
        cboTrigger2.Items.Add("Opto 3")
        cboTrigger2.Items.Add("Opto 2")
        cboTrigger2.Items.Add("Opto 1")
        cboTrigger2.Items.Add("TTL in 2")
        cboTrigger2.Items.Add("TTL in 1")
        cboTrigger2.Items.Add("Mic 2")
        cboTrigger2.Items.Add("Mic 1")
        If strJALROTECMode = "BBTKv2ELITE" Then
            cboTrigger2.Items.Add("TTLe in 8")
            cboTrigger2.Items.Add("TTLe in 7")
            cboTrigger2.Items.Add("TTLe in 6")
            cboTrigger2.Items.Add("TTLe in 5")
            cboTrigger2.Items.Add("TTLe in 4")
            cboTrigger2.Items.Add("TTLe in 3")
            cboTrigger2.Items.Add("TTLe in 2")
            cboTrigger2.Items.Add("TTLe in 1")
        End If
        cboMark2.Items.Add("Act close 4")
        cboMark2.Items.Add("Act close 3")
        cboMark2.Items.Add("Act close 2")
        cboMark2.Items.Add("Act close 1")
        cboMark2.Items.Add("TTL out 2")
        cboMark2.Items.Add("TTL out 1")
        cboMark2.Items.Add("Sounder 2")
        cboMark2.Items.Add("Sounder 1")
        If strJALROTECMode = "BBTKv2ELITE" Then
            cboMark2.Items.Add("-")
            cboMark2.Items.Add("TTLe out 7")
            cboMark2.Items.Add("TTLe out 6")
            cboMark2.Items.Add("TTLe out 5")
            cboMark2.Items.Add("TTLe out 4")
            cboMark2.Items.Add("TTLe out 3")
            cboMark2.Items.Add("TTLe out 2")
            cboMark2.Items.Add("TTLe out 1")
        End If

        'Third list box
        cboTrigger3.Items.Add("")
        cboMark3.Items.Add("")
        cboTrigger3.Items.Add("Keypad 4")
        cboTrigger3.Items.Add("Keypad 3")
        cboTrigger3.Items.Add("Keypad 2")
        cboTrigger3.Items.Add("Keypad 1")
        cboTrigger3.Items.Add("Opto 4")
        cboTrigger3.Items.Add("Opto 3")
        cboTrigger3.Items.Add("Opto 2")
        cboTrigger3.Items.Add("Opto 1")
        cboTrigger3.Items.Add("TTL in 2")
        cboTrigger3.Items.Add("TTL in 1")
        cboTrigger3.Items.Add("Mic 2")
        cboTrigger3.Items.Add("Mic 1")
        If strJALROTECMode = "BBTKv2ELITE" Then
            cboTrigger3.Items.Add("TTLe in 8")
            cboTrigger3.Items.Add("TTLe in 7")
            cboTrigger3.Items.Add("TTLe in 6")
            cboTrigger3.Items.Add("TTLe in 5")
            cboTrigger3.Items.Add("TTLe in 4")
            cboTrigger3.Items.Add("TTLe in 3")
            cboTrigger3.Items.Add("TTLe in 2")
            cboTrigger3.Items.Add("TTLe in 1")
        End If
        cboMark3.Items.Add("Act close 4")
        cboMark3.Items.Add("Act close 3")
        cboMark3.Items.Add("Act close 2")
        cboMark3.Items.Add("Act close 1")
        cboMark3.Items.Add("TTL out 2")
        cboMark3.Items.Add("TTL out 1")
        cboMark3.Items.Add("Sounder 2")
        cboMark3.Items.Add("Sounder 1")
        If strJALROTECMode = "BBTKv2ELITE" Then
            cboMark3.Items.Add("-")
            cboMark3.Items.Add("TTLe out 7")
            cboMark3.Items.Add("TTLe out 6")
            cboMark3.Items.Add("TTLe out 5")
            cboMark3.Items.Add("TTLe out 4")
            cboMark3.Items.Add("TTLe out 3")
            cboMark3.Items.Add("TTLe out 2")
            cboMark3.Items.Add("TTLe out 1")
        End If

        'Fourth list box
        cboTrigger4.Items.Add("")
        cboMark4.Items.Add("")
        cboTrigger4.Items.Add("Keypad 4")
        cboTrigger4.Items.Add("Keypad 3")
        cboTrigger4.Items.Add("Keypad 2")
        cboTrigger4.Items.Add("Keypad 1")
        cboTrigger4.Items.Add("Opto 4")
        cboTrigger4.Items.Add("Opto 3")
        cboTrigger4.Items.Add("Opto 2")
        cboTrigger4.Items.Add("Opto 1")
        cboTrigger4.Items.Add("TTL in 2")
        cboTrigger4.Items.Add("TTL in 1")
        cboTrigger4.Items.Add("Mic 2")
        cboTrigger4.Items.Add("Mic 1")
        If strJALROTECMode = "BBTKv2ELITE" Then
            cboTrigger4.Items.Add("TTLe in 8")
            cboTrigger4.Items.Add("TTLe in 7")
            cboTrigger4.Items.Add("TTLe in 6")
            cboTrigger4.Items.Add("TTLe in 5")
            cboTrigger4.Items.Add("TTLe in 4")
            cboTrigger4.Items.Add("TTLe in 3")
            cboTrigger4.Items.Add("TTLe in 2")
            cboTrigger4.Items.Add("TTLe in 1")
        End If
        cboMark4.Items.Add("Act close 4")
        cboMark4.Items.Add("Act close 3")
        cboMark4.Items.Add("Act close 2")
        cboMark4.Items.Add("Act close 1")
        cboMark4.Items.Add("TTL out 2")
        cboMark4.Items.Add("TTL out 1")
        cboMark4.Items.Add("Sounder 2")
        cboMark4.Items.Add("Sounder 1")
        If strJALROTECMode = "BBTKv2ELITE" Then
            cboMark4.Items.Add("-")
            cboMark4.Items.Add("TTLe out 7")
            cboMark4.Items.Add("TTLe out 6")
            cboMark4.Items.Add("TTLe out 5")
            cboMark4.Items.Add("TTLe out 4")
            cboMark4.Items.Add("TTLe out 3")
            cboMark4.Items.Add("TTLe out 2")
            cboMark4.Items.Add("TTLe out 1")
        End If

        'Fifth list box
        cboTrigger5.Items.Add("")
        cboMark5.Items.Add("")
        cboTrigger5.Items.Add("Keypad 4")
        cboTrigger5.Items.Add("Keypad 3")
        cboTrigger5.Items.Add("Keypad 2")
        cboTrigger5.Items.Add("Keypad 1")
        cboTrigger5.Items.Add("Opto 4")
        cboTrigger5.Items.Add("Opto 3")
        cboTrigger5.Items.Add("Opto 2")
        cboTrigger5.Items.Add("Opto 1")
        cboTrigger5.Items.Add("TTL in 2")
        cboTrigger5.Items.Add("TTL in 1")
        cboTrigger5.Items.Add("Mic 2")
        cboTrigger5.Items.Add("Mic 1")
        If strJALROTECMode = "BBTKv2ELITE" Then
            cboTrigger5.Items.Add("TTLe in 8")
            cboTrigger5.Items.Add("TTLe in 7")
            cboTrigger5.Items.Add("TTLe in 6")
            cboTrigger5.Items.Add("TTLe in 5")
            cboTrigger5.Items.Add("TTLe in 4")
            cboTrigger5.Items.Add("TTLe in 3")
            cboTrigger5.Items.Add("TTLe in 2")
            cboTrigger5.Items.Add("TTLe in 1")
        End If
        cboMark5.Items.Add("Act close 4")
        cboMark5.Items.Add("Act close 3")
        cboMark5.Items.Add("Act close 2")
        cboMark5.Items.Add("Act close 1")
        cboMark5.Items.Add("TTL out 2")
        cboMark5.Items.Add("TTL out 1")
        cboMark5.Items.Add("Sounder 2")
        cboMark5.Items.Add("Sounder 1")
        If strJALROTECMode = "BBTKv2ELITE" Then
            cboMark5.Items.Add("-")
            cboMark5.Items.Add("TTLe out 7")
            cboMark5.Items.Add("TTLe out 6")
            cboMark5.Items.Add("TTLe out 5")
            cboMark5.Items.Add("TTLe out 4")
            cboMark5.Items.Add("TTLe out 3")
            cboMark5.Items.Add("TTLe out 2")
            cboMark5.Items.Add("TTLe out 1")
        End If

        'sixth list box
        cboTrigger6.Items.Add("")
        cboMark6.Items.Add("")
        cboTrigger6.Items.Add("Keypad 4")
        cboTrigger6.Items.Add("Keypad 3")
        cboTrigger6.Items.Add("Keypad 2")
        cboTrigger6.Items.Add("Keypad 1")
        cboTrigger6.Items.Add("Opto 4")
        cboTrigger6.Items.Add("Opto 3")
        cboTrigger6.Items.Add("Opto 2")
        cboTrigger6.Items.Add("Opto 1")
        cboTrigger6.Items.Add("TTL in 2")
        cboTrigger6.Items.Add("TTL in 1")
        cboTrigger6.Items.Add("Mic 2")
        cboTrigger6.Items.Add("Mic 1")
        If strJALROTECMode = "BBTKv2ELITE" Then
            cboTrigger6.Items.Add("TTLe in 8")
            cboTrigger6.Items.Add("TTLe in 7")
            cboTrigger6.Items.Add("TTLe in 6")
            cboTrigger6.Items.Add("TTLe in 5")
            cboTrigger6.Items.Add("TTLe in 4")
            cboTrigger6.Items.Add("TTLe in 3")
            cboTrigger6.Items.Add("TTLe in 2")
            cboTrigger6.Items.Add("TTLe in 1")
        End If
        cboMark6.Items.Add("Act close 4")
        cboMark6.Items.Add("Act close 3")
        cboMark6.Items.Add("Act close 2")
        cboMark6.Items.Add("Act close 1")
        cboMark6.Items.Add("TTL out 2")
        cboMark6.Items.Add("TTL out 1")
        cboMark6.Items.Add("Sounder 2")
        cboMark6.Items.Add("Sounder 1")
        If strJALROTECMode = "BBTKv2ELITE" Then
            cboMark6.Items.Add("-")
            cboMark6.Items.Add("TTLe out 7")
            cboMark6.Items.Add("TTLe out 6")
            cboMark6.Items.Add("TTLe out 5")
            cboMark6.Items.Add("TTLe out 4")
            cboMark6.Items.Add("TTLe out 3")
            cboMark6.Items.Add("TTLe out 2")
            cboMark6.Items.Add("TTLe out 1")
        End If

        'seventh list box
        cboTrigger7.Items.Add("")
        cboMark7.Items.Add("")
        cboTrigger7.Items.Add("Keypad 4")
        cboTrigger7.Items.Add("Keypad 3")
        cboTrigger7.Items.Add("Keypad 2")
        cboTrigger7.Items.Add("Keypad 1")
        cboTrigger7.Items.Add("Opto 4")
        cboTrigger7.Items.Add("Opto 3")
        cboTrigger7.Items.Add("Opto 2")
        cboTrigger7.Items.Add("Opto 1")
        cboTrigger7.Items.Add("TTL in 2")
        cboTrigger7.Items.Add("TTL in 1")
        cboTrigger7.Items.Add("Mic 2")
        cboTrigger7.Items.Add("Mic 1")
        If strJALROTECMode = "BBTKv2ELITE" Then
            cboTrigger7.Items.Add("TTLe in 8")
            cboTrigger7.Items.Add("TTLe in 7")
            cboTrigger7.Items.Add("TTLe in 6")
            cboTrigger7.Items.Add("TTLe in 5")
            cboTrigger7.Items.Add("TTLe in 4")
            cboTrigger7.Items.Add("TTLe in 3")
            cboTrigger7.Items.Add("TTLe in 2")
            cboTrigger7.Items.Add("TTLe in 1")
        End If
        cboMark7.Items.Add("Act close 4")
        cboMark7.Items.Add("Act close 3")
        cboMark7.Items.Add("Act close 2")
        cboMark7.Items.Add("Act close 1")
        cboMark7.Items.Add("TTL out 2")
        cboMark7.Items.Add("TTL out 1")
        cboMark7.Items.Add("Sounder 2")
        cboMark7.Items.Add("Sounder 1")
        If strJALROTECMode = "BBTKv2ELITE" Then
            cboMark7.Items.Add("-")
            cboMark7.Items.Add("TTLe out 7")
            cboMark7.Items.Add("TTLe out 6")
            cboMark7.Items.Add("TTLe out 5")
            cboMark7.Items.Add("TTLe out 4")
            cboMark7.Items.Add("TTLe out 3")
            cboMark7.Items.Add("TTLe out 2")
            cboMark7.Items.Add("TTLe out 1")
        End If

        'eigth list box
        cboTrigger8.Items.Add("")
        cboMark8.Items.Add("")
        cboTrigger8.Items.Add("Keypad 4")
        cboTrigger8.Items.Add("Keypad 3")
        cboTrigger8.Items.Add("Keypad 2")
        cboTrigger8.Items.Add("Keypad 1")
        cboTrigger8.Items.Add("Opto 4")
        cboTrigger8.Items.Add("Opto 3")
        cboTrigger8.Items.Add("Opto 2")
        cboTrigger8.Items.Add("Opto 1")
        cboTrigger8.Items.Add("TTL in 2")
        cboTrigger8.Items.Add("TTL in 1")
        cboTrigger8.Items.Add("Mic 2")
        cboTrigger8.Items.Add("Mic 1")
        If strJALROTECMode = "BBTKv2ELITE" Then
            cboTrigger8.Items.Add("TTLe in 8")
            cboTrigger8.Items.Add("TTLe in 7")
            cboTrigger8.Items.Add("TTLe in 6")
            cboTrigger8.Items.Add("TTLe in 5")
            cboTrigger8.Items.Add("TTLe in 4")
            cboTrigger8.Items.Add("TTLe in 3")
            cboTrigger8.Items.Add("TTLe in 2")
            cboTrigger8.Items.Add("TTLe in 1")
        End If
        cboMark8.Items.Add("Act close 4")
        cboMark8.Items.Add("Act close 3")
        cboMark8.Items.Add("Act close 2")
        cboMark8.Items.Add("Act close 1")
        cboMark8.Items.Add("TTL out 2")
        cboMark8.Items.Add("TTL out 1")
        cboMark8.Items.Add("Sounder 2")
        cboMark8.Items.Add("Sounder 1")
        If strJALROTECMode = "BBTKv2ELITE" Then
            cboMark8.Items.Add("-")
            cboMark8.Items.Add("TTLe out 7")
            cboMark8.Items.Add("TTLe out 6")
            cboMark8.Items.Add("TTLe out 5")
            cboMark8.Items.Add("TTLe out 4")
            cboMark8.Items.Add("TTLe out 3")
            cboMark8.Items.Add("TTLe out 2")
            cboMark8.Items.Add("TTLe out 1")
        End If

    End Sub

    ''' <summary>
    ''' Builds the combo lists and the grid, then opens the port if a device is connected. Adding
    ''' items does not change SelectedIndex, so no selection handler fires before the grid rows it
    ''' writes to exist.
    ''' </summary>
    Private Sub frmEventMark_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' Lets the form see key presses before the focused control does, which the
        ' Ctrl+Shift+Alt+D handler relies on.
        Me.KeyPreview = True

        Load_Combos()

        ' code to build the event marking spreadsheet

        sprEM.Columns.Add("Event", "Event")
        sprEM.Columns.Add("Mark", "Mark")

        ' headers
        sprEM.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        sprEM.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        ' column widths
        sprEM.RowHeadersWidth = 50
        sprEM.Columns(0).Width = 130
        sprEM.Columns(1).Width = 110

        sprEM.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        ' Placeholder rows: 20 zeros for the event and 16 for the mark. These match the widths
        ' CheckEvent and CheckMark write, and the exact strings cmdProgramJALROTEC tests for an
        ' unused row.
        sprEM.Rows.Add("00000000000000000000", "0000000000000000")
        sprEM.Rows.Add("00000000000000000000", "0000000000000000")
        sprEM.Rows.Add("00000000000000000000", "0000000000000000")
        sprEM.Rows.Add("00000000000000000000", "0000000000000000")
        sprEM.Rows.Add("00000000000000000000", "0000000000000000")
        sprEM.Rows.Add("00000000000000000000", "0000000000000000")
        sprEM.Rows.Add("00000000000000000000", "0000000000000000")
        sprEM.Rows.Add("00000000000000000000", "0000000000000000")

        ' Row header numbers 1 to 8 match combo pairs 1 to 8; LoadEMFile numbers the rows the same
        ' way after replacing them.
        sprEM.Rows(0).HeaderCell.Value = "1"
        sprEM.Rows(1).HeaderCell.Value = "2"
        sprEM.Rows(2).HeaderCell.Value = "3"
        sprEM.Rows(3).HeaderCell.Value = "4"
        sprEM.Rows(4).HeaderCell.Value = "5"
        sprEM.Rows(5).HeaderCell.Value = "6"
        sprEM.Rows(6).HeaderCell.Value = "7"
        sprEM.Rows(7).HeaderCell.Value = "8"

        ' Sorting would move rows away from the fixed row indices that the combo handlers write
        ' to.
        For intCounter As Integer = 0 To 1
            ' Ensure that the column headers not sortable
            sprEM.Columns(intCounter).SortMode = DataGridViewColumnSortMode.NotSortable
        Next

        ' Port settings come from shared module values; strBaudRate must hold a whole number or
        ' CInt throws. The framing is 8 data bits, no parity, one stop bit.
        If booCOMPortOrJALROTECConnected = True Then

            comPort.PortName = strCOMPort
            comPort.BaudRate = CInt(strBaudRate)
            comPort.Parity = IO.Ports.Parity.None
            comPort.StopBits = IO.Ports.StopBits.One
            comPort.DataBits = 8
            ' A threshold of 1 raises DataReceived as soon as any byte arrives, so the log updates
            ' per chunk rather than per line.
            comPort.ReceivedBytesThreshold = 1
            comPort.Open()
            ' Clear the buffer
            comPort.BaseStream.Flush()
            ' Open throws if the port is missing or in use. After opening, input and output left
            ' over from before this form are discarded, so the log shows only this session's
            ' traffic.
            comPort.DiscardInBuffer()
            comPort.DiscardOutBuffer()

        End If

    End Sub

    ''' <summary>
    ''' Done and Abort both just close the form; what happens to the port and the device depends
    ''' only on booDoneEnabled in the closing handlers.
    ''' </summary>
    Private Sub cmdDone_Click(sender As System.Object, e As System.EventArgs) Handles cmdDone.Click
        Me.Close()
    End Sub

    Private Sub cmdAbort_Click(sender As System.Object, e As System.EventArgs) Handles cmdAbort.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Shared scratch fields for CheckEvent and CheckMark. Both methods are called only from combo
    ''' handlers on the UI thread, so their runs never overlap.
    ''' </summary>
    Dim intTempEventCounter As Integer
    Dim strTempEvent As String
    ''' <summary>
    ''' Rebuilds a row's event cell from a trigger index: 20 characters, all "0" except a "1" at
    ''' position intCol. For example, Opto 4 is index 5, giving 00001000000000000000. Index 0
    ''' (blank) or -1 (no selection) matches no position and gives all zeros, which
    ''' cmdProgramJALROTEC treats as an unused row.
    ''' </summary>
    Private Sub CheckEvent(ByVal intRow As Integer, ByVal intCol As Integer)
        strTempEvent = ""
        For intTempEventCounter = 1 To 20
            If intTempEventCounter = intCol Then
                strTempEvent = strTempEvent & "1"
            Else
                strTempEvent = strTempEvent & "0"
            End If
        Next
        sprEM.Item(0, intRow).Value = strTempEvent

    End Sub

    ''' <summary>
    ''' Uses the same scheme with 16 characters for the mark cell. For example, TTL out 1 is index
    ''' 6, giving 0000010000000000. In BBTKv2ELITE mode index 9 is the "-" entry and produces all
    ''' zeros, the same string as an empty mark.
    ''' </summary>
    Private Sub CheckMark(ByVal intRow As Integer, ByVal intCol As Integer)
        strTempEvent = ""
        For intTempEventCounter = 1 To 16
            If intTempEventCounter = intCol Then
                'We can't mark event on TTLe in 8, so this activities the body light on BBTKv2ELITE
                If strJALROTECMode = "BBTKv2ELITE" And intTempEventCounter = 9 Then
                    strTempEvent = strTempEvent & "0"
                Else
                    strTempEvent = strTempEvent & "1"
                End If
            Else
                strTempEvent = strTempEvent & "0"
            End If
        Next
        sprEM.Item(1, intRow).Value = strTempEvent

    End Sub

    ''' <summary>
    ''' Each trigger combo n writes column 0 of row n - 1; that row index is the only link between a
    ''' combo and its grid row.
    ''' </summary>
    Private Sub cboTrigger1_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cboTrigger1.SelectedIndexChanged
        CheckEvent(0, cboTrigger1.SelectedIndex)
    End Sub

    Private Sub cboTrigger2_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cboTrigger2.SelectedIndexChanged
        CheckEvent(1, cboTrigger2.SelectedIndex)
    End Sub

    Private Sub cboTrigger3_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cboTrigger3.SelectedIndexChanged
        CheckEvent(2, cboTrigger3.SelectedIndex)
    End Sub

    Private Sub cboTrigger4_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cboTrigger4.SelectedIndexChanged
        CheckEvent(3, cboTrigger4.SelectedIndex)
    End Sub

    Private Sub cboTrigger5_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cboTrigger5.SelectedIndexChanged
        CheckEvent(4, cboTrigger5.SelectedIndex)
    End Sub

    Private Sub cboTrigger6_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cboTrigger6.SelectedIndexChanged
        CheckEvent(5, cboTrigger6.SelectedIndex)
    End Sub

    Private Sub cboTrigger7_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cboTrigger7.SelectedIndexChanged
        CheckEvent(6, cboTrigger7.SelectedIndex)
    End Sub

    Private Sub cboTrigger8_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cboTrigger8.SelectedIndexChanged
        CheckEvent(7, cboTrigger8.SelectedIndex)
    End Sub

    ''' <summary>
    ''' Mark combos follow the same rule, writing column 1 of row n - 1.
    ''' </summary>
    Private Sub cboMark1_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cboMark1.SelectedIndexChanged
        CheckMark(0, cboMark1.SelectedIndex)
    End Sub

    Private Sub cboMark2_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cboMark2.SelectedIndexChanged
        CheckMark(1, cboMark2.SelectedIndex)
    End Sub

    Private Sub cboMark3_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cboMark3.SelectedIndexChanged
        CheckMark(2, cboMark3.SelectedIndex)
    End Sub

    Private Sub cboMark4_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cboMark4.SelectedIndexChanged
        CheckMark(3, cboMark4.SelectedIndex)
    End Sub

    Private Sub cboMark5_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cboMark5.SelectedIndexChanged
        CheckMark(4, cboMark5.SelectedIndex)
    End Sub

    Private Sub cboMark6_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cboMark6.SelectedIndexChanged
        CheckMark(5, cboMark6.SelectedIndex)
    End Sub

    Private Sub cboMark7_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cboMark7.SelectedIndexChanged
        CheckMark(6, cboMark7.SelectedIndex)
    End Sub

    Private Sub cboMark8_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cboMark8.SelectedIndexChanged
        CheckMark(7, cboMark8.SelectedIndex)
    End Sub

    ''' <summary>
    ''' Starts a run from the rows already programmed into the device. Nothing happens when no
    ''' device is connected.
    ''' </summary>
    Private Sub cmdStart_Click(sender As System.Object, e As System.EventArgs) Handles cmdStart.Click
        If booCOMPortOrJALROTECConnected = True Then

            ' Clear the white board ready for debug comms from the JALROTEC
            rtbReceived.Text = ""

            '***************************** Run experiment
            cmdStart.Enabled = False
            cmdDone.Enabled = False
            ' From here on, closing the form sends the break, closes the port and shows
            ' frmRotaryEncoder. Nothing in this form re-enables Start or Done afterwards, so
            ' cmdAbort, enabled here, is the button that closes the form.
            booDoneEnabled = False
            cmdProgramJALROTEC.Enabled = False
            cmdAbort.Enabled = True
            Me.Cursor = Cursors.AppStarting
            rtfInstructions.Cursor = Cursors.AppStarting
            sprEM.Cursor = Cursors.AppStarting
            sprEM.Enabled = False
            ToolStrip.Enabled = False
            MenuStrip.Enabled = False
            cboTrigger1.Enabled = False
            cboMark1.Enabled = False
            cboTrigger2.Enabled = False
            cboMark2.Enabled = False
            cboTrigger3.Enabled = False
            cboMark3.Enabled = False
            cboTrigger4.Enabled = False
            cboMark4.Enabled = False
            cboTrigger5.Enabled = False
            cboMark5.Enabled = False
            cboTrigger6.Enabled = False
            cboMark6.Enabled = False
            cboTrigger7.Enabled = False
            cboMark7.Enabled = False
            cboTrigger8.Enabled = False
            cboMark8.Enabled = False

            '-- Start the experiment
            comPort.Write("RUEM" & vbLf)
            ' Commands go out ending in a line feed; the log copy uses a carriage return and line
            ' feed so that each command shows on its own line.
            rtbReceived.Text = rtbReceived.Text & "RUEM" & vbCrLf
            tooStatus.Text = "Running"
            tooStatus.Invalidate()
            ' DoEvents lets the status label repaint at once, because this handler holds the UI
            ' thread until it returns.
            Application.DoEvents()

        End If
    End Sub

    ''' <summary>
    ''' Sends the whole grid to the device: a fixed command preamble, one event,mark line for each
    ''' of rows 0 to 7, then a closing command. The form stays locked throughout and is unlocked
    ''' after a final Wait, which also enables Start.
    ''' </summary>
    Private Sub cmdProgramJALROTEC_Click(sender As System.Object, e As System.EventArgs) Handles cmdProgramJALROTEC.Click
        If booCOMPortOrJALROTECConnected = True Then
            tooStatus.Text = "Programming JALROTEC"
            tooStatus.Invalidate()
            Application.DoEvents()

            ' Leaves if the first event cell is empty. This test comes before any control is
            ' disabled, so an early exit leaves nothing to re-enable, though the status text stays
            ' as set above.
            If CStr(sprEM.Item(0, 0).Value) = "" Then Exit Sub
            cmdProgramJALROTEC.Enabled = False
            Me.Cursor = Cursors.WaitCursor
            rtfInstructions.Cursor = Cursors.WaitCursor
            sprEM.Cursor = Cursors.WaitCursor
            sprEM.Enabled = False
            ToolStrip.Enabled = False
            MenuStrip.Enabled = False
            cboTrigger1.Enabled = False
            cboMark1.Enabled = False
            cboTrigger2.Enabled = False
            cboMark2.Enabled = False
            cboTrigger3.Enabled = False
            cboMark3.Enabled = False
            cboTrigger4.Enabled = False
            cboMark4.Enabled = False
            cboTrigger5.Enabled = False
            cboMark5.Enabled = False
            cboTrigger6.Enabled = False
            cboMark6.Enabled = False
            cboTrigger7.Enabled = False
            cboMark7.Enabled = False
            cboTrigger8.Enabled = False
            cboMark8.Enabled = False

            Dim strTempStream As String
            Dim intLoopCount As Integer
            Dim strEMString As String
            intLoopCount = 0

            ' need to program time limit to zero to stop rest of program, as we are going to detect events

            lngTimeLimitInuS = 0
            ' PDCE, STYP and PATT are sent back to back, then Wait(100) runs before TIML. The
            ' first log write replaces the log's contents, so the log shows only this programming
            ' session.
            comPort.Write("PDCE" & vbLf)
            rtbReceived.Text = "PDCE" & vbCrLf
            comPort.Write("STYP" & vbLf)
            rtbReceived.Text = rtbReceived.Text & "STYP" & vbCrLf
            comPort.Write("PATT" & vbLf)
            rtbReceived.Text = rtbReceived.Text & "PATT" & vbCrLf
            Wait(100)
            comPort.Write("TIML" & vbLf)
            rtbReceived.Text = rtbReceived.Text & "TIML" & vbCrLf
            ' The value follows TIML on its own line as a plain number, so "0" and a line feed are
            ' sent.
            comPort.Write("" & lngTimeLimitInuS & vbLf)
            rtbReceived.Text = rtbReceived.Text & lngTimeLimitInuS & vbCrLf

            ' Reads rows 0 to 7, so the grid must hold at least eight rows when programming.
            Do While intLoopCount <= 7
                strEMString = ""

                ' An all-zero cell is sent as a run of 9s of the same width instead. For example,
                ' a row set to Opto 4 and TTL out 1 goes out as
                ' 00001000000000000000,0000010000000000, while an untouched row goes out as twenty
                ' 9s, a comma and sixteen 9s.
                If sprEM.Item(0, intLoopCount).Value = "00000000000000000000" Then
                    strEMString = strEMString & "99999999999999999999,"
                Else
                    strEMString = strEMString & sprEM.Item(0, intLoopCount).Value & ","
                End If

                If sprEM.Item(1, intLoopCount).Value = "0000000000000000" Then
                    strEMString = strEMString & "9999999999999999"
                Else
                    strEMString = strEMString & sprEM.Item(1, intLoopCount).Value
                End If

                ' added 20100301 to try and halt lockup
                Wait(20)
                ' Each row is one line: event string, comma, mark string, then a line feed.
                ' Wait(20) runs before each of the eight lines.
                comPort.Write(strEMString & vbLf)
                rtbReceived.Text = rtbReceived.Text & strEMString & vbCrLf
                intLoopCount = intLoopCount + 1
            Loop

            ' PCCR closes the sequence. The form then stays locked through Wait(2000) before being
            ' unlocked; any replies reach the log through ReceivedText.
            comPort.Write("PCCR" & vbLf)
            rtbReceived.Text = rtbReceived.Text & "PCCR" & vbCrLf

            Wait(2000)
            Me.Cursor = Cursors.Default
            cmdProgramJALROTEC.Enabled = True
            ' This is the only place in this form's code where Start is set enabled, so a run
            ' follows a programming pass.
            cmdStart.Enabled = True
            rtfInstructions.Cursor = Cursors.Default
            sprEM.Cursor = Cursors.Default
            sprEM.Enabled = True
            ToolStrip.Enabled = True
            MenuStrip.Enabled = True
            cboTrigger1.Enabled = True
            cboMark1.Enabled = True
            cboTrigger2.Enabled = True
            cboMark2.Enabled = True
            cboTrigger3.Enabled = True
            cboMark3.Enabled = True
            cboTrigger4.Enabled = True
            cboMark4.Enabled = True
            cboTrigger5.Enabled = True
            cboMark5.Enabled = True
            cboTrigger6.Enabled = True
            cboMark6.Enabled = True
            cboTrigger7.Enabled = True
            cboMark7.Enabled = True
            cboTrigger8.Enabled = True
            cboMark8.Enabled = True

            tooStatus.Text = "Ready"
            tooStatus.Invalidate()
            Application.DoEvents()
        End If
    End Sub

    ' ============================================Help Menu================
    Private Sub SearchToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SearchToolStripMenuItem.Click
        ' Both help items only set the shared strBrowserHelpURL and then show frmDocumentation,
        ' which reads it from there.
        strBrowserHelpURL = "http://www.vendor.example"
        frmDocumentation.Show()
    End Sub

    Private Sub IndexToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles IndexToolStripMenuItem.Click
        ' Builds a file: address to the user guide PDF in the Documentation folder under
        ' Application.StartupPath.
        strBrowserHelpURL = "file:\\" & Application.StartupPath & "\Documentation\userguide.pdf"
        frmDocumentation.Show()
    End Sub

    ''' <summary>
    ''' Returns the form to an empty, untitled state. Clearing both shared file names makes the next
    ''' Save go through Save As. Setting a combo to 0 fires its handler only if the index actually
    ''' changes, so the grid cells are also written explicitly below; rows 0 to 7 must exist.
    ''' </summary>
    Private Sub NewOrClose()
        ' Blank the EM filename
        strDSCFilename = ""
        strEGFilename = ""

        ' As a new file is selected, default file name should be blank
        ' As we have closed file, default form name should change from previous title to 'Event Marking (EM) settings'
        Me.Text = "Event Marking (EM) settings"

        ' Change the File Menu button names
        SaveToolStripMenuItem.Text = "&Save"
        SaveAsToolStripMenuItem.Text = "Save As..."

        ' Default everything back to 0
        cboTrigger1.SelectedIndex = 0
        cboMark1.SelectedIndex = 0
        cboTrigger2.SelectedIndex = 0
        cboMark2.SelectedIndex = 0
        cboTrigger3.SelectedIndex = 0
        cboMark3.SelectedIndex = 0
        cboTrigger4.SelectedIndex = 0
        cboMark4.SelectedIndex = 0
        cboTrigger5.SelectedIndex = 0
        cboMark5.SelectedIndex = 0
        cboTrigger6.SelectedIndex = 0
        cboMark6.SelectedIndex = 0
        cboTrigger7.SelectedIndex = 0
        cboMark7.SelectedIndex = 0
        cboTrigger8.SelectedIndex = 0
        cboMark8.SelectedIndex = 0

        ' These widths must stay 20 and 16 to match the unused-row test in cmdProgramJALROTEC.
        sprEM.Item(0, 0).Value = "00000000000000000000"
        sprEM.Item(1, 0).Value = "0000000000000000"
        sprEM.Item(0, 1).Value = "00000000000000000000"
        sprEM.Item(1, 1).Value = "0000000000000000"
        sprEM.Item(0, 2).Value = "00000000000000000000"
        sprEM.Item(1, 2).Value = "0000000000000000"
        sprEM.Item(0, 3).Value = "00000000000000000000"
        sprEM.Item(1, 3).Value = "0000000000000000"
        sprEM.Item(0, 4).Value = "00000000000000000000"
        sprEM.Item(1, 4).Value = "0000000000000000"
        sprEM.Item(0, 5).Value = "00000000000000000000"
        sprEM.Item(1, 5).Value = "0000000000000000"
        sprEM.Item(0, 6).Value = "00000000000000000000"
        sprEM.Item(1, 6).Value = "0000000000000000"
        sprEM.Item(0, 7).Value = "00000000000000000000"
        sprEM.Item(1, 7).Value = "0000000000000000"

    End Sub

    '=======================This deals with the OPEN options of the file menu==============
    Private Sub OpenToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles OpenToolStripMenuItem.Click
        OpenEMFile()
    End Sub

    Private Sub NewToolStripButton_Click(sender As System.Object, e As System.EventArgs) Handles NewToolStripButton.Click
        NewOrClose()
    End Sub

    Private Sub SaveToolStripButton_Click(sender As System.Object, e As System.EventArgs) Handles SaveToolStripButton.Click
        SaveEMFile()
    End Sub

    ''' <summary>
    ''' Writes the grid to strEGFilename, overwriting any existing file because of FileMode.Create.
    ''' With no name yet it hands over to SaveAsEMFile, which asks for one.
    ''' </summary>
    Private Sub SaveEMFile()
        Dim f As FileStream
        Dim s As StreamWriter
        Dim intRow As Integer
        Dim intPosn As Integer

        ' In order to save a un-titled data file, fileopendialog must be called to enter a filename
        If Len(strEGFilename) < 1 Then
            SaveAsEMFile()
        Else

            ' InStrRev finds the last backslash, and the short name is everything after it:
            ' C:\Data\run1.em gives run1.em. With no backslash, strShortEGFilename keeps its
            ' previous value.
            intPosn = InStrRev(strEGFilename, "\", -1)
            If intPosn <> 0 Then
                strShortEGFilename = Strings.Right(strEGFilename, Len(strEGFilename) - intPosn)
            End If

            Dim intCounter As Integer
            'Data file export---------------------------------------------
            ' Call filestream and build file to save data IN
            f = New FileStream(strEGFilename, FileMode.Create, FileAccess.Write)
            s = New StreamWriter(f)
            ' Write first lines of the file
            s.WriteLine("[Event Definitions]")
            s.WriteLine("Event" & vbTab & "Mark")
            ' Writes one line per grid row, event then mark separated by a tab, such as
            ' 00001000000000000000, a tab, then 0000010000000000. Every row the grid holds is
            ' written, so the line count follows the grid.
            For intRow = 0 To sprEM.Rows.Count - 1

                Dim strTempCollector As String
                strTempCollector = ""
                strTempCollector = strTempCollector & sprEM.Item(0, intRow).Value & vbTab
                strTempCollector = strTempCollector & sprEM.Item(1, intRow).Value

                s.WriteLine("" & strTempCollector)

            Next
            ' Closing the writer flushes the text to the file. The title changes only if every
            ' write above succeeded.
            s.Close()
            f.Close()
            Me.Text = "Event Marking (EM) settings" & " - " & strShortEGFilename
        End If
    End Sub

    'dealing with the 'SAVE As...'  option of the open menu
    Private Sub SaveAsEMFile()
        ' Uses the same file format as SaveEMFile, but the name comes from a dialog and the menu
        ' captions are updated to show it. Cancelling the dialog changes nothing. When a file is
        ' already current, the dialog starts in its folder, found by cutting the short name off
        ' the full path: C:\Data\run1.em (15 characters) minus run1.em (7) leaves C:\Data\.
        Dim intRow As Integer
        Dim intPosn As Integer
        Dim intCounter As Integer


        Dim SaveAsfiledialog As New System.Windows.Forms.SaveFileDialog

        'Set the initial filename to be loaded into the dialog box
        ' As no file is loaded, then want to look at the default DATA folder
        ' If file already loaded, then offer the directory of that file instead
        If Len(strEGFilename) < 1 Then
            'Load dialog box with <<MY DOCUMENTS>>
            SaveAsfiledialog.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        Else
            'Load dialog box with path and name of existing data file
            SaveAsfiledialog.InitialDirectory = Strings.Left(strEGFilename, Len(strEGFilename) - Len(strShortEGFilename))
        End If

        'Set filters so that only EM files can be seen
        SaveAsfiledialog.Filter = "EM Settings (*.em)|*.em|All Files (*.*)|*.*"

        'Show the File Save dialog box and load the chosen filename
        'Get the selected data file name and display it in the form's title bar

        If SaveAsfiledialog.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            ' The chosen name becomes the current file, so later plain Saves write to it without
            ' asking.
            strEGFilename = SaveAsfiledialog.FileName


            intPosn = InStrRev(strEGFilename, "\", -1)
            If intPosn <> 0 Then
                strShortEGFilename = Strings.Right(strEGFilename, Len(strEGFilename) - intPosn)
            End If

            'Data file export---------------------------------------------
            ' Call filestream and build file to save data IN
            Dim f As FileStream
            Dim s As StreamWriter
            f = New FileStream(strEGFilename, FileMode.Create, FileAccess.Write)
            s = New StreamWriter(f)
            ' Write first lines of the file
            s.WriteLine("[Event Definitions]")
            s.WriteLine("Event" & vbTab & "Mark")

            ' Uses the same row loop and format as SaveEMFile, so files saved by either path load
            ' the same way.
            For intRow = 0 To sprEM.Rows.Count - 1

                Dim strTempCollector As String
                strTempCollector = ""
                strTempCollector = strTempCollector & sprEM.Item(0, intRow).Value & vbTab
                strTempCollector = strTempCollector & sprEM.Item(1, intRow).Value

                s.WriteLine("" & strTempCollector)

            Next
            s.Close()
            f.Close()

            Me.Text = "Event Marking (EM) settings" & " - " & strShortEGFilename


            ' Change the File to indicate SAVE or the specific filename

            SaveToolStripMenuItem.Text = "&Save " & strShortEGFilename
            SaveAsToolStripMenuItem.Text = "Save " & strShortEGFilename & " As..."
        End If

    End Sub

    Private Sub SaveAsToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SaveAsToolStripMenuItem.Click
        SaveAsEMFile()
    End Sub

    '======================This deals with the OPEN option of the file menu=================
    Private Sub OpenToolStripButton_Click(sender As System.Object, e As System.EventArgs) Handles OpenToolStripButton.Click
        OpenEMFile()
    End Sub

    ''' <summary>
    ''' Always starts browsing in My Documents. On OK the chosen name becomes current, the title and
    ''' Save captions are updated, and LoadEMFile fills the grid and combos; on Cancel nothing
    ''' changes.
    ''' </summary>
    Private Sub OpenEMFile()
        Dim intPosn As Integer

        'Ensure the open dialog box displays data file information - not any crap
        OpenFileDialog.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        OpenFileDialog.Filter = "EM Settings (*.em)|*.em|All Files (*.*)|*.*"
        If OpenFileDialog.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            strEGFilename = OpenFileDialog.FileName

            'Get the posn of the last backslash "\" in the path
            intPosn = InStrRev(strEGFilename, "\", -1)
            If intPosn <> 0 Then
                strShortEGFilename = Microsoft.VisualBasic.Right(strEGFilename, Microsoft.VisualBasic.Len(strEGFilename) - intPosn)
            End If

            'Display filename in the form caption
            Me.Text = "Event Marking (EM) settings" & " - " & strShortEGFilename

            'Change the File Menu buttons to indicate current filename
            SaveToolStripMenuItem.Text = "&Save " & strShortEGFilename
            SaveAsToolStripMenuItem.Text = "Save " & strShortEGFilename & " As..."

            'First call the subroutine to load in the final settings from the old EM file
            LoadEMFile()

        End If
    End Sub

    ''' <summary>
    ''' Replaces the grid with the rows of strEGFilename. The first two lines are skipped. Each
    ''' later line longer than 10 characters that splits on tab into at least two fields becomes a
    ''' row, numbered from 1, and is passed to LoadDescriptions.
    ''' </summary>
    Private Sub LoadEMFile()
        Dim strLine As String
        Dim intCount As Integer
        Dim temptotal As Integer
        Dim array() As String
        Dim stra As Integer
        Dim strCollector As String
        Dim strTempLine As String

        Dim ch As Char = ControlChars.Tab

        ' The reader is opened before the Try, so a file that cannot be opened throws before the
        ' grid is cleared and leaves the grid as it was.
        Dim s As New StreamReader(strEGFilename)
        Try
        strTempLine = ""
        intCount = 0

        ' First clear input fields of any data
        sprEM.Rows.Clear()

        strLine = s.ReadLine()
        ' Throwaway the settings marker and the column headings
        strLine = s.ReadLine()

        ' The test uses the line read on the previous pass. At end of file ReadLine returns
        ' Nothing, Len of Nothing is 0 so no row is added, and the next test ends the loop.
        Do While Not strLine Is Nothing
            strLine = s.ReadLine()         ' Read the next line from file
            If Len(strLine) > 10 Then     ' This stops read problems at end of file

                ' For example, 00001000000000000000, a tab, 0000010000000000 splits into two
                ' fields. Fields after the second are ignored, and a line with only one field adds
                ' no row.
                array = strLine.Split(ch)

                For stra = 0 To array.GetUpperBound(0)

                    If stra = 1 Then
                        ' The row is added before LoadDescriptions so that the combo handlers it
                        ' fires find row intCount - 1 to write into. Those handlers then overwrite
                        ' the loaded cells with strings rebuilt from the selected indices.
                        sprEM.Rows.Add(array(0), array(1))
                        intCount = intCount + 1
                        sprEM.Rows(intCount - 1).HeaderCell.Value = "" & intCount
                        ' Only rows 1 to 8 have combos; a ninth or later line still adds a grid
                        ' row but changes no combo.
                        Call LoadDescriptions(array(0), array(1), intCount)
                    End If

                Next
                strTempLine = strTempLine & strLine & vbCrLf
            End If

        Loop
        Finally
        'Tidy up!
        s.Close()
        ' This runs even when a line fails to load, so the file is released; rows added before the
        ' failure stay in the grid.
        s.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Turns a loaded bit string back into combo selections: character n set to "1" selects item n,
    ''' so "0010..." selects index 3 ("Keypad 2"). With several "1"s the last one wins; with none
    ''' the combo is set to the blank entry. Trigger positions above 12 and mark positions above
    ''' 8 exist as items only in BBTKv2ELITE mode. Each selection fires the combo's handler, which
    ''' rewrites the grid cell from the index.
    ''' </summary>
    Private Sub LoadDescriptions(ByVal strTrigger As String, ByVal strMark As String, ByVal intEvent As Integer)
        ' Mid returns an empty string for positions past the end of the string, so a shorter bit
        ' string simply stops matching. Characters beyond 20 (trigger) or 16 (mark) are never
        ' examined.
        Dim intCounter As Integer
        Dim strTemp As String

        ' load up in readable description format

        ' #1
        If intEvent = 1 Then
            ' Resetting to 0 first clears any earlier selection; if the index really changes, the
            ' handler writes an all-zero cell before the loops set the final selection. Setting an
            ' index beyond the combo's items throws, such as trigger position 13 outside
            ' BBTKv2ELITE mode.
            cboTrigger1.SelectedIndex = 0
            cboMark1.SelectedIndex = 0
            For intCounter = 1 To 20
                strTemp = Mid(strTrigger, intCounter, 1)
                If strTemp = "1" Then
                    cboTrigger1.SelectedIndex = intCounter
                End If
            Next

            For intCounter = 1 To 16
                strTemp = Mid(strMark, intCounter, 1)
                If strTemp = "1" Then
                    cboMark1.SelectedIndex = intCounter
                End If
            Next

        End If

        ' #2
        If intEvent = 2 Then
            ' Rows 2 to 8 follow the same steps as row 1, each with its own pair of combos.
            cboTrigger2.SelectedIndex = 0
            cboMark2.SelectedIndex = 0
            For intCounter = 1 To 20
                strTemp = Mid(strTrigger, intCounter, 1)
                If strTemp = "1" Then
                    cboTrigger2.SelectedIndex = intCounter
                End If
            Next

            For intCounter = 1 To 16
                strTemp = Mid(strMark, intCounter, 1)
                If strTemp = "1" Then
                    cboMark2.SelectedIndex = intCounter
                End If
            Next

        End If

        ' #3
        If intEvent = 3 Then
            cboTrigger3.SelectedIndex = 0
            cboMark3.SelectedIndex = 0
            For intCounter = 1 To 20
                strTemp = Mid(strTrigger, intCounter, 1)
                If strTemp = "1" Then
                    cboTrigger3.SelectedIndex = intCounter
                End If
            Next

            For intCounter = 1 To 16
                strTemp = Mid(strMark, intCounter, 1)
                If strTemp = "1" Then
                    cboMark3.SelectedIndex = intCounter
                End If
            Next

        End If

        ' #4
        If intEvent = 4 Then
            cboTrigger4.SelectedIndex = 0
            cboMark4.SelectedIndex = 0
            For intCounter = 1 To 20
                strTemp = Mid(strTrigger, intCounter, 1)
                If strTemp = "1" Then
                    cboTrigger4.SelectedIndex = intCounter
                End If
            Next

            For intCounter = 1 To 16
                strTemp = Mid(strMark, intCounter, 1)
                If strTemp = "1" Then
                    cboMark4.SelectedIndex = intCounter
                End If
            Next

        End If

        ' #5
        If intEvent = 5 Then
            cboTrigger5.SelectedIndex = 0
            cboMark5.SelectedIndex = 0
            For intCounter = 1 To 20
                strTemp = Mid(strTrigger, intCounter, 1)
                If strTemp = "1" Then
                    cboTrigger5.SelectedIndex = intCounter
                End If
            Next

            For intCounter = 1 To 16
                strTemp = Mid(strMark, intCounter, 1)
                If strTemp = "1" Then
                    cboMark5.SelectedIndex = intCounter
                End If
            Next

        End If

        ' #6
        If intEvent = 6 Then
            cboTrigger6.SelectedIndex = 0
            cboMark6.SelectedIndex = 0
            For intCounter = 1 To 20
                strTemp = Mid(strTrigger, intCounter, 1)
                If strTemp = "1" Then
                    cboTrigger6.SelectedIndex = intCounter
                End If
            Next

            For intCounter = 1 To 16
                strTemp = Mid(strMark, intCounter, 1)
                If strTemp = "1" Then
                    cboMark6.SelectedIndex = intCounter
                End If
            Next

        End If

        ' #7
        If intEvent = 7 Then
            cboTrigger7.SelectedIndex = 0
            cboMark7.SelectedIndex = 0
            For intCounter = 1 To 20
                strTemp = Mid(strTrigger, intCounter, 1)
                If strTemp = "1" Then
                    cboTrigger7.SelectedIndex = intCounter
                End If
            Next

            For intCounter = 1 To 16
                strTemp = Mid(strMark, intCounter, 1)
                If strTemp = "1" Then
                    cboMark7.SelectedIndex = intCounter
                End If
            Next

        End If

        ' #8
        If intEvent = 8 Then
            ' This is the last block; an intEvent below 1 or above 8 matches none of them and
            ' changes nothing.
            cboTrigger8.SelectedIndex = 0
            cboMark8.SelectedIndex = 0
            For intCounter = 1 To 20
                strTemp = Mid(strTrigger, intCounter, 1)
                If strTemp = "1" Then
                    cboTrigger8.SelectedIndex = intCounter
                End If
            Next

            For intCounter = 1 To 16
                strTemp = Mid(strMark, intCounter, 1)
                If strTemp = "1" Then
                    cboMark8.SelectedIndex = intCounter
                End If
            Next

        End If

    End Sub

    ''' <summary>
    ''' SelectAll must come first because GetClipboardContent copies only selected cells; the
    ''' selection is cleared afterwards so the grid looks unchanged.
    ''' </summary>
    Private Sub CopyToClipboardToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CopyToClipboardToolStripMenuItem.Click
        sprEM.SelectAll()
        Clipboard.SetDataObject(sprEM.GetClipboardContent())
        sprEM.ClearSelection()
    End Sub

    ''' <summary>
    ''' Copies the whole log by selecting all of it, reading the selected text and then clearing the
    ''' selection.
    ''' </summary>
    Private Sub cmdCopy_Click(sender As System.Object, e As System.EventArgs) Handles cmdCopy.Click
        rtbReceived.SelectAll()

        ' Copy selected text to clipboard
        Dim selectedText As String = rtbReceived.SelectedText
        ' Clipboard.SetText throws on an empty string, so an empty log is skipped.
        If selectedText <> "" Then Clipboard.SetText(selectedText, TextDataFormat.Text)
        rtbReceived.DeselectAll()
    End Sub
End Class
