''' <summary>
''' Lets the user switch sixteen on-screen LED controls and sends their combined state as a string
''' of 1s and 0s over the serial port comPort, one line per change, ended by a line feed. On load a
''' timer starts. On each tick, once booCOMPortOrJALROTECConnected is True, the timer opens the
''' port, sends "OCTL" and all-zero patterns, and stops itself. After that, every LED StateChanged
''' handler calls CheckLEDs, which rebuilds the whole pattern and resends it. Closing the form sends
''' zeros and "OCST", pulses a break, closes the port and hands control to frmRotaryEncoder as a
''' modal dialog.
''' </summary>
Public Class frmOutputLineCheckTTLe

    '*****************************************************************************************************
    '*****************************************************************************************************
    '*****************************************************************************************************
    '******
    '******         Start of Code to enable form resizing so Window users can see everything on the screen
    '******
    '*****************************************************************************************************
    '*****************************************************************************************************
    '*****************************************************************************************************

    'This hidden control (Ctrl+Shift+Alt+D) is for users with higher resoltion screens to toggle the
    're-sizing of any form to the normal resolution of a laptop with a Window-based OS.
    Private Sub frmOutputLineCheckTTLe_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' This shortcut reaches the form even when a child control has focus, because Load sets
        ' KeyPreview to True.
        If e.Control AndAlso e.Shift AndAlso e.Alt AndAlso e.KeyCode = Keys.D Then
            ' Only a width of exactly 1280 shrinks to 880, and any other width, including the
            ' design width, becomes 1280. Both branches then centre the form on the primary
            ' screen's working area, so a 1920-pixel working area with width 1280 gives Left =
            ' (1920 - 1280) / 2 = 320.
            If Me.Width = 1280 Then
                Me.Width = 880
                Me.Left = (Screen.PrimaryScreen.WorkingArea.Width - Me.Width) / 2
                Me.Top = (Screen.PrimaryScreen.WorkingArea.Height - Me.Height) / 2
            Else
                Me.Width = 1280
                Me.Left = (Screen.PrimaryScreen.WorkingArea.Width - Me.Width) / 2
                Me.Top = (Screen.PrimaryScreen.WorkingArea.Height - Me.Height) / 2
            End If
        End If
    End Sub

    Private Sub btnDisconnect_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDisconnect.Click
        Me.DestroyHandle()           ' Close frmOutputLineCheck
    End Sub

    ''' <summary>
    ''' Builds the pattern left to right in a fixed order: TTL2, TTL1, Aud2, Aud1, ASC4 to ASC1,
    ''' then TTLeOut8 to TTLeOut1. Each of the sixteen controls adds one character, so with only
    ''' ASC1 and TTLeOut1 lit the result is "0000000100000001". The whole pattern is rebuilt and
    ''' resent whichever control changed.
    ''' </summary>
    Public Sub CheckLEDs()
        Dim strBitPattern As String = ""
        If ledTTL2.Value = True Then
            strBitPattern = strBitPattern & "1"
        Else
            strBitPattern = strBitPattern & "0"
        End If
        If ledTTL1.Value = True Then
            strBitPattern = strBitPattern & "1"
        Else
            strBitPattern = strBitPattern & "0"
        End If

        If ledAud2.Value = True Then
            strBitPattern = strBitPattern & "1"
        Else
            strBitPattern = strBitPattern & "0"
        End If

        If ledAud1.Value = True Then
            strBitPattern = strBitPattern & "1"
        Else
            strBitPattern = strBitPattern & "0"
        End If

        If ledASC4.Value = True Then
            strBitPattern = strBitPattern & "1"
        Else
            strBitPattern = strBitPattern & "0"
        End If

        If ledASC3.Value = True Then
            strBitPattern = strBitPattern & "1"
        Else
            strBitPattern = strBitPattern & "0"
        End If

        If ledASC2.Value = True Then
            strBitPattern = strBitPattern & "1"
        Else
            strBitPattern = strBitPattern & "0"
        End If

        If ledASC1.Value = True Then
            strBitPattern = strBitPattern & "1"
        Else
            strBitPattern = strBitPattern & "0"
        End If

        If ledTTLeOut8.Value = True Then
            strBitPattern = strBitPattern & "1"
        Else
            strBitPattern = strBitPattern & "0"
        End If

        If ledTTLeOut7.Value = True Then
            strBitPattern = strBitPattern & "1"
        Else
            strBitPattern = strBitPattern & "0"
        End If

        If ledTTLeOut6.Value = True Then
            strBitPattern = strBitPattern & "1"
        Else
            strBitPattern = strBitPattern & "0"
        End If

        If ledTTLeOut5.Value = True Then
            strBitPattern = strBitPattern & "1"
        Else
            strBitPattern = strBitPattern & "0"
        End If

        If ledTTLeOut4.Value = True Then
            strBitPattern = strBitPattern & "1"
        Else
            strBitPattern = strBitPattern & "0"
        End If

        If ledTTLeOut3.Value = True Then
            strBitPattern = strBitPattern & "1"
        Else
            strBitPattern = strBitPattern & "0"
        End If

        If ledTTLeOut2.Value = True Then
            strBitPattern = strBitPattern & "1"
        Else
            strBitPattern = strBitPattern & "0"
        End If

        If ledTTLeOut1.Value = True Then
            strBitPattern = strBitPattern & "1"
        Else
            strBitPattern = strBitPattern & "0"
        End If

        ' The text box is updated even when no connection is flagged, so the pattern can be
        ' checked on screen alone.
        txtBitPattern.Text = strBitPattern

        ' Each pattern goes out as a single line ended by vbLf, and only while the connection flag
        ' is set.
        If booCOMPortOrJALROTECConnected = True Then
            comPort.Write(strBitPattern & vbLf)
        End If


    End Sub

    ''' <summary>
    ''' The all-zero pattern is written before "OCST", so every line is set to 0 before that command
    ''' is sent.
    ''' </summary>
    Private Sub frmOutputLineCheckTTLe_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If booCOMPortOrJALROTECConnected = True Then
            comPort.Write("0000000000000000" & vbLf)
            comPort.Write("OCST" & vbLf)
        End If
        If booCOMPortOrJALROTECConnected = True Then
            ' Setting BreakState True then False sends a short break condition on the line, and
            ' Wait(1000) is called before the port is closed.
            comPort.BreakState = True
            comPort.BreakState = False
            Wait(1000)
            comPort.Close()
        End If
        Me.Hide()
        ' ShowDialog blocks until frmRotaryEncoder closes, so the Focus call and Me.Close only run
        ' after the user leaves that form. This form is hidden first so it is not visible behind
        ' the dialog.
        frmRotaryEncoder.ShowDialog()
        frmRotaryEncoder.Focus()
        Me.Close()
    End Sub

    Private Sub frmOutputLineCheckTTLe_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' KeyPreview lets the form's KeyDown handler see Ctrl+Shift+Alt+D before the focused
        ' control does.
        Me.KeyPreview = True
        ' The port is not opened here. It is opened from the timer tick, which waits until the
        ' connection flag is set.
        tmrStartOutputLineCheck.Enabled = True
    End Sub

    ''' <summary>
    ''' Every LED handler below only calls CheckLEDs, so a single toggle resends the complete
    ''' pattern rather than just the changed bit.
    ''' </summary>
    Private Sub ledTTL2_StateChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles ledTTL2.StateChanged
        CheckLEDs()
    End Sub

    Private Sub ledTTL1_StateChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles ledTTL1.StateChanged
        CheckLEDs()
    End Sub

    Private Sub ledAud2_StateChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles ledAud2.StateChanged
        CheckLEDs()
    End Sub

    Private Sub ledAud1_StateChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles ledAud1.StateChanged
        CheckLEDs()
    End Sub

    Private Sub ledASC4_StateChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles ledASC4.StateChanged
        CheckLEDs()
    End Sub

    Private Sub ledASC3_StateChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles ledASC3.StateChanged
        CheckLEDs()
    End Sub

    Private Sub ledASC2_StateChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles ledASC2.StateChanged
        CheckLEDs()
    End Sub

    Private Sub ledASC1_StateChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles ledASC1.StateChanged
        CheckLEDs()
    End Sub

    Private Sub ledTTLeOut7_StateChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles ledTTLeOut7.StateChanged
        CheckLEDs()
    End Sub

    Private Sub ledTTLeOut6_StateChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles ledTTLeOut6.StateChanged
        CheckLEDs()
    End Sub

    Private Sub ledTTLeOut5_StateChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles ledTTLeOut5.StateChanged
        CheckLEDs()
    End Sub

    Private Sub ledTTLeOut4_StateChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles ledTTLeOut4.StateChanged
        CheckLEDs()
    End Sub

    Private Sub ledTTLeOut3_StateChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles ledTTLeOut3.StateChanged
        CheckLEDs()
    End Sub

    Private Sub ledTTLeOut2_StateChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles ledTTLeOut2.StateChanged
        CheckLEDs()
    End Sub

    Private Sub ledTTLeOut1_StateChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles ledTTLeOut1.StateChanged
        CheckLEDs()
    End Sub

    ''' <summary>
    ''' While the connection flag is False the tick does nothing and the timer keeps running, so it
    ''' tries again on the next tick.
    ''' </summary>
    Private Sub tmrStartOutputLineCheck_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrStartOutputLineCheck.Tick

        If booCOMPortOrJALROTECConnected = True Then

            ' The timer is disabled before the port is opened, so a later tick cannot run this
            ' setup a second time on an already open port.
            tmrStartOutputLineCheck.Enabled = False

            ' The port is set to 8 data bits, no parity and one stop bit. A ReceivedBytesThreshold
            ' of 1 makes DataReceived fire for every byte received.
            comPort.PortName = strCOMPort
            comPort.BaudRate = strBaudRate
            comPort.Parity = IO.Ports.Parity.None
            comPort.StopBits = IO.Ports.StopBits.One
            comPort.DataBits = 8
            comPort.ReceivedBytesThreshold = 1

            comPort.Open()


            ' Flushing and discarding both buffers drops any leftover bytes, so the first command
            ' is not mixed with stale data.
            comPort.BaseStream.Flush()
            comPort.DiscardInBuffer()
            comPort.DiscardOutBuffer()



            ' "OCTL" is sent first, then the zero pattern twice, with Wait(50) called between the
            ' two writes.
            comPort.Write("OCTL" & vbLf)
            comPort.Write("00000000000000000" & vbLf)
            Wait(50)
            comPort.Write("00000000000000000" & vbLf)
            ' Disabling cmdOpenPort stops the port from being opened a second time from that
            ' button while it is in use here.
            cmdOpenPort.Enabled = False
            ' The text box starts at sixteen zeros, which is the same length and format that
            ' CheckLEDs produces.
            txtBitPattern.Text = "0000000000000000"
        End If
    End Sub
End Class
