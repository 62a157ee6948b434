Partial Public Class frmDSResponseEchoTTLe
    Inherits System.Windows.Forms.Form

#Region "Serial Port Delarations and Routines"

    'Modified to allow it to send to the correct port
    Private Sub comPort_DataReceived(ByVal sender As System.Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles comPort.DataReceived
        'The DataReceived event Is raised on the secondary thread so we cannot just write the data to the the display textbox. It must be invoked.
        '--The System.IO.Ports.SerialPort.ReadExisting() method Is called to read any data currently in the receive buffer And return it as a System.String
        Me.ReceivedText(comPort.ReadExisting)
    End Sub

    'This is called from the above to allow the trips crossing the thread to work...
    Private Sub ReceivedText(ByVal [text] As String)
        'this control lets us know if we need to use the Invoke method because its on a different thread
        If Me.rtbReceived.InvokeRequired Then
            'It's on a different thread, so use Invoke.
            Dim x As New SetTextCallback(AddressOf ReceivedText)
            ' BeginInvoke queues the call for the UI thread without blocking the serial thread; the
            ' re-entered call then finds InvokeRequired False and takes the Else
            ' branch.
            Me.BeginInvoke(x, New Object() {(text)})
        Else
            'Finally, If it is on the same thread, we can just access it directly.
            strBuffer = strBuffer & text
            ' This is the character length of the whole accumulated buffer, not the size of the
            ' latest chunk.
            intBytesReceived = strBuffer.Length
            rtbReceived.Text = rtbReceived.Text & text
            ' Placing a zero-length selection at the end and scrolling keeps the newest received
            ' text in view.
            rtbReceived.Select(rtbReceived.TextLength, 0)
            rtbReceived.ScrollToCaret()
        End If
    End Sub

#End Region

    ''' <summary>
    ''' The rotary encoder window is reopened only when the echo window was not closed through Done
    ''' and a port was connected.
    ''' </summary>
    Private Sub frmDSResponseEcho_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs)
        If Not booDoneEnabled Then
            If booCOMPortOrJALROTECConnected = True Then 'Since the RE program MIGHT have been active, open it again...
                ' ShowDialog is modal, so Dispose below runs only after that window is closed.
                frmRotaryEncoder.ShowDialog()
            End If
        End If

        Dispose()
    End Sub

    Private Sub frmDSResponseEchoTTLe_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Cursor = System.Windows.Forms.Cursors.Default
        ' Hiding first removes the window from view before the module buttons are enabled again.
        Hide()
        EnableModuleButtons()

        If Not booDoneEnabled Then
            If booCOMPortOrJALROTECConnected = True Then
                ' Setting and then clearing BreakState sends a break condition on the transmit
                ' line before the port is closed.
                comPort.BreakState = True
                comPort.BreakState = False
                comPort.Close()
            End If
        End If
    End Sub

    Private Sub frmDSResponseEchoTTLe_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        'Quick hack to resize the window between being small and large...
        If e.Control = True AndAlso e.Shift = True AndAlso e.Alt = True AndAlso e.KeyCode = Keys.D Then
            ' Ctrl+Shift+Alt+D toggles between 1280 and 994 pixels wide. Any other width is
            ' treated as the small size and goes to 1280.
            If Me.Width = 1280 Then
                Me.Width = 994
                ' For example, on a 1920-pixel working area a 994-pixel window gets Left = (1920 -
                ' 994) / 2 = 463.
                Me.Left = CInt((Screen.PrimaryScreen.WorkingArea.Width - Me.Width) / 2) 'Center the window
                Me.Top = CInt((Screen.PrimaryScreen.WorkingArea.Height - Me.Height) / 2) 'Center the window
            Else
                Me.Width = 1280 'Works on smaller screens, but you cannot see the arm buttons
                Me.Left = CInt((Screen.PrimaryScreen.WorkingArea.Width - Me.Width) / 2) 'Center the window
                Me.Top = CInt((Screen.PrimaryScreen.WorkingArea.Height - Me.Height) / 2) 'Center the window
            End If
        End If
    End Sub

    Private Sub frmEG_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' KeyPreview lets the form see the key combination even when a child control has focus.
        Me.KeyPreview = True

        'Connect to the serial port...
        If booCOMPortOrJALROTECConnected = True Then
            comPort.PortName = strCOMPort
            ' CInt throws if strBaudRate is not numeric, and Open below throws if the port is
            ' missing or in use.
            comPort.BaudRate = CInt(strBaudRate)
            ' The port is set to 8 data bits, no parity and one stop bit.
            comPort.Parity = System.IO.Ports.Parity.None
            comPort.StopBits = System.IO.Ports.StopBits.One
            comPort.DataBits = 8

            'Now open the serial port...
            comPort.Open()
        End If

        '*****************************************
        'So now that it is connected, set a bunch of stuff to work with the module...
        'Because the D and S on the front are really just one module without regard to the front input(s) selected...
        '(or all outputs active, or only one, or more...):
        'ModuleName = DS
        'C? = Can't have both perfectly NOTE C0...
        '(or all outputs active, or only one, or more...):
        'B? = from 1 to Max (4 on DS) (we will be able to determine output(s)? This is obviously port based resolution)
        'S? = only reports the single port address of the port that ACTUALLY will trigger the output once one word is recognized
        'R? = If the input(s) is TTLr and we have the RT option installed BOTH? or EITHER? of the R? responses will be displayed...
        '****************************************

        'Configure how the datagridview displays.
        sprDSCAR.Columns.Add("Port Trigger", "Port Trigger")
        sprDSCAR.Columns.Add("RT", "RT")
        sprDSCAR.Columns.Add("Port Out", "Port Out")
        sprDSCAR.Columns.Add("RT Duration", "RT Duration")

        ' The indexes 0 to 3 follow the order of the Add calls above, so reordering those calls
        ' changes which column gets these settings.
        sprDSCAR.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        sprDSCAR.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        sprDSCAR.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        sprDSCAR.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        ' Four columns of 125 pixels each make the grid content 500 pixels wide.
        sprDSCAR.Columns(0).Width = 125
        sprDSCAR.Columns(1).Width = 125
        sprDSCAR.Columns(2).Width = 125
        sprDSCAR.Columns(3).Width = 125
    End Sub

End Class
