Imports System.IO
Imports System.IO.Ports
Partial Public Class frmDSResponseEcho
    Inherits System.Windows.Forms.Form

    'This attributes strBuffers received from the COM port
    '-----------------------------------------------------
    'This variable contains the data returned from the "LastARMData" instruction
    '---------------------------------------------------------------------------
    'This variable is used to keep track of the amount of time, in milliseconds, that a matrix
    'has been executed for
    '------------------------------------------------------------------------------------------
    'This variable is used to keep track of the number of commands that have to be sent
    '----------------------------------------------------------------------------------
    'This variable is used to keep track of the number of uploads
    '------------------------------------------------------------
    'Theis variable contains the full filename of the Source Matrix Editor file to be loaded.
    '----------------------------------------------------------------------------------------

    Friend WithEvents cmdProgramJALROTEC As System.Windows.Forms.Button

    'This procedure checks the status of all the LEDs and produces strings containing the values
    'displayed on the LEDs.  These values are then displayed in the Active Inputs, Active Outputs
    'and Last Received Values text boxes.
    '--------------------------------------------------------------------------------------------
    Sub CheckLEDs()
        'Define four variables
        '---------------------
        Dim strOut As String = ""
        ' Each input string has twelve characters, one per LED, written left to right as KeyPad4
        ' to KeyPad1, Opto4 to Opto1, TTLIn2, TTLIn1, Mic2, Mic1. For example, with only KeyPad4A
        ' and Mic1A lit, strA is "100000000001". SaveAsDSREFile writes these strings to the file
        ' as they are, so changing this order changes the saved layout.
        Dim strA As String = ""

        'Add a 1 or 0 to a string variable A depending on whether the key
        'pad LEDs are on or off
        '----------------------------------------------------------------
        If ledKeyPad4A.Value = True Then
            strA = strA + "1"
        Else
            strA = strA + "0"
        End If
        If ledKeyPad3A.Value = True Then
            strA = strA + "1"
        Else
            strA = strA + "0"
        End If
        If ledKeyPad2A.Value = True Then
            strA = strA + "1"
        Else
            strA = strA + "0"
        End If
        If ledKeyPad1A.Value = True Then
            strA = strA + "1"
        Else
            strA = strA + "0"
        End If

        'Add a 1 or 0 to a string variable A depending on whether the opto
        'LEDs are on or off
        '-----------------------------------------------------------------
        If ledOpto4A.Value = True Then
            strA = strA + "1"
        Else
            strA = strA + "0"
        End If
        If ledOpto3A.Value = True Then
            strA = strA + "1"
        Else
            strA = strA + "0"
        End If
        If ledOpto2A.Value = True Then
            strA = strA + "1"
        Else
            strA = strA + "0"
        End If
        If ledOpto1A.Value = True Then
            strA = strA + "1"
        Else
            strA = strA + "0"
        End If

        'Add a 1 or 0 to a string variable A depending on whether the TTL In
        'LEDs are on or off
        '-----------------------------------------------------------------
        If ledTTLIn2A.Value = True Then
            strA = strA + "1"
        Else
            strA = strA + "0"
        End If
        If ledTTLIn1A.Value = True Then
            strA = strA + "1"
        Else
            strA = strA + "0"
        End If

        'Add a 1 or 0 to a string variable A depending on whether the mic LEDs are on or off
        '-----------------------------------------------------------------------------------
        If ledMic2A.Value = True Then
            strA = strA + "1"
        Else
            strA = strA + "0"
        End If
        If ledMic1A.Value = True Then
            strA = strA + "1"
        Else
            strA = strA + "0"
        End If

        ' strB and strC use the same twelve-character order as strA, so the three patterns line up
        ' position by position.
        Dim strB As String = ""
        'Add a 1 or 0 to a string variable B depending on whether the key
        'pad LEDs are on or off
        '----------------------------------------------------------------
        If ledKeyPad4B.Value = True Then
            strB = strB + "1"
        Else
            strB = strB + "0"
        End If
        If ledKeyPad3B.Value = True Then
            strB = strB + "1"
        Else
            strB = strB + "0"
        End If
        If ledKeyPad2B.Value = True Then
            strB = strB + "1"
        Else
            strB = strB + "0"
        End If
        If ledKeyPad1B.Value = True Then
            strB = strB + "1"
        Else
            strB = strB + "0"
        End If

        'Add a 1 or 0 to a string variable B depending on whether the opto
        'LEDs are on or off
        '-----------------------------------------------------------------
        If ledOpto4B.Value = True Then
            strB = strB + "1"
        Else
            strB = strB + "0"
        End If
        If ledOpto3B.Value = True Then
            strB = strB + "1"
        Else
            strB = strB + "0"
        End If
        If ledOpto2B.Value = True Then
            strB = strB + "1"
        Else
            strB = strB + "0"
        End If
        If ledOpto1B.Value = True Then
            strB = strB + "1"
        Else
            strB = strB + "0"
        End If

        'Add a 1 or 0 to a string variable B depending on whether the TTL In
        'LEDs are on or off
        '-----------------------------------------------------------------
        If ledTTLIn2B.Value = True Then
            strB = strB + "1"
        Else
            strB = strB + "0"
        End If
        If ledTTLIn1B.Value = True Then
            strB = strB + "1"
        Else
            strB = strB + "0"
        End If

        'Add a 1 or 0 to a string variable B depending on whether the mic LEDs are on or off
        '-----------------------------------------------------------------------------------
        If ledMic2B.Value = True Then
            strB = strB + "1"
        Else
            strB = strB + "0"
        End If
        If ledMic1B.Value = True Then
            strB = strB + "1"
        Else
            strB = strB + "0"
        End If
        '------------------------------------------------------------------------------------------------------------------------

        Dim strC As String = ""
        'Add a 1 or 0 to a string variable C depending on whether the key
        'pad LEDs are on or off
        '----------------------------------------------------------------
        If ledKeyPad4C.Value = True Then
            strC = strC + "1"
        Else
            strC = strC + "0"
        End If
        If ledKeyPad3C.Value = True Then
            strC = strC + "1"
        Else
            strC = strC + "0"
        End If
        If ledKeyPad2C.Value = True Then
            strC = strC + "1"
        Else
            strC = strC + "0"
        End If
        If ledKeyPad1C.Value = True Then
            strC = strC + "1"
        Else
            strC = strC + "0"
        End If

        'Add a 1 or 0 to a string variable C depending on whether the opto
        'LEDs are on or off
        '-----------------------------------------------------------------
        If ledOpto4C.Value = True Then
            strC = strC + "1"
        Else
            strC = strC + "0"
        End If
        If ledOpto3C.Value = True Then
            strC = strC + "1"
        Else
            strC = strC + "0"
        End If
        If ledOpto2C.Value = True Then
            strC = strC + "1"
        Else
            strC = strC + "0"
        End If
        If ledOpto1C.Value = True Then
            strC = strC + "1"
        Else
            strC = strC + "0"
        End If

        'Add a 1 or 0 to a string variable C depending on whether the TTL In
        'LEDs are on or off
        '-----------------------------------------------------------------
        If ledTTLIn2C.Value = True Then
            strC = strC + "1"
        Else
            strC = strC + "0"
        End If
        If ledTTLIn1C.Value = True Then
            strC = strC + "1"
        Else
            strC = strC + "0"
        End If

        'Add a 1 or 0 to a string variable C depending on whether the mic LEDs are on or off
        '-----------------------------------------------------------------------------------
        If ledMic2C.Value = True Then
            strC = strC + "1"
        Else
            strC = strC + "0"
        End If
        If ledMic1C.Value = True Then
            strC = strC + "1"
        Else
            strC = strC + "0"
        End If
        '------------------------------------------------------------------------------------------------------------------------

        'Place the input LED values in the text box labelled Last Received Values
        '------------------------------------------------------------------------

        txtInPortValueA.Text = strA
        txtInPortValueB.Text = strB
        txtInPortValueC.Text = strC

        'Add a 1 or 0 to the output string variable depending on whether the TTL and aud LEDs are on or off
        '-------------------------------------------------------------------------------------------------
        If ledTTL2.Value = True Then
            ' strOut has eight characters ordered TTL2, TTL1, Aud2, Aud1, ASC4, ASC3, ASC2, ASC1.
            ' With only TTL1 and ASC1 lit it reads "01000001".
            strOut = strOut + "1"
        Else
            strOut = strOut + "0"
        End If
        If ledTTL1.Value = True Then
            strOut = strOut + "1"
        Else
            strOut = strOut + "0"
        End If
        If ledAud2.Value = True Then
            strOut = strOut + "1"
        Else
            strOut = strOut + "0"
        End If
        If ledAud1.Value = True Then
            strOut = strOut + "1"
        Else
            strOut = strOut + "0"
        End If

        'Add a 1 or 0 to the output string variable depending on whether the asc LEDs are on or off
        '-------------------------------------------------------------------------------------------
        If ledASC4.Value = True Then
            strOut = strOut + "1"
        Else
            strOut = strOut + "0"
        End If
        If ledASC3.Value = True Then
            strOut = strOut + "1"
        Else
            strOut = strOut + "0"
        End If
        If ledASC2.Value = True Then
            strOut = strOut + "1"
        Else
            strOut = strOut + "0"
        End If
        If ledASC1.Value = True Then
            strOut = strOut + "1"
        Else
            strOut = strOut + "0"
        End If

        'Place the output LED values in the output port text box
        '-------------------------------------------------------
        txtOutPortValue.Text = strOut
    End Sub

    'This timer is used to monitor the run time of a matrix
    '------------------------------------------------------
    Private Sub tmrRunTime_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrRunTime.Tick
        'This variable keeps track of the time that a matrix has been executing for
        '-------------------------------------------------------------------------
        intRunTime = intRunTime + 1
        'When the run time is complete disable the Abort button and enable the other buttons
        '-----------------------------------------------------------------------------------
        If intRunTime = prgRunTime.Maximum + 1 Then
            ' Stopping the timer first means no later tick can push intRunTime past the end value.
            tmrRunTime.Enabled = False
            cmdAbort.Enabled = False
            cmdStart.Enabled = True
            cmdDone.Enabled = True
            cmdProgramJALROTEC.Enabled = True
            cmdGenerate.Enabled = True
            cmdShowASG.Enabled = True
            prgRunTime.Value = 0
            tooStatus.Text = "Ready"
        Else
            'Update the progress bar
            '-----------------------
            prgRunTime.Value = intRunTime
        End If
    End Sub

    'This procedure is visible when the Command Window is not visible
    '----------------------------------------------------------------
    Private Sub cmdShowASG_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdShowASG.Click
        'Unhides the assorted signal generator and command window area
        '------------------------------------------------------------
        grpASG.Visible = True
    End Sub

    'This procedure is visible when the Command Window is visible
    '------------------------------------------------------------
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        'Hides the assorted signal generator and command window area
        '----------------------------------------------------------
        grpASG.Visible = False
    End Sub
    ''' <summary>
    ''' Fills sprDSCAR with the first four tab-separated fields of each accepted line of
    ''' strSPMFilename, and shows the accepted lines in rtbReceived.
    ''' </summary>
    Private Sub Load_SPM_File()
        Dim intCounter As Integer
        Dim intArray() As Integer
        Dim iLength As Integer
        Dim strArray() As String

        ' strSPMFilename must name an existing file, or the StreamReader constructor throws before
        ' the grid is touched.
        Dim objReader As New System.IO.StreamReader(strSPMFilename)
        Dim strAllLines As String = ""
        Dim strLine As String
        ReDim intArray(20)
        ' intSPMLineCounter ends equal to the number of rows added to sprDSCAR, because it is
        ' reset here and raised only beside each Rows.Add.
        intSPMLineCounter = 0
        Try

        ' Existing rows are removed so the grid holds only the rows of this file.
        sprDSCAR.Rows.Clear()

        ' The first line is handled before the loop and without the length check, so it always
        ' reaches the text box, even when short. On an empty file ReadLine returns Nothing, and
        ' the first line and the loop below are then skipped.
        strLine = objReader.ReadLine()
        If strLine IsNot Nothing Then
        strArray = strLine.Split(vbTab)
        iLength = strArray.GetUpperBound(0)
        ' This loop adds a grid row exactly once when the line has at least four fields, and the
        ' row takes the first four. Fields after the fourth are ignored. A line with fewer than
        ' four fields adds no row but is still copied to the text box.
        For intCounter = 0 To iLength
            If intCounter = 3 Then
                sprDSCAR.Rows.Add(strArray(0), strArray(1), strArray(2), strArray(3))
                intSPMLineCounter = intSPMLineCounter + 1
            End If
        Next intCounter
        strAllLines = strAllLines + strLine + vbNewLine
        End If
        While strLine IsNot Nothing
            strLine = objReader.ReadLine()
            ' ReadLine returns Nothing at the end of the file, and Len(Nothing) is 0, so the final
            ' read is skipped here instead of being split. Lines of 10 characters or fewer are
            ' dropped from both the grid and the text box, even when they hold four fields. For
            ' example, "a", "b", "c" and "d" joined by tabs make 7 characters, and that line is
            ' skipped.
            If Len(strLine) > 10 Then
                strArray = strLine.Split(vbTab)
                iLength = strArray.GetUpperBound(0)
                ' Same four-field rule as for the first line, applied only to lines that passed
                ' the length check.
                For intCounter = 0 To iLength
                    If intCounter = 3 Then
                        sprDSCAR.Rows.Add(strArray(0), strArray(1), strArray(2), strArray(3))
                        intSPMLineCounter = intSPMLineCounter + 1
                    End If
                Next intCounter
                strAllLines = strAllLines + strLine + vbNewLine
            End If
        End While

        Finally
            objReader.Close()
            objReader.Dispose()
        End Try

        rtbReceived.Text = strAllLines
    End Sub

    ''' <summary>
    ''' Does nothing unless the connection flag is True, so no write is attempted when the form does
    ''' not consider a port connected.
    ''' </summary>
    Private Sub cmdClearMemory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClearMemory.Click
        'Check that the COM port is connected
        '------------------------------------
        If booCOMPortOrJALROTECConnected = True Then
            'Reset the RT down counter and the upload counter
            '------------------------------------------------
            intRunTime = 0
            ' The run state is reset before the write, so it is already cleared even if the write
            ' throws.
            intUploadCounter = 0
            intCommandCount = 5
            strLastARMData = ""
            strBuffer = ""
            rtbReceived.Text = ""
            Me.Cursor = Cursors.WaitCursor
            'Send the "SPI E" instruction to the JALROTEC
            '----------------------------------------
            comPort.Write("SPIE" & vbLf)
            ' SerialPort.Write returns once the bytes are handed to the port, not when the device
            ' answers, so the wait cursor covers only the send.
            Me.Cursor = Cursors.Default
        End If
    End Sub

    Private Sub cmdCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCopy.Click
        Dim CopyText As String
        'Copy the Terminal window so that it can be pasted into another application
        '--------------------------------------------------------------------------
        rtbReceived.SelectAll()
        CopyText = rtbReceived.SelectedText
        ' Clipboard.SetText does not accept an empty string, so the call is made only when
        ' rtbReceived holds text.
        If CopyText <> "" Then Clipboard.SetText(CopyText, TextDataFormat.Text)
        ' Removes the selection made for the copy, so the whole terminal is not left highlighted.
        rtbReceived.DeselectAll()
    End Sub

    Private Sub HelpToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'This menu item (located on both the main parent form and this chil forma) is used to 
        'select the strVideoHelpURL variable so that it contains the filename and full file path
        'of the help file.
        '-------------------------------------------------------------------------------------------

        'This variable is used to hold the help file's full filename and path
        '--------------------------------------------------------------------
        strVideoHelpURL = "help.mp4"
    End Sub

    ''' <summary>
    ''' The name refers to one LED, but the Handles clause covers all twelve opto LEDs of patterns
    ''' A, B and C. CheckLEDs rebuilds every string from scratch, so sender is not needed, and any
    ''' run of changes ends with the same text.
    ''' </summary>
    Private Sub ledOpto1A_StateChanged(sender As System.Object, e As NationalInstruments.UI.ActionEventArgs) Handles ledOpto4C.StateChanged, ledOpto3C.StateChanged, ledOpto2C.StateChanged, ledOpto1C.StateChanged, ledOpto4B.StateChanged, ledOpto3B.StateChanged, ledOpto2B.StateChanged, ledOpto1B.StateChanged, ledOpto4A.StateChanged, ledOpto3A.StateChanged, ledOpto2A.StateChanged, ledOpto1A.StateChanged
        'This subroutine updates the port value text boxes whenever an opto LED changes state.
        '-------------------------------------------------------------------------------------
        CheckLEDs()
    End Sub

    ''' <summary>
    ''' Covers all six mic LEDs of the three patterns, and works the same way as the opto handler.
    ''' </summary>
    Private Sub ledMic1A_StateChanged(sender As System.Object, e As NationalInstruments.UI.ActionEventArgs) Handles ledMic2C.StateChanged, ledMic1C.StateChanged, ledMic2B.StateChanged, ledMic1B.StateChanged, ledMic2A.StateChanged, ledMic1A.StateChanged
        'This subroutine updates the port value text boxes whenever a mic channel LED changes state.
        '-------------------------------------------------------------------------------------------
        CheckLEDs()
    End Sub

    ''' <summary>
    ''' Covers all twelve keypad LEDs of the three patterns, and works the same way as the opto
    ''' handler.
    ''' </summary>
    Private Sub ledKeyPad1A_StateChanged(sender As System.Object, e As NationalInstruments.UI.ActionEventArgs) Handles ledKeyPad4C.StateChanged, ledKeyPad3C.StateChanged, ledKeyPad2C.StateChanged, ledKeyPad1C.StateChanged, ledKeyPad4B.StateChanged, ledKeyPad3B.StateChanged, ledKeyPad2B.StateChanged, ledKeyPad1B.StateChanged, ledKeyPad4A.StateChanged, ledKeyPad3A.StateChanged, ledKeyPad2A.StateChanged, ledKeyPad1A.StateChanged
        'This subroutine updates the port value text boxes whenever a keypad LED changes state.
        '--------------------------------------------------------------------------------------
        CheckLEDs()
    End Sub

    ''' <summary>
    ''' Covers all six TTL In LEDs of the three patterns, and works the same way as the opto
    ''' handler.
    ''' </summary>
    Private Sub ledTTLIn1A_StateChanged(sender As System.Object, e As NationalInstruments.UI.ActionEventArgs) Handles ledTTLIn2C.StateChanged, ledTTLIn1C.StateChanged, ledTTLIn2B.StateChanged, ledTTLIn1B.StateChanged, ledTTLIn2A.StateChanged, ledTTLIn1A.StateChanged
        'This subroutine updates the port value text boxes whenever a TTL In LED changes state.
        '--------------------------------------------------------------------------------------
        CheckLEDs()
    End Sub

    Private Sub VideoHelpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VideoHelpToolStripMenuItem.Click
        'This menu item (located on both the main parent form and this chil forma) is used to 
        'select the strVideoHelpURL variable so that it contains the filename and full file path
        'of the help file.
        '-------------------------------------------------------------------------------------------

        'This variable is used to hold the help file's full filename and path
        '--------------------------------------------------------------------
        strVideoHelpURL = "help.mp4"
    End Sub

    ''' <summary>
    ''' The guide path is built from Application.StartupPath, so it points at the Documentation
    ''' folder next to the executable whatever the current directory is.
    ''' </summary>
    Private Sub IndexToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndexToolStripMenuItem.Click
        'This menu item (located on both the main parent form and this chil form) is used to 
        'select the strBrowerHelpURL variable so that the contents page of the help file appears
        'in the document browser
        '---------------------------------------------------------------------------------------

        'This variable is used to hold the name of the documentation filename and path
        '-----------------------------------------------------------------------------
        strBrowserHelpURL = "file:\\" & Application.StartupPath & "\Documentation\userguide.pdf"
        'Open the help documentation form
        '--------------------------------
        frmDocumentation.Show()

    End Sub

    Private Sub SearchToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchToolStripMenuItem.Click
        'This menu items (located on both the main parent form and this chil form) is 
        'used to open the help documentation form at the web site
        '-----------------------------------------------------------------------------

        'This variable is used to hold the address shown in the documentation form
        '-------------------------------------------------------------------------
        strBrowserHelpURL = "http://www.vendor.example"
        'Open the help documentation form
        '--------------------------------
        frmDocumentation.Show()
    End Sub

    Private Sub HelpToolStripButton_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpToolStripButton.Click
        'This menu item (located on both the main parent form and this chil forma) is used to 
        'select the strVideoHelpURL variable so that it contains the filename and full file path
        'of the help file.
        '-------------------------------------------------------------------------------------------

        'This variable is used to hold the help file's full filename and path
        '--------------------------------------------------------------------
        strVideoHelpURL = "help.mp4"
    End Sub

    Private Sub SaveAsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAsToolStripMenuItem.Click
        'This subroutine saves the current DSRE file as a new DSRE file
        '--------------------------------------------------------------
        SaveAsDSREFile()
    End Sub

    ''' <summary>
    ''' Always asks for a file name. It then writes every setting except numNoOfActiveEvents, each
    ''' as a bracketed header line followed by one value line.
    ''' </summary>
    Private Sub SaveAsDSREFile()
        'This subroutine saves the current DSRE file as a new DSRE file
        '--------------------------------------------------------------
        Dim intX As Integer
        Dim dlgSave As New SaveFileDialog
        'Set the saveAs dialogue filter and initial path
        '----------------------------------------------
        If Len(strDSREFilename) < 1 Then
            dlgSave.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        Else
            dlgSave.InitialDirectory = Microsoft.VisualBasic.Left(strDSREFilename, Len(strDSREFilename) - Len(strshortDSREFilename))
        End If

        dlgSave.Filter = "DSRE Settings (*.dsre)|*.dsre|All Files (*.*)|*.*"
        'Save the current DSRE file causing a new filename to be created
        '---------------------------------------------------------------
        If (dlgSave.ShowDialog(Me) = Windows.Forms.DialogResult.OK) Then
            strDSREFilename = dlgSave.FileName
            ' InStrRev gives the 1-based position of the last backslash, and Right keeps what
            ' follows it. "C:\Data\run1.dsre" has 17 characters with its last backslash at 8,
            ' which leaves the 9 characters "run1.dsre". With no backslash, intX is 0 and the
            ' short name keeps its old value.
            intX = InStrRev(strDSREFilename, "\")
            If intX <> 0 Then strshortDSREFilename = Microsoft.VisualBasic.Right(strDSREFilename, Len(strDSREFilename) - intX)

            'Save the current DSRE file
            '--------------------------
            Dim objWriter As System.IO.StreamWriter
            ' FileMode.Create replaces an existing file of the same name. SaveFileDialog by
            ' default asks the user to confirm that before returning OK.
            Dim fs As New FileStream(strDSREFilename, FileMode.Create, FileAccess.Write)

            objWriter = New StreamWriter(fs)
            ' The header lines and their order form the file layout, so renaming or moving one
            ' changes what a saved .dsre file contains.
            objWriter.WriteLine("[Port Trigger A]")
            ' Joining with "" makes the value a String, so a Nothing Text is written as an empty
            ' line.
            objWriter.WriteLine("" & txtInPortValueA.Text)
            objWriter.WriteLine("[Port Trigger B]")
            objWriter.WriteLine("" & txtInPortValueB.Text)
            objWriter.WriteLine("[Port Trigger C]")
            objWriter.WriteLine("" & txtInPortValueC.Text)
            objWriter.WriteLine("[RT]")
            ' The Decimal from numRT is turned into text with the current culture's number format.
            objWriter.WriteLine("" & numRT.Value)
            objWriter.WriteLine("[Respond To Individual Lines In A Pattern]")
            If chkIndividualLine.Checked = True Then
                objWriter.WriteLine("True")
            Else
                objWriter.WriteLine("False")
            End If
            objWriter.WriteLine("[Port Out]")
            objWriter.WriteLine("" & txtOutPortValue.Text)
            objWriter.WriteLine("[RT Duration]")
            objWriter.WriteLine("" & numRTDuration.Value)
            ' Closing the writer flushes its buffered text to the file and also closes fs, so the
            ' fs.Close that follows has nothing left to do.
            objWriter.Close()
            fs.Close()
            'Update the child forms caption title
            '------------------------------------
            Me.Text = "Digital Stimulus Response Echo (DSRE) settings - " & strshortDSREFilename
            ' The captions change only after the file has been written. The ampersand in the Save
            ' caption makes S its access key.
            SaveToolStripMenuItem.Text = "&Save " & strshortDSREFilename
            SaveAsToolStripMenuItem.Text = "Save " & strshortDSREFilename & " As..."
        End If
    End Sub

    Private Sub NewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewToolStripMenuItem.Click
        'This menu item closes and opens a new DSRE file
        '-----------------------------------------------
        NewOrClose()
    End Sub

    ''' <summary>
    ''' Returns the form to the state of a new, unsaved file. strshortDSREFilename keeps its old
    ''' value, and SaveAsDSREFile ignores it once strDSREFilename is empty.
    ''' </summary>
    Private Sub NewOrClose()
        'This procedure closes and creates a new DSRE file
        '-------------------------------------------------
        'Disable the start and abort buttons and enable the done and program buttons
        '---------------------------------------------------------------------------
        cmdStart.Enabled = False
        cmdDone.Enabled = True
        cmdProgramJALROTEC.Enabled = True
        cmdAbort.Enabled = False
        'Delete the DSRE filename
        '------------------------
        strDSREFilename = ""
        'Reset the child form caption text
        '---------------------------------
        Me.Text = "Digital Stimulus Response Echo (DSRE) settings"
        'Reset the no of active events, RT and RT duration to their 
        'default values of 10, 300 and 100 respectively
        '----------------------------------------------------------
        numNoOfActiveEvents.Value = 10
        numRT.Value = 300
        numRTDuration.Value = 100
        ' The captions drop the old file name. Only the Save caption keeps the & access-key
        ' marker.
        SaveToolStripMenuItem.Text = "&Save"
        SaveAsToolStripMenuItem.Text = "Save As..."

        'Uncheck all the check boxes
        '---------------------------
        chkIndividualLine.Checked = False

        'Turn off all of the LED indicators
        '----------------------------------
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

    End Sub

    Private Sub NewToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewToolStripButton.Click
        'The toolstrip button is used to close and create a new DSRE file
        '----------------------------------------------------------------
        NewOrClose()
    End Sub

    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click
        OpenDSREFile()
    End Sub

    ''' <summary>
    ''' Unlike Save As, the dialog always starts in My Documents. A cancelled dialog leaves the file
    ''' name, captions and settings unchanged.
    ''' </summary>
    Private Sub OpenDSREFile()
        Dim intX As Integer
        ' Open the file 
        OpenFileDialog.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        OpenFileDialog.Filter = "DSRE Settings (*.dsre)|*.dsre|All Files (*.*)|*.*"

        If (OpenFileDialog.ShowDialog(Me) = Windows.Forms.DialogResult.OK) Then

            strDSREFilename = OpenFileDialog.FileName

            ' Same last-backslash split as in SaveAsDSREFile. With no backslash the short name
            ' keeps its old value.
            intX = InStrRev(strDSREFilename, "\")
            If intX <> 0 Then strshortDSREFilename = Microsoft.VisualBasic.Right(strDSREFilename, Len(strDSREFilename) - intX)

            'Update the child forms caption title
            '------------------------------------
            Me.Text = "Digital Stimulus Response Echo (DSRE) settings - " & strshortDSREFilename
            ' The captions already name the chosen file before LoadDSREFile runs.
            SaveToolStripMenuItem.Text = "&Save " & strshortDSREFilename
            SaveAsToolStripMenuItem.Text = "Save " & strshortDSREFilename & " As..."
            'Load in the DSRE file
            '---------------------
            LoadDSREFile()
        End If
    End Sub

End Class
