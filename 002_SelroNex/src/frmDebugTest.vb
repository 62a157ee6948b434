''' <summary>
''' A debug form that exchanges text with a serial device and checks for newer software on a web
''' server. Typed commands go out over the port. Incoming data is passed to the UI thread, shown,
''' and gathered in a buffer that is cut at each ';'. An update check points a browser control at a
''' query that carries the PC and firmware values. A timer then polls the returned page until it
''' holds "EDAT;", holds "ERROR", or the wait count passes 120. The menu check first asks the device
''' for its firmware value and compares both values; the other check sets the automatic flag and
''' compares only the PC value.
''' </summary>
Public Class frmDebugTest

    ''' <summary>
    ''' Serial text not yet consumed; the menu check clears it, and ReceivedText drops everything up
    ''' to the first ';' once one arrives.
    ''' </summary>
    Private strBuffer As String
    ''' <summary>
    ''' One-based position of the first ';' in strBuffer, or 0 when there is none.
    ''' </summary>
    Private intStopCharPos As Integer
    ''' <summary>
    ''' Set by ReceivedText to the trimmed text between the buffer's first character and its first
    ''' ';'.
    ''' </summary>
    Public strLastARMData As String

    Private strHTML As String
    Private intPCServerVersion As Integer
    Private intARMServerVersion As Integer
    Private intPCDate As Integer
    Private intARMDate As Integer
    ''' <summary>
    ''' Timer ticks without the "EDAT;" marker; more than 120 ends the check as a timeout.
    ''' </summary>
    Private intUpdateServerWaitCount As Integer
    Private strUpdateMessage As String
    ''' <summary>
    ''' Count of version mismatches in either direction; any nonzero count offers the update dialog.
    ''' </summary>
    Private intUpdateCount As Integer

    Private Sub frmDebugTest_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadConfigSettings()

        ' The PC value is shown in txtPCVer, and both checks read it back from there, so editing
        ' the box changes what is sent.
        intPCDate = 20120101
        txtPCVer.Text = intPCDate
        txtPCVer.Invalidate()

        ' The port is set to 8 data bits, no parity and one stop bit at the configured baud rate;
        ' it is opened only when the flag is set, and each write tests the same flag.
        comPort.PortName = strCOMPort
        comPort.BaudRate = CInt(strBaudRate)
        comPort.Parity = IO.Ports.Parity.None
        comPort.StopBits = IO.Ports.StopBits.One
        comPort.DataBits = 8
        If booCOMPortOrJALROTECConnected Then comPort.Open()
    End Sub

    Private Sub cmdDone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDone.Click
        comPort.Close()
        Me.Close()
    End Sub

    Private Sub cmdSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSend.Click

        ' A line feed (Chr(&HA)) ends each command sent to the device.
        If booCOMPortOrJALROTECConnected Then comPort.Write("" & txtSend.Text & Chr(&HA))

        txtSend.Text = ""
    End Sub

    Private Sub cmdCheckURL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCheckURL.Click

        strHTML = ""
        intUpdateServerWaitCount = 0
        intUpdateCount = 0
        strUpdateMessage = ""

        booAutomaticUpdateCheck = True

        If booAutomaticUpdateCheck = True Then intARMDate = 1

        ' Implicit conversion from the text boxes; text that is not numeric throws here before any
        ' request is made.
        intARMDate = txtARMVer.Text
        intPCDate = txtPCVer.Text

        ' Navigate returns at once, so the reply is read later by tmrUpdateCheck_Tick.
        wwwUpdateCheck.Navigate("http://" & strJALROTECUpdateServer & "/jalrotec_update_check/update.php?pc=" & intPCDate & "&arm=" & intARMDate & "&serial=" & strJALROTECSerial)

        tmrUpdateCheck.Enabled = True

    End Sub

    Private Sub tmrUpdateCheck_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrUpdateCheck.Tick

        Dim b() As String

        Dim d As DialogResult
        Dim DR As DialogResult

        strHTML = wwwUpdateCheck.DocumentText

        If InStrRev(strHTML, "EDAT;") Then

            tmrUpdateCheck.Enabled = False

            ' Reply fields are split on ';'; for "5;7;EDAT;" b(0) is "5" (PC) and b(1) is "7"
            ' (firmware).
            b = strHTML.Split(";")

            'PC VERSION CHECK
            intPCServerVersion = b(0)

            ' With the automatic flag set, a matching PC value adds no message, so only a mismatch
            ' can raise a dialog.
            If booAutomaticUpdateCheck = False Then
                If intPCDate = intPCServerVersion Then strUpdateMessage = "You are using the latest version of the PC software." & vbCrLf & vbCrLf
            End If
            If intPCDate < intPCServerVersion Then
                intUpdateCount += 1
                strUpdateMessage = "Software ver " & intPCServerVersion & " is now available, " & intPCDate & " currently installed." & vbCrLf & vbCrLf
            End If
            If intPCDate > intPCServerVersion Then
                intUpdateCount += 1
                strUpdateMessage = "You are currently using a BETA version of the PC software and should switch to a final release version when available." & vbCrLf & vbCrLf
            End If

            'ARM VERSION CHECK
            If booAutomaticUpdateCheck = False Then
                ' Firmware is compared only on the menu check, and its messages are appended after
                ' the PC message.
                intARMServerVersion = b(1)
                If intARMDate = intARMServerVersion Then strUpdateMessage = strUpdateMessage & "You are using the latest version of the JALROTEC firmware." & vbCrLf & vbCrLf
                If intARMDate < intARMServerVersion Then
                    intUpdateCount += 1
                    strUpdateMessage = strUpdateMessage & "Firmware ver " & intARMServerVersion & " is now available, " & intARMDate & " currently installed." & vbCrLf & vbCrLf
                End If
                If intARMDate > intARMServerVersion Then
                    intUpdateCount += 1
                    strUpdateMessage = strUpdateMessage & "You are currently using a BETA version of the JALROTEC firmware and should switch to a final release version when available." & vbCrLf & vbCrLf

                End If
            End If

        Else
            ' Ticks count only while the marker is absent.
            intUpdateServerWaitCount += 1
        End If

        'POSITIVE NEW VERSION FOUND - DO AN UPDATE
        If intUpdateCount > 0 Then

            ' Yes opens the support page in the default browser; No and Cancel do nothing.
            DR = MessageBox.Show("Updates are available for your TelviZo." & vbCrLf & vbCrLf & strUpdateMessage & "Would you like to update?", "JALROTEC Automatic Update Service", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
            If DR = Windows.Forms.DialogResult.Yes Then
                Process.Start("http://www.support-site.example/support.html")
            End If
        Else
            ' The timer is off here only after the marker was handled this tick, so the "no
            ' updates" dialog appears once, and only for the menu check.
            If Not booAutomaticUpdateCheck AndAlso Not tmrUpdateCheck.Enabled Then
                d = MessageBox.Show("There are currently no available updates for your TelviZo." & vbCrLf & vbCrLf & strUpdateMessage & "Would you like to vist the update website anyway?", "JALROTEC Automatic Update Service", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                If d = Windows.Forms.DialogResult.Yes Then
                    Process.Start("http://www.support-site.example/support.html")
                End If
            End If
        End If

        'ERROR OCCURRED
        If InStrRev(strHTML, "ERROR") Then
            ' "ERROR" anywhere in the page stops polling, whether or not the marker arrived.
            tmrUpdateCheck.Enabled = False
            MessageBox.Show("An error has occurred when communicating with the update server.", "JALROTEC Automatic Update Service", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

        'TIMEOUT - ESCAPE IF NO INPUT
        If intUpdateServerWaitCount > 120 Then
            tmrUpdateCheck.Enabled = False
            MessageBox.Show("A timeout has occurred when contacting the update server. Please check your network connection.", "JALROTEC Automatic Update Service", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub

    Private Sub cmdTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTest.Click
        Process.Start("http://www.support-site.example/support.html")
    End Sub

    Private Sub cmdMenuUpdateCheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMenuUpdateCheck.Click

        strBuffer = ""
        rtbReceived.Text = ""


        ' Wait(100) gives the device time to answer, and ReceivedText appends the reply to
        ' rtbReceived. If the reply contains ';', its first eight characters become the firmware
        ' value ("12345678;x" gives "12345678"); otherwise "1" is used.
        If booCOMPortOrJALROTECConnected Then comPort.Write("FIRM" & Chr(&HA))
        Wait(100)

        Dim str As String = rtbReceived.Text
        If InStr(str, ";") Then
            txtARMVer.Text = Mid(str, 1, 8)
        Else
            txtARMVer.Text = "1"
        End If


        strHTML = ""
        intUpdateServerWaitCount = 0
        intUpdateCount = 0
        strUpdateMessage = ""

        booAutomaticUpdateCheck = False

        If booAutomaticUpdateCheck = True Then intARMDate = 1


        intARMDate = txtARMVer.Text
        intPCDate = txtPCVer.Text

        wwwUpdateCheck.Navigate("http://" & strJALROTECUpdateServer & "/jalrotec_update_check/update.php?pc=" & intPCDate & "&arm=" & intARMDate & "&serial=" & strJALROTECSerial)

        tmrUpdateCheck.Enabled = True

    End Sub

    Private Sub comPort_DataReceived(ByVal sender As System.Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles comPort.DataReceived
        ' DataReceived runs on a worker thread, so the text is handed to ReceivedText and not
        ' written to controls here.
        ReceivedText(comPort.ReadExisting())
    End Sub

    Public Delegate Sub SetTextCallback(ByVal [text] As String)

    Private Sub ReceivedText(ByVal [text] As String)

        ' BeginInvoke queues this same method on the UI thread without waiting, so chunks are
        ' applied in posting order.
        If Me.rtbReceived.InvokeRequired Then
            Dim x As New SetTextCallback(AddressOf ReceivedText)
            Me.BeginInvoke(x, New Object() {(text)})
        Else
            Me.rtbReceived.Text &= [text]
            strBuffer = strBuffer & [text]
            ' Only the first ';' is handled per call. For buffer "X123;rest", the position is 5,
            ' strLastARMData becomes "123" and the buffer keeps "rest"; any later ';' waits for
            ' the next chunk.
            intStopCharPos = InStr(strBuffer, ";")

            'if we have some text
            If intStopCharPos Then

                'its ARM data
                strLastARMData = Trim(Mid(strBuffer, 2, intStopCharPos - 2))

                'strip data from buffer
                strBuffer = Microsoft.VisualBasic.Right(strBuffer, Len(strBuffer) - intStopCharPos)

                ' Moves the caret to the end so the newest text stays visible.
                rtbReceived.Select(rtbReceived.TextLength, 0)
                rtbReceived.ScrollToCaret()

            End If
        End If
    End Sub

    Private Sub cmdUsageReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUsageReport.Click

        ' Opens the usage report page in the default browser.
        Process.Start("http://203.0.113.10/jalrotec_update_check/report.php")

    End Sub
End Class
