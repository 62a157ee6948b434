''' <summary>
''' A test form for output lines: it mirrors eight LED toggles as a string of 0s and 1s and, when
''' booCOMPortOrJALROTECConnected is set, sends it over the shared comPort. After load, a timer tick
''' opens and configures the port, then sends "OCHK" followed by zero patterns; cmdOpenPort does a
''' shorter manual version. Each LED StateChanged handler calls CheckLEDs, which rebuilds and
''' resends the full pattern. Closing sends an all-zero pattern and "OCST", pulses a break, closes
''' the port, and then shows frmRotaryEncoder as a dialog.
''' </summary>
Public Class frmOutputLineCheck
    Sub CheckLEDs()
        Dim strBitPattern As String = "" 'Clear bit pattern

        ' Characters are appended from TTL2 down to ASC1, so the leftmost character is TTL2 and
        ' the rightmost is ASC1. For example, with only TTL2 and ASC1 on, the pattern is
        ' "10000001".
        If ledTTL2.Value = True Then strBitPattern = strBitPattern + "1" Else strBitPattern = strBitPattern + "0"
        If ledTTL1.Value = True Then strBitPattern = strBitPattern + "1" Else strBitPattern = strBitPattern + "0"
        If ledAud2.Value = True Then strBitPattern = strBitPattern + "1" Else strBitPattern = strBitPattern + "0"
        If ledAud1.Value = True Then strBitPattern = strBitPattern + "1" Else strBitPattern = strBitPattern + "0"
        If ledASC4.Value = True Then strBitPattern = strBitPattern + "1" Else strBitPattern = strBitPattern + "0"
        If ledASC3.Value = True Then strBitPattern = strBitPattern + "1" Else strBitPattern = strBitPattern + "0"
        If ledASC2.Value = True Then strBitPattern = strBitPattern + "1" Else strBitPattern = strBitPattern + "0"
        If ledASC1.Value = True Then strBitPattern = strBitPattern + "1" Else strBitPattern = strBitPattern + "0"

        txtBitPattern.Text = strBitPattern

        ' Each pattern goes out as one line ending in a line feed, and only while the connection
        ' flag is set. The text box is updated either way.
        If booCOMPortOrJALROTECConnected = True Then comPort.Write(strBitPattern + vbLf)
    End Sub
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Me.DestroyHandle()
    End Sub
    Private Sub ledUSB_StateChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles ledUSB.StateChanged
        ' ledUSB is not read by CheckLEDs, so toggling it only resends the pattern from the other
        ' eight LEDs.
        CheckLEDs()
    End Sub
    Private Sub ledASC1_StateChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles ledASC1.StateChanged
        CheckLEDs()
    End Sub
    Private Sub ledASC2_StateChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles ledASC2.StateChanged
        CheckLEDs()
    End Sub
    Private Sub ledASC3_StateChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles ledASC3.StateChanged
        CheckLEDs()
    End Sub
    Private Sub ledASC4_StateChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles ledASC4.StateChanged
        CheckLEDs()
    End Sub
    Private Sub ledAud1_StateChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles ledAud1.StateChanged
        CheckLEDs()
    End Sub
    Private Sub ledAud2_StateChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles ledAud2.StateChanged
        CheckLEDs()
    End Sub
    Private Sub ledTTL1_StateChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles ledTTL1.StateChanged
        CheckLEDs()
    End Sub
    Private Sub ledTTL2_StateChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles ledTTL2.StateChanged
        CheckLEDs()
    End Sub

    Private Sub frmOutputLineCheck_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Drives every line to zero before "OCST" is sent, so the outputs are cleared when the
        ' form closes.
        If booCOMPortOrJALROTECConnected = True Then
            comPort.Write("00000000" + vbLf)
            comPort.Write("OCST" + vbLf)
        End If

        If booCOMPortOrJALROTECConnected = True Then
            ' The break signal is raised and then dropped. After that, Wait(1000) pauses before
            ' the port is closed.
            comPort.BreakState = True
            comPort.BreakState = False
            Wait(1000)
            comPort.Close()
        End If

        ' ShowDialog blocks until frmRotaryEncoder is dismissed, so Me.Close runs only after that
        ' dialog returns.
        Me.Hide()
        My.Forms.frmRotaryEncoder.ShowDialog()
        My.Forms.frmRotaryEncoder.Focus()
        Me.Close()
    End Sub


    Private Sub frmOutputLineCheck_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        'Used for internal development testing. Use Ctrl+Alt+Shift+D to shrink or grow form.
        If e.Control = True AndAlso e.Shift = True AndAlso e.Alt = True AndAlso e.KeyCode = Keys.D Then
            ' Toggles the width between 1280 and 497 and recenters on the primary working area.
            ' For example, a 1920-wide area at width 497 gives Left = (1920 - 497) / 2 = 711.5,
            ' and the implicit integer conversion rounds this to 712.
            If Me.Width = 1280 Then
                Me.Width = 497
                Me.Left = (Screen.PrimaryScreen.WorkingArea.Width - Me.Width) / 2
                Me.Top = (Screen.PrimaryScreen.WorkingArea.Height - Me.Height) / 2
            Else
                Me.Width = 1280
                Me.Left = (Screen.PrimaryScreen.WorkingArea.Width - Me.Width) / 2
                Me.Top = (Screen.PrimaryScreen.WorkingArea.Height - Me.Height) / 2
            End If
        End If
    End Sub

    Private Sub frmOutputLineCheck_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' KeyPreview lets the form's KeyDown handler see the key shortcut even while a child
        ' control has focus.
        Me.KeyPreview = True
        ' Opening the port is deferred to the timer's first tick.
        tmrStartOutputLineCheck.Enabled = True
    End Sub




    Private Sub cmdOpenPort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOpenPort.Click
        ' Both the button and the timer are disabled after opening, which stops either one from
        ' calling Open on a port that is already open.
        If booCOMPortOrJALROTECConnected = True Then
            comPort.PortName = strCOMPort
            comPort.BaudRate = strBaudRate
            comPort.Open()
            comPort.Write("OCHK" + vbLf)
            comPort.Write("000000000" + vbLf)
            cmdOpenPort.Enabled = False
            tmrStartOutputLineCheck.Enabled = False
        End If
    End Sub

    Private Sub tmrStartOutputLineCheck_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrStartOutputLineCheck.Tick
        'Attempts to fix serial port read error with Reactions software
        If booCOMPortOrJALROTECConnected = True Then
            ' The timer is stopped first, so this setup runs only on the first tick.
            tmrStartOutputLineCheck.Enabled = False
            comPort.PortName = strCOMPort
            comPort.BaudRate = strBaudRate
            comPort.Parity = IO.Ports.Parity.None
            comPort.StopBits = IO.Ports.StopBits.One
            comPort.DataBits = 8
            ' A threshold of 1 makes the port raise DataReceived as soon as any byte arrives.
            comPort.ReceivedBytesThreshold = 1
            comPort.Open()
            comPort.BaseStream.Flush()          'Added effort to stop errors on close
            comPort.DiscardInBuffer()           'Added effort to stop errors on close
            comPort.DiscardOutBuffer()          'Added effort to stop errors on close
            comPort.Write("OCHK" + vbLf)
            comPort.Write("000000000" + vbLf)
            ' Wait(50) pauses briefly, and then the zero pattern is sent a second time.
            Wait(50)
            comPort.Write("000000000" + vbLf)
            cmdOpenPort.Enabled = False
            txtBitPattern.Text = "000000000"
        End If
    End Sub
End Class
