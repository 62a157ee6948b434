' Keeps the port-pattern text boxes in step with the form's LED controls, and handles the file,
' help and memory commands. Each LED StateChanged handler in this file calls CheckLEDs, which
' rebuilds three 20-character input patterns (A, B, C) and one 16-character output pattern from
' the LED values and writes them into text boxes. SaveAsDSREFile writes those text boxes and the
' numeric settings as bracketed section headers, each followed by a value line. OpenDSREFile
' chooses a file, updates the title and menu captions, and then hands off to LoadDSREFile.
' NewOrClose resets the filename, the numeric defaults, the checkbox and every LED. Load_SPM_File
' fills a grid from tab-separated lines, and cmdClearMemory clears shared counters and buffers
' before sending a command over the serial port.
Imports System.IO.Ports
Imports System.IO
Imports System.Drawing.Printing
Partial Public Class frmDSResponseEchoTTLe
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' None of these output-LED handlers uses sender or e. Each one rebuilds every pattern string,
    ''' so the result is the same whichever LED changed.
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

    ''' <summary>
    ''' Rebuilds all four pattern strings from scratch on every call, so the text boxes always match
    ''' the current LED values. Within each group, the highest-numbered LED comes first, so the
    ''' leftmost character is the highest line of the first group.
    ''' </summary>
    Sub CheckLEDs()

        ' The three input strings and the output string are each built by appending one character
        ' per LED, "1" for on and "0" for off.
        Dim strLEDStateOut, strLEDStateAb, strLEDStateBb, strLEDStateCb As String

        strLEDStateAb = ""
        strLEDStateBb = ""
        strLEDStateCb = ""

        ' Port A order is KeyPad 4..1, Opto 4..1, TTLIn 2..1, Mic 2..1 and TTLe 8..1, giving 20
        ' characters. For example, with only ledKeyPad4A on the result is "10000000000000000000",
        ' and with only ledTTLe1A on it is "00000000000000000001".
        If ledKeyPad4A.Value = True Then strLEDStateAb = strLEDStateAb & "1" Else strLEDStateAb = strLEDStateAb & "0"
        If ledKeyPad3A.Value = True Then strLEDStateAb = strLEDStateAb & "1" Else strLEDStateAb = strLEDStateAb & "0"
        If ledKeyPad2A.Value = True Then strLEDStateAb = strLEDStateAb & "1" Else strLEDStateAb = strLEDStateAb & "0"
        If ledKeyPad1A.Value = True Then strLEDStateAb = strLEDStateAb & "1" Else strLEDStateAb = strLEDStateAb & "0"


        If ledOpto4A.Value = True Then strLEDStateAb = strLEDStateAb & "1" Else strLEDStateAb = strLEDStateAb & "0"
        If ledOpto3A.Value = True Then strLEDStateAb = strLEDStateAb & "1" Else strLEDStateAb = strLEDStateAb & "0"
        If ledOpto2A.Value = True Then strLEDStateAb = strLEDStateAb & "1" Else strLEDStateAb = strLEDStateAb & "0"
        If ledOpto1A.Value = True Then strLEDStateAb = strLEDStateAb & "1" Else strLEDStateAb = strLEDStateAb & "0"


        If ledTTLIn2A.Value = True Then strLEDStateAb = strLEDStateAb & "1" Else strLEDStateAb = strLEDStateAb & "0"
        If ledTTLIn1A.Value = True Then strLEDStateAb = strLEDStateAb & "1" Else strLEDStateAb = strLEDStateAb & "0"

        If ledMic2A.Value = True Then strLEDStateAb = strLEDStateAb & "1" Else strLEDStateAb = strLEDStateAb & "0"
        If ledMic1A.Value = True Then strLEDStateAb = strLEDStateAb & "1" Else strLEDStateAb = strLEDStateAb & "0"

        If ledTTLe8A.Value = True Then strLEDStateAb = strLEDStateAb & "1" Else strLEDStateAb = strLEDStateAb & "0"
        If ledTTLe7A.Value = True Then strLEDStateAb = strLEDStateAb & "1" Else strLEDStateAb = strLEDStateAb & "0"
        If ledTTLe6A.Value = True Then strLEDStateAb = strLEDStateAb & "1" Else strLEDStateAb = strLEDStateAb & "0"
        If ledTTLe5A.Value = True Then strLEDStateAb = strLEDStateAb & "1" Else strLEDStateAb = strLEDStateAb & "0"
        If ledTTLe4A.Value = True Then strLEDStateAb = strLEDStateAb & "1" Else strLEDStateAb = strLEDStateAb & "0"
        If ledTTLe3A.Value = True Then strLEDStateAb = strLEDStateAb & "1" Else strLEDStateAb = strLEDStateAb & "0"
        If ledTTLe2A.Value = True Then strLEDStateAb = strLEDStateAb & "1" Else strLEDStateAb = strLEDStateAb & "0"
        If ledTTLe1A.Value = True Then strLEDStateAb = strLEDStateAb & "1" Else strLEDStateAb = strLEDStateAb & "0"


        ' Port B uses exactly the same group and bit order as port A, so position n means the same
        ' line on both ports.
        If ledKeyPad4B.Value = True Then strLEDStateBb = strLEDStateBb & "1" Else strLEDStateBb = strLEDStateBb & "0"
        If ledKeyPad3B.Value = True Then strLEDStateBb = strLEDStateBb & "1" Else strLEDStateBb = strLEDStateBb & "0"
        If ledKeyPad2B.Value = True Then strLEDStateBb = strLEDStateBb & "1" Else strLEDStateBb = strLEDStateBb & "0"
        If ledKeyPad1B.Value = True Then strLEDStateBb = strLEDStateBb & "1" Else strLEDStateBb = strLEDStateBb & "0"


        If ledOpto4B.Value = True Then strLEDStateBb = strLEDStateBb & "1" Else strLEDStateBb = strLEDStateBb & "0"
        If ledOpto3B.Value = True Then strLEDStateBb = strLEDStateBb & "1" Else strLEDStateBb = strLEDStateBb & "0"
        If ledOpto2B.Value = True Then strLEDStateBb = strLEDStateBb & "1" Else strLEDStateBb = strLEDStateBb & "0"
        If ledOpto1B.Value = True Then strLEDStateBb = strLEDStateBb & "1" Else strLEDStateBb = strLEDStateBb & "0"


        If ledTTLIn2B.Value = True Then strLEDStateBb = strLEDStateBb & "1" Else strLEDStateBb = strLEDStateBb & "0"
        If ledTTLIn1B.Value = True Then strLEDStateBb = strLEDStateBb & "1" Else strLEDStateBb = strLEDStateBb & "0"

        If ledMic2B.Value = True Then strLEDStateBb = strLEDStateBb & "1" Else strLEDStateBb = strLEDStateBb & "0"
        If ledMic1B.Value = True Then strLEDStateBb = strLEDStateBb & "1" Else strLEDStateBb = strLEDStateBb & "0"

        If ledTTLe8B.Value = True Then strLEDStateBb = strLEDStateBb & "1" Else strLEDStateBb = strLEDStateBb & "0"
        If ledTTLe7B.Value = True Then strLEDStateBb = strLEDStateBb & "1" Else strLEDStateBb = strLEDStateBb & "0"
        If ledTTLe6B.Value = True Then strLEDStateBb = strLEDStateBb & "1" Else strLEDStateBb = strLEDStateBb & "0"
        If ledTTLe5B.Value = True Then strLEDStateBb = strLEDStateBb & "1" Else strLEDStateBb = strLEDStateBb & "0"
        If ledTTLe4B.Value = True Then strLEDStateBb = strLEDStateBb & "1" Else strLEDStateBb = strLEDStateBb & "0"
        If ledTTLe3B.Value = True Then strLEDStateBb = strLEDStateBb & "1" Else strLEDStateBb = strLEDStateBb & "0"
        If ledTTLe2B.Value = True Then strLEDStateBb = strLEDStateBb & "1" Else strLEDStateBb = strLEDStateBb & "0"
        If ledTTLe1B.Value = True Then strLEDStateBb = strLEDStateBb & "1" Else strLEDStateBb = strLEDStateBb & "0"


        ' Port C follows the same 20-character layout as ports A and B.
        If ledKeyPad4C.Value = True Then strLEDStateCb = strLEDStateCb & "1" Else strLEDStateCb = strLEDStateCb & "0"
        If ledKeyPad3C.Value = True Then strLEDStateCb = strLEDStateCb & "1" Else strLEDStateCb = strLEDStateCb & "0"
        If ledKeyPad2C.Value = True Then strLEDStateCb = strLEDStateCb & "1" Else strLEDStateCb = strLEDStateCb & "0"
        If ledKeyPad1C.Value = True Then strLEDStateCb = strLEDStateCb & "1" Else strLEDStateCb = strLEDStateCb & "0"


        If ledOpto4C.Value = True Then strLEDStateCb = strLEDStateCb & "1" Else strLEDStateCb = strLEDStateCb & "0"
        If ledOpto3C.Value = True Then strLEDStateCb = strLEDStateCb & "1" Else strLEDStateCb = strLEDStateCb & "0"
        If ledOpto2C.Value = True Then strLEDStateCb = strLEDStateCb & "1" Else strLEDStateCb = strLEDStateCb & "0"
        If ledOpto1C.Value = True Then strLEDStateCb = strLEDStateCb & "1" Else strLEDStateCb = strLEDStateCb & "0"


        If ledTTLIn2C.Value = True Then strLEDStateCb = strLEDStateCb & "1" Else strLEDStateCb = strLEDStateCb & "0"
        If ledTTLIn1C.Value = True Then strLEDStateCb = strLEDStateCb & "1" Else strLEDStateCb = strLEDStateCb & "0"

        If ledMic2C.Value = True Then strLEDStateCb = strLEDStateCb & "1" Else strLEDStateCb = strLEDStateCb & "0"
        If ledMic1C.Value = True Then strLEDStateCb = strLEDStateCb & "1" Else strLEDStateCb = strLEDStateCb & "0"

        If ledTTLe8C.Value = True Then strLEDStateCb = strLEDStateCb & "1" Else strLEDStateCb = strLEDStateCb & "0"
        If ledTTLe7C.Value = True Then strLEDStateCb = strLEDStateCb & "1" Else strLEDStateCb = strLEDStateCb & "0"
        If ledTTLe6C.Value = True Then strLEDStateCb = strLEDStateCb & "1" Else strLEDStateCb = strLEDStateCb & "0"
        If ledTTLe5C.Value = True Then strLEDStateCb = strLEDStateCb & "1" Else strLEDStateCb = strLEDStateCb & "0"
        If ledTTLe4C.Value = True Then strLEDStateCb = strLEDStateCb & "1" Else strLEDStateCb = strLEDStateCb & "0"
        If ledTTLe3C.Value = True Then strLEDStateCb = strLEDStateCb & "1" Else strLEDStateCb = strLEDStateCb & "0"
        If ledTTLe2C.Value = True Then strLEDStateCb = strLEDStateCb & "1" Else strLEDStateCb = strLEDStateCb & "0"
        If ledTTLe1C.Value = True Then strLEDStateCb = strLEDStateCb & "1" Else strLEDStateCb = strLEDStateCb & "0"

        ' These text boxes are the values SaveAsDSREFile writes under the Port Trigger sections.
        ' Whatever CheckLEDs last produced is what gets saved.
        txtInPortValueA.Text = strLEDStateAb
        txtInPortValueB.Text = strLEDStateBb
        txtInPortValueC.Text = strLEDStateCb


        ' The output pattern is 16 characters. The first 8 are TTL 2..1, Aud 2..1 and ASC 4..1,
        ' and the last 8 are TTLeOut 8..1. For example, only ledTTL2 on gives "1000000000000000".
        strLEDStateOut = ""

        If ledTTL2.Value = True Then strLEDStateOut = strLEDStateOut & "1" Else strLEDStateOut = strLEDStateOut & "0"
        If ledTTL1.Value = True Then strLEDStateOut = strLEDStateOut & "1" Else strLEDStateOut = strLEDStateOut & "0"
        If ledAud2.Value = True Then strLEDStateOut = strLEDStateOut & "1" Else strLEDStateOut = strLEDStateOut & "0"
        If ledAud1.Value = True Then strLEDStateOut = strLEDStateOut & "1" Else strLEDStateOut = strLEDStateOut & "0"
        If ledASC4.Value = True Then strLEDStateOut = strLEDStateOut & "1" Else strLEDStateOut = strLEDStateOut & "0"
        If ledASC3.Value = True Then strLEDStateOut = strLEDStateOut & "1" Else strLEDStateOut = strLEDStateOut & "0"
        If ledASC2.Value = True Then strLEDStateOut = strLEDStateOut & "1" Else strLEDStateOut = strLEDStateOut & "0"
        If ledASC1.Value = True Then strLEDStateOut = strLEDStateOut & "1" Else strLEDStateOut = strLEDStateOut & "0"

        ' The TTLeOut LEDs fill the low eight characters of the output pattern, highest line
        ' first.
        If ledTTLeOut8.Value = True Then strLEDStateOut = strLEDStateOut & "1" Else strLEDStateOut = strLEDStateOut & "0"
        If ledTTLeOut7.Value = True Then strLEDStateOut = strLEDStateOut & "1" Else strLEDStateOut = strLEDStateOut & "0"
        If ledTTLeOut6.Value = True Then strLEDStateOut = strLEDStateOut & "1" Else strLEDStateOut = strLEDStateOut & "0"
        If ledTTLeOut5.Value = True Then strLEDStateOut = strLEDStateOut & "1" Else strLEDStateOut = strLEDStateOut & "0"
        If ledTTLeOut4.Value = True Then strLEDStateOut = strLEDStateOut & "1" Else strLEDStateOut = strLEDStateOut & "0"
        If ledTTLeOut3.Value = True Then strLEDStateOut = strLEDStateOut & "1" Else strLEDStateOut = strLEDStateOut & "0"
        If ledTTLeOut2.Value = True Then strLEDStateOut = strLEDStateOut & "1" Else strLEDStateOut = strLEDStateOut & "0"
        If ledTTLeOut1.Value = True Then strLEDStateOut = strLEDStateOut & "1" Else strLEDStateOut = strLEDStateOut & "0"

        ' This string is saved under the [Port Out] section.
        txtOutPortValue.Text = strLEDStateOut

    End Sub

    ''' <summary>
    ''' Makes the grpASG group visible. Nothing in this file hides it again.
    ''' </summary>
    Private Sub cmdShowASG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdShowASG.Click
        grpASG.Visible = True
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
    End Sub


    ''' <summary>
    ''' Reads strSPMFilename line by line into the sprDSCAR grid, and echoes the accepted lines into
    ''' rtbReceived. intSPMLineCounter ends up as the number of grid rows added.
    ''' </summary>
    Private Sub Load_SPM_File()

        Dim strSPMLineIN As String
        Dim strSPMText As String
        Dim SPMreader As StreamReader

        SPMreader = New StreamReader(strSPMFilename)
        Try

        strSPMText = ""

        Dim i As Integer
        Dim intValue(20) As Integer
        Dim substring() As String

        ' Resetting the counter and clearing the grid before reading means the grid and the count
        ' always describe only this file.
        intSPMLineCounter = 0

        sprDSCAR.Rows.Clear()

        strSPMLineIN = SPMreader.ReadLine

        ' The first line is handled on its own, without the length filter used below. Prefixing ""
        ' turns a Nothing from an empty file into an empty string, which splits into one field and
        ' so adds no row.
        substring = ("" & strSPMLineIN).Split(vbTab)
        ' The row is added only when the loop reaches index 3, meaning the line has at least four
        ' tab-separated fields. Extra fields are ignored. For example, "a<TAB>b<TAB>c<TAB>d<TAB>e"
        ' adds one row a, b, c, d, while a three-field line adds nothing.
        For i = 0 To substring.GetUpperBound(0)
            If i = 3 Then
                sprDSCAR.Rows.Add(substring(0), substring(1), substring(2), substring(3))
                intSPMLineCounter = intSPMLineCounter + 1
            End If
        Next

        ' The first line is always appended to the echoed text. For an empty file this leaves a
        ' lone CRLF.
        strSPMText = strSPMText & strSPMLineIN & vbCrLf

        ' Each pass reads the next line before testing it. When ReadLine returns Nothing, Len
        ' gives 0, so the body is skipped and the loop condition then ends the loop.
        Do While strSPMLineIN Is Nothing = False

            strSPMLineIN = SPMreader.ReadLine

            ' Lines of 10 characters or fewer, including blank lines, are dropped from both the
            ' grid and the echoed text.
            If Len(strSPMLineIN) > 10 Then

                substring = strSPMLineIN.Split(vbTab)
                For i = 0 To substring.GetUpperBound(0)
                    If i = 3 Then
                        sprDSCAR.Rows.Add(substring(0), substring(1), substring(2), substring(3))
                        intSPMLineCounter = intSPMLineCounter + 1
                    End If
                Next

                strSPMText = strSPMText & strSPMLineIN & vbCrLf

            End If
        Loop

        Finally
        ' Runs even when a read or a grid add throws, so the file handle is released in both
        ' cases.
        SPMreader.Close()
        SPMreader.Dispose()
        End Try

        ' The echoed text is assigned only after the reader is closed. It contains each kept line
        ' followed by CRLF.
        rtbReceived.Text = strSPMText

    End Sub

    ''' <summary>
    ''' Does anything only when the connection flag is set; otherwise the click is ignored.
    ''' </summary>
    Private Sub cmdClearMemory_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdClearMemory.Click

        If booCOMPortOrJALROTECConnected = True Then

            ' These form-level fields are shared with code outside this method. They are reset
            ' before the command is written, so they are clear by the time any later code reads
            ' them.
            intRunTime = 0
            intUploadCounter = 0

            intCommandCount = 5

            strLastARMData = ""
            strBuffer = ""

            rtbReceived.Text = ""

            Cursor = Cursors.WaitCursor
            ' Sends the SPIE command terminated by a line feed. The wait cursor is shown only for
            ' the duration of this write.
            comPort.Write("SPIE" & vbLf)
            Cursor = Cursors.Default

        End If

    End Sub

    ''' <summary>
    ''' Copies the whole rtbReceived text to the clipboard by selecting all of it and reading
    ''' SelectedText, then clears the selection.
    ''' </summary>
    Private Sub cmdCopy_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCopy.Click

        Dim stringToCopy As String = ""

        rtbReceived.SelectAll()
        stringToCopy = rtbReceived.SelectedText
        ' Clipboard.SetText throws on an empty string, so the copy is skipped when there is
        ' nothing to copy.
        If stringToCopy <> "" Then Clipboard.SetText(stringToCopy, TextDataFormat.Text)
        rtbReceived.DeselectAll()

    End Sub


    ''' <summary>
    ''' Only stores the video help path in strVideoHelpURL. This handler has no Handles clause, so
    ''' it runs only if it is wired up elsewhere.
    ''' </summary>
    Private Sub HelpToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        strVideoHelpURL = "help.mp4"

    End Sub


    ''' <summary>
    ''' Any change to one of the twelve Opto LEDs across ports A, B and C rebuilds all patterns
    ''' through CheckLEDs.
    ''' </summary>
    Private Sub ledOpto1A_StateChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles ledOpto1A.StateChanged, ledOpto1B.StateChanged, ledOpto1C.StateChanged, ledOpto2A.StateChanged, ledOpto2B.StateChanged, ledOpto2C.StateChanged, ledOpto3A.StateChanged, ledOpto3B.StateChanged, ledOpto3C.StateChanged, ledOpto4A.StateChanged, ledOpto4B.StateChanged, ledOpto4C.StateChanged
        CheckLEDs()
    End Sub

    ''' <summary>
    ''' Covers both Mic LEDs on all three ports.
    ''' </summary>
    Private Sub ledMic1A_StateChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles ledMic1A.StateChanged, ledMic1B.StateChanged, ledMic1C.StateChanged, ledMic2A.StateChanged, ledMic2B.StateChanged, ledMic2C.StateChanged
        CheckLEDs()
    End Sub

    ''' <summary>
    ''' Covers all twelve KeyPad LEDs on ports A, B and C.
    ''' </summary>
    Private Sub ledKeyPad1A_StateChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles ledKeyPad1A.StateChanged, ledKeyPad1B.StateChanged, ledKeyPad1C.StateChanged, ledKeyPad2A.StateChanged, ledKeyPad2B.StateChanged, ledKeyPad2C.StateChanged, ledKeyPad3A.StateChanged, ledKeyPad3B.StateChanged, ledKeyPad3C.StateChanged, ledKeyPad4A.StateChanged, ledKeyPad4B.StateChanged, ledKeyPad4C.StateChanged
        CheckLEDs()
    End Sub

    ''' <summary>
    ''' Covers both TTLIn LEDs on all three ports.
    ''' </summary>
    Private Sub ledTTLIn1A_StateChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles ledTTLIn1A.StateChanged, ledTTLIn1B.StateChanged, ledTTLIn1C.StateChanged, ledTTLIn2A.StateChanged, ledTTLIn2B.StateChanged, ledTTLIn2C.StateChanged
        CheckLEDs()
    End Sub

    ''' <summary>
    ''' Only sets strVideoHelpURL. Nothing else happens in this handler.
    ''' </summary>
    Private Sub VideoHelpToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles VideoHelpToolStripMenuItem.Click

        strVideoHelpURL = "help.mp4"

    End Sub

    ''' <summary>
    ''' Builds a file URL to userguide.pdf under the Documentation folder beside the executable.
    ''' strBrowserHelpURL is assigned before frmDocumentation is shown, so it holds the new target
    ''' when that form opens.
    ''' </summary>
    Private Sub IndexToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndexToolStripMenuItem.Click

        strBrowserHelpURL = "file:\\" & Application.StartupPath & "\Documentation\userguide.pdf"

        frmDocumentation.Show()

    End Sub

    ''' <summary>
    ''' Points strBrowserHelpURL at the online help address and then shows frmDocumentation, in the
    ''' same order as the Index item.
    ''' </summary>
    Private Sub SearchToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchToolStripMenuItem.Click

        strBrowserHelpURL = "http://www.support-portal.example"

        frmDocumentation.Show()

    End Sub

    ''' <summary>
    ''' This is the handler actually bound to HelpToolStripButton. Like the other video help
    ''' handlers, it only sets strVideoHelpURL.
    ''' </summary>
    Private Sub HelpToolStripButton_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpToolStripButton.Click

        strVideoHelpURL = "help.mp4"

    End Sub

    Private Sub SaveAsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAsToolStripMenuItem.Click

        SaveAsDSREFile()

    End Sub

    ''' <summary>
    ''' Asks for a target file and writes the current settings as seven sections. Each section is a
    ''' bracketed header line followed by a single value line. The title and menu captions change
    ''' only after a successful save.
    ''' </summary>
    Private Sub SaveAsDSREFile()

        Dim pos%

        Dim SaveFileDialog As New System.Windows.Forms.SaveFileDialog()

        ' With no current file, the dialog starts in My Documents. Otherwise it starts in the
        ' current file's folder, found by cutting the short name off the full path. For example,
        ' "C:\Data\run.dsree" (17 characters) minus "run.dsree" (9) leaves Left(8) = "C:\Data\".
        ' This works only while strshortDSREFilename matches the tail of strDSREFilename.
        If Len(strDSREFilename) < 1 Then
            SaveFileDialog.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        Else
            SaveFileDialog.InitialDirectory = Strings.Left(strDSREFilename, Len(strDSREFilename) - Len(strshortDSREFilename))
        End If

        SaveFileDialog.Filter = "Elite DSRE Settings (*.dsree)|*.dsree|All Files (*.*)|*.*"

        Dim streamWriter As StreamWriter
        Dim streamOut As FileStream

        If (SaveFileDialog.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK) Then

            strDSREFilename = SaveFileDialog.FileName

            ' InStrRev returns 0 when there is no backslash, and a zero pos% counts as False.
            ' Otherwise the short name is everything after the last backslash. For example, pos% =
            ' 8 for "C:\Data\run.dsree", so Right(17 - 8) gives "run.dsree".
            pos% = InStrRev(strDSREFilename, "\")
            If pos% Then strshortDSREFilename = Strings.Right(strDSREFilename, Len(strDSREFilename) - pos%)

            ' FileMode.Create replaces any existing file of that name, so every save writes the
            ' full settings anew.
            streamOut = New FileStream(strDSREFilename, FileMode.Create, FileAccess.Write)
            streamWriter = New StreamWriter(streamOut)

            ' Section order is Port Trigger A, B and C, RT, the individual-line flag, Port Out and
            ' RT Duration. Code that reads these files depends on this header-then-value layout.
            streamWriter.WriteLine("[Port Trigger A]")
            streamWriter.WriteLine("" & txtInPortValueA.Text)

            streamWriter.WriteLine("[Port Trigger B]")
            streamWriter.WriteLine("" & txtInPortValueB.Text)

            streamWriter.WriteLine("[Port Trigger C]")
            streamWriter.WriteLine("" & txtInPortValueC.Text)

            streamWriter.WriteLine("[RT]")
            streamWriter.WriteLine("" & numRT.Value)

            streamWriter.WriteLine("[Respond To Individual Lines In A Pattern]")

            ' The checkbox is stored as the literal text True or False.
            If chkIndividualLine.Checked = True Then
                streamWriter.WriteLine("True")
            Else
                streamWriter.WriteLine("False")
            End If

            streamWriter.WriteLine("[Port Out]")
            streamWriter.WriteLine("" & txtOutPortValue.Text)

            streamWriter.WriteLine("[RT Duration]")
            streamWriter.WriteLine("" & numRTDuration.Value)

            ' Closing the writer first flushes its buffered text into the stream before the stream
            ' itself is closed.
            streamWriter.Close()
            streamOut.Close()

            ' The short name is shown in the title and in both save captions, so the user can see
            ' which file the next save targets.
            Me.Text = "Elite Digital Stimulus Response Echo (DSRE) settings - " & strshortDSREFilename
            SaveToolStripMenuItem.Text = "&Save " & strshortDSREFilename
            SaveAsToolStripMenuItem.Text = "Save " & strshortDSREFilename & " As..."

        End If

    End Sub

    Private Sub NewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewToolStripMenuItem.Click

        NewOrClose()

    End Sub

    ''' <summary>
    ''' Returns the form to a fresh state. It disables Start and Abort, enables Done and program,
    ''' clears the filename, restores the defaults 10, 300 and 100, unticks the checkbox and turns
    ''' every input and output LED off.
    ''' </summary>
    Private Sub NewOrClose()

        cmdStart.Enabled = False
        cmdDone.Enabled = True
        cmdProgramJALROTEC.Enabled = True
        cmdAbort.Enabled = False

        ' Clearing the filename makes the next SaveAsDSREFile dialog open in My Documents, because
        ' that method tests Len(strDSREFilename) < 1.
        strDSREFilename = ""

        Me.Text = "Elite Digital Stimulus Response Echo (DSRE) settings"
        numNoOfActiveEvents.Value = 10
        numRT.Value = 300
        numRTDuration.Value = 100

        SaveToolStripMenuItem.Text = "&Save"
        SaveAsToolStripMenuItem.Text = "Save As..."

        chkIndividualLine.Checked = False

        ' Every LED on ports A, B and C, plus all output LEDs, is set to False. A pattern rebuilt
        ' afterwards by CheckLEDs is therefore all zeros.
        ledKeyPad4A.Value = False
        ledKeyPad3A.Value = False
        ledKeyPad2A.Value = False
        ledKeyPad1A.Value = False
        ledOpto4A.Value = False
        ledOpto3A.Value = False
        ledOpto2A.Value = False
        ledOpto1A.Value = False
        ledTTLIn2A.Value = False
        ledTTLIn1A.Value = False
        ledMic2A.Value = False
        ledMic1A.Value = False
        ledKeyPad4B.Value = False
        ledKeyPad3B.Value = False
        ledKeyPad2B.Value = False
        ledKeyPad1B.Value = False
        ledOpto4B.Value = False
        ledOpto3B.Value = False
        ledOpto2B.Value = False
        ledOpto1B.Value = False
        ledTTLIn2B.Value = False
        ledTTLIn1B.Value = False
        ledMic2B.Value = False
        ledMic1B.Value = False
        ledKeyPad4C.Value = False
        ledKeyPad3C.Value = False
        ledKeyPad2C.Value = False
        ledKeyPad1C.Value = False
        ledOpto4C.Value = False
        ledOpto3C.Value = False
        ledOpto2C.Value = False
        ledOpto1C.Value = False
        ledTTLIn2C.Value = False
        ledTTLIn1C.Value = False
        ledMic2C.Value = False
        ledMic1C.Value = False
        ledTTL2.Value = False
        ledTTL1.Value = False
        ledAud2.Value = False
        ledAud1.Value = False
        ledASC4.Value = False
        ledASC3.Value = False
        ledASC2.Value = False
        ledASC1.Value = False
        ledTTLe8A.Value = False
        ledTTLe7A.Value = False
        ledTTLe6A.Value = False
        ledTTLe5A.Value = False
        ledTTLe4A.Value = False
        ledTTLe3A.Value = False
        ledTTLe2A.Value = False
        ledTTLe1A.Value = False
        ledTTLe8B.Value = False
        ledTTLe7B.Value = False
        ledTTLe6B.Value = False
        ledTTLe5B.Value = False
        ledTTLe4B.Value = False
        ledTTLe3B.Value = False
        ledTTLe2B.Value = False
        ledTTLe1B.Value = False
        ledTTLe8C.Value = False
        ledTTLe7C.Value = False
        ledTTLe6C.Value = False
        ledTTLe5C.Value = False
        ledTTLe4C.Value = False
        ledTTLe3C.Value = False
        ledTTLe2C.Value = False
        ledTTLe1C.Value = False
        ledTTLeOut8.Value = False
        ledTTLeOut7.Value = False
        ledTTLeOut6.Value = False
        ledTTLeOut5.Value = False
        ledTTLeOut4.Value = False
        ledTTLeOut3.Value = False
        ledTTLeOut2.Value = False
        ledTTLeOut1.Value = False

    End Sub

    Private Sub NewToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewToolStripButton.Click

        NewOrClose()

    End Sub

    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click

        OpenDSREFile()

    End Sub

    ''' <summary>
    ''' Unlike SaveAsDSREFile, this dialog always starts in My Documents. If the dialog is
    ''' cancelled, nothing changes.
    ''' </summary>
    Private Sub OpenDSREFile()

        Dim pos%

        OpenFileDialog.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        OpenFileDialog.Filter = "Elite DSRE Settings (*.dsree)|*.dsree|All Files (*.*)|*.*"

        If (OpenFileDialog.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK) Then

            ' The full and short filenames are set the same way as in SaveAsDSREFile, so later
            ' saves start in this file's folder.
            strDSREFilename = OpenFileDialog.FileName

            pos% = InStrRev(strDSREFilename, "\")
            If pos% Then strshortDSREFilename = Strings.Right(strDSREFilename, Len(strDSREFilename) - pos%)

            Me.Text = "Elite Digital Stimulus Response Echo (DSRE) settings - " & strshortDSREFilename
            SaveToolStripMenuItem.Text = "&Save " & strshortDSREFilename
            SaveAsToolStripMenuItem.Text = "Save " & strshortDSREFilename & " As..."

            ' LoadDSREFile is called only after a file has been chosen and the title and captions
            ' have been updated.
            LoadDSREFile()

        End If

    End Sub

End Class
