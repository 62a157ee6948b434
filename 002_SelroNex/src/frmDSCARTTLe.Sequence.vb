' Mirrors the form's LED indicators into bit strings, loads and saves a settings file that holds
' capture time limits, two options and a sequence table, and clears the connected device's memory
' over a serial port. Each LED StateChanged handler calls CheckLEDs, which rebuilds four textboxes
' from the LED states. Opening a file runs OpenDSCARFile and then LoadDSCARFile, which fills the
' time fields (raising Check_RunTimeLimit) and the sprDSCAR grid; SaveAsDSCARFile writes the same
' layout back. Clearing memory writes a command, and tmrCommandConf then polls the shared
' strBuffer for a four-letter reply until it gets success, an error or a timeout. State is shared
' through class fields such as strDSCARFilename, strShortDSCARFilename, intRunTime,
' intCommandConfTimer and strBuffer.
Imports System.IO.Ports
Imports System.Threading
Imports System.Runtime.InteropServices
Imports System.Drawing.Drawing2D

Partial Public Class frmDSCARTTLe
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the four port textboxes on every call by reading each LED's Value in a fixed order
    ''' and appending "1" for on and "0" for off, so the leftmost character is the first LED
    ''' checked. Each input string ends up 20 characters long: four keypad, four opto, two TTLIn and
    ''' two mic bits, then eight TTLe bits. The output string ends up 16 characters long: two TTL,
    ''' two audio and four ASC bits, then eight TTLeOut bits. Reordering any block shifts the
    ''' meaning of every later position.
    ''' </summary>
    Public Sub CheckLEDs()

        ' All four strings start empty on each call, so no bits carry over from an earlier call.
        Dim strOutPortValue As String = ""
        Dim strInPortValueA As String = ""
        Dim strInPortValueB As String = ""
        Dim strInPortValueC As String = ""

        '******* Check INPUTS A to place in TextBox *******
        'strLineA: Keypad(4-A) -> Keypad(1-A) -> Opto(4-A) -> Opto(1-A) -> TTLIn(2-A) -> TTLIn(1-A) -> Mic(2-A) -> Mic(1-A)

        'Check ledKeyPad4A
        If ledKeyPad4A.Value = True Then
            ' Example: with only ledKeyPad4A on, txtInPortValueA shows "10000000000000000000".
            ' With only ledMic1A on, the "1" is the 12th character, and with only ledTTLe1A on it
            ' is the 20th.
            strInPortValueA = strInPortValueA & "1"
        Else
            strInPortValueA = strInPortValueA & "0"
        End If
        'Check ledKeyPad3A
        If ledKeyPad3A.Value = True Then
            strInPortValueA = strInPortValueA & "1"
        Else
            strInPortValueA = strInPortValueA & "0"
        End If
        'Check ledKeyPad2A
        If ledKeyPad2A.Value = True Then
            strInPortValueA = strInPortValueA & "1"
        Else
            strInPortValueA = strInPortValueA & "0"
        End If
        'Check ledKeyPad1A
        If ledKeyPad1A.Value = True Then
            strInPortValueA = strInPortValueA & "1"
        Else
            strInPortValueA = strInPortValueA & "0"
        End If
        'Check ledOpto4A
        If ledOpto4A.Value = True Then
            strInPortValueA = strInPortValueA & "1"
        Else
            strInPortValueA = strInPortValueA & "0"
        End If
        'Check ledOpto3A
        If ledOpto3A.Value = True Then
            strInPortValueA = strInPortValueA & "1"
        Else
            strInPortValueA = strInPortValueA & "0"
        End If
        'Check ledOpto2A
        If ledOpto2A.Value = True Then
            strInPortValueA = strInPortValueA & "1"
        Else
            strInPortValueA = strInPortValueA & "0"
        End If
        'Check ledOpto1A
        If ledOpto1A.Value = True Then
            strInPortValueA = strInPortValueA & "1"
        Else
            strInPortValueA = strInPortValueA & "0"
        End If
        'Check ledTTLIn2A
        If ledTTLIn2A.Value = True Then
            strInPortValueA = strInPortValueA & "1"
        Else
            strInPortValueA = strInPortValueA & "0"
        End If
        'Check ledTTLIn1A
        If ledTTLIn1A.Value = True Then
            strInPortValueA = strInPortValueA & "1"
        Else
            strInPortValueA = strInPortValueA & "0"
        End If
        'Check ledMic2A
        If ledMic2A.Value = True Then
            strInPortValueA = strInPortValueA & "1"
        Else
            strInPortValueA = strInPortValueA & "0"
        End If
        'Check ledMic1A
        If ledMic1A.Value = True Then
            strInPortValueA = strInPortValueA & "1"
        Else
            strInPortValueA = strInPortValueA & "0"
        End If

        'Check ledTTLe8A
        If ledTTLe8A.Value = True Then
            ' The eight TTLe bits follow the twelve above and run from 8 down to 1, so positions
            ' 13 to 20 hold TTLe8A to TTLe1A.
            strInPortValueA = strInPortValueA & "1"
        Else
            strInPortValueA = strInPortValueA & "0"
        End If
        'Check ledTTLe7A
        If ledTTLe7A.Value = True Then
            strInPortValueA = strInPortValueA & "1"
        Else
            strInPortValueA = strInPortValueA & "0"
        End If
        'Check ledTTLe6A
        If ledTTLe6A.Value = True Then
            strInPortValueA = strInPortValueA & "1"
        Else
            strInPortValueA = strInPortValueA & "0"
        End If
        'Check ledTTLe5A
        If ledTTLe5A.Value = True Then
            strInPortValueA = strInPortValueA & "1"
        Else
            strInPortValueA = strInPortValueA & "0"
        End If
        'Check ledTTLe4A
        If ledTTLe4A.Value = True Then
            strInPortValueA = strInPortValueA & "1"
        Else
            strInPortValueA = strInPortValueA & "0"
        End If
        'Check ledTTLe3A
        If ledTTLe3A.Value = True Then
            strInPortValueA = strInPortValueA & "1"
        Else
            strInPortValueA = strInPortValueA & "0"
        End If
        'Check ledTTLe2A
        If ledTTLe2A.Value = True Then
            strInPortValueA = strInPortValueA & "1"
        Else
            strInPortValueA = strInPortValueA & "0"
        End If
        'Check ledTTLe1A
        If ledTTLe1A.Value = True Then
            strInPortValueA = strInPortValueA & "1"
        Else
            strInPortValueA = strInPortValueA & "0"
        End If

        '******* Check INPUTS B to place in TextBox *******
        'strLineB
        'Check ledKeyPad4B
        If ledKeyPad4B.Value = True Then
            ' Line B uses the same order as line A (keypad 4 to 1, opto 4 to 1, TTLIn 2 to 1, mic
            ' 2 to 1, then TTLe 8 to 1), so a given position means the same kind of input in A, B
            ' and C.
            strInPortValueB = strInPortValueB & "1"
        Else
            strInPortValueB = strInPortValueB & "0"
        End If
        'Check ledKeyPad3B
        If ledKeyPad3B.Value = True Then
            strInPortValueB = strInPortValueB & "1"
        Else
            strInPortValueB = strInPortValueB & "0"
        End If
        'Check ledKeyPad2B
        If ledKeyPad2B.Value = True Then
            strInPortValueB = strInPortValueB & "1"
        Else
            strInPortValueB = strInPortValueB & "0"
        End If
        'Check ledKeyPad1B
        If ledKeyPad1B.Value = True Then
            strInPortValueB = strInPortValueB & "1"
        Else
            strInPortValueB = strInPortValueB & "0"
        End If
        'Check ledOpto4B
        If ledOpto4B.Value = True Then
            strInPortValueB = strInPortValueB & "1"
        Else
            strInPortValueB = strInPortValueB & "0"
        End If
        'Check ledOpto3B
        If ledOpto3B.Value = True Then
            strInPortValueB = strInPortValueB & "1"
        Else
            strInPortValueB = strInPortValueB & "0"
        End If
        'Check ledOpto2B
        If ledOpto2B.Value = True Then
            strInPortValueB = strInPortValueB & "1"
        Else
            strInPortValueB = strInPortValueB & "0"
        End If
        'Check ledOpto1B
        If ledOpto1B.Value = True Then
            strInPortValueB = strInPortValueB & "1"
        Else
            strInPortValueB = strInPortValueB & "0"
        End If
        'Check ledTTLIn2B
        If ledTTLIn2B.Value = True Then
            strInPortValueB = strInPortValueB & "1"
        Else
            strInPortValueB = strInPortValueB & "0"
        End If
        'Check ledTTLIn1B
        If ledTTLIn1B.Value = True Then
            strInPortValueB = strInPortValueB & "1"
        Else
            strInPortValueB = strInPortValueB & "0"
        End If
        'Check ledMic2B
        If ledMic2B.Value = True Then
            strInPortValueB = strInPortValueB & "1"
        Else
            strInPortValueB = strInPortValueB & "0"
        End If
        'Check ledMic1B
        If ledMic1B.Value = True Then
            strInPortValueB = strInPortValueB & "1"
        Else
            strInPortValueB = strInPortValueB & "0"
        End If

        'Check ledTTLe8B
        If ledTTLe8B.Value = True Then
            strInPortValueB = strInPortValueB & "1"
        Else
            strInPortValueB = strInPortValueB & "0"
        End If
        'Check ledTTLe7B
        If ledTTLe7B.Value = True Then
            strInPortValueB = strInPortValueB & "1"
        Else
            strInPortValueB = strInPortValueB & "0"
        End If
        'Check ledTTLe6B
        If ledTTLe6B.Value = True Then
            strInPortValueB = strInPortValueB & "1"
        Else
            strInPortValueB = strInPortValueB & "0"
        End If
        'Check ledTTLe5B
        If ledTTLe5B.Value = True Then
            strInPortValueB = strInPortValueB & "1"
        Else
            strInPortValueB = strInPortValueB & "0"
        End If
        'Check ledTTLe4B
        If ledTTLe4B.Value = True Then
            strInPortValueB = strInPortValueB & "1"
        Else
            strInPortValueB = strInPortValueB & "0"
        End If
        'Check ledTTLe3B
        If ledTTLe3B.Value = True Then
            strInPortValueB = strInPortValueB & "1"
        Else
            strInPortValueB = strInPortValueB & "0"
        End If
        'Check ledTTLe2B
        If ledTTLe2B.Value = True Then
            strInPortValueB = strInPortValueB & "1"
        Else
            strInPortValueB = strInPortValueB & "0"
        End If
        'Check ledTTLe1B
        If ledTTLe1B.Value = True Then
            strInPortValueB = strInPortValueB & "1"
        Else
            strInPortValueB = strInPortValueB & "0"
        End If

        '******* Check INPUTS C to place in TextBox *******
        'strLineC: Keypad(4-C) -> Keypad(1-C) -> Opto(4-C) -> Opto(1-C) -> TTLIn(2-C) -> TTLIn(1-C) -> Mic(2-C) -> Mic(1-C)

        'Check ledKeyPad4C
        If ledKeyPad4C.Value = True Then
            strInPortValueC = strInPortValueC & "1"
        Else
            strInPortValueC = strInPortValueC & "0"
        End If
        'Check ledKeyPad3C
        If ledKeyPad3C.Value = True Then
            strInPortValueC = strInPortValueC & "1"
        Else
            strInPortValueC = strInPortValueC & "0"
        End If
        'Check ledKeyPad2C
        If ledKeyPad2C.Value = True Then
            strInPortValueC = strInPortValueC & "1"
        Else
            strInPortValueC = strInPortValueC & "0"
        End If
        'Check ledKeyPad1C
        If ledKeyPad1C.Value = True Then
            strInPortValueC = strInPortValueC & "1"
        Else
            strInPortValueC = strInPortValueC & "0"
        End If
        'Check ledOpto4C
        If ledOpto4C.Value = True Then
            strInPortValueC = strInPortValueC & "1"
        Else
            strInPortValueC = strInPortValueC & "0"
        End If
        'Check ledOpto3C
        If ledOpto3C.Value = True Then
            strInPortValueC = strInPortValueC & "1"
        Else
            strInPortValueC = strInPortValueC & "0"
        End If
        'Check ledOpto2C
        If ledOpto2C.Value = True Then
            strInPortValueC = strInPortValueC & "1"
        Else
            strInPortValueC = strInPortValueC & "0"
        End If
        'Check ledOpto1C
        If ledOpto1C.Value = True Then
            strInPortValueC = strInPortValueC & "1"
        Else
            strInPortValueC = strInPortValueC & "0"
        End If
        'Check ledTTLIn2C
        If ledTTLIn2C.Value = True Then
            strInPortValueC = strInPortValueC & "1"
        Else
            strInPortValueC = strInPortValueC & "0"
        End If
        'Check ledTTLIn1C
        If ledTTLIn1C.Value = True Then
            strInPortValueC = strInPortValueC & "1"
        Else
            strInPortValueC = strInPortValueC & "0"
        End If
        'Check ledMic2C
        If ledMic2C.Value = True Then
            strInPortValueC = strInPortValueC & "1"
        Else
            strInPortValueC = strInPortValueC & "0"
        End If
        'Check ledMic1C
        If ledMic1C.Value = True Then
            strInPortValueC = strInPortValueC & "1"
        Else
            strInPortValueC = strInPortValueC & "0"
        End If

        'Check ledTTLe8C
        If ledTTLe8C.Value = True Then
            ' As in A and B, the TTLe bits take positions 13 to 20.
            strInPortValueC = strInPortValueC & "1"
        Else
            strInPortValueC = strInPortValueC & "0"
        End If
        'Check ledTTLe7C
        If ledTTLe7C.Value = True Then
            strInPortValueC = strInPortValueC & "1"
        Else
            strInPortValueC = strInPortValueC & "0"
        End If
        'Check ledTTLe6C
        If ledTTLe6C.Value = True Then
            strInPortValueC = strInPortValueC & "1"
        Else
            strInPortValueC = strInPortValueC & "0"
        End If
        'Check ledTTLe5C
        If ledTTLe5C.Value = True Then
            strInPortValueC = strInPortValueC & "1"
        Else
            strInPortValueC = strInPortValueC & "0"
        End If
        'Check ledTTLe4C
        If ledTTLe4C.Value = True Then
            strInPortValueC = strInPortValueC & "1"
        Else
            strInPortValueC = strInPortValueC & "0"
        End If
        'Check ledTTLe3C
        If ledTTLe3C.Value = True Then
            strInPortValueC = strInPortValueC & "1"
        Else
            strInPortValueC = strInPortValueC & "0"
        End If
        'Check ledTTLe2C
        If ledTTLe2C.Value = True Then
            strInPortValueC = strInPortValueC & "1"
        Else
            strInPortValueC = strInPortValueC & "0"
        End If
        'Check ledTTLe1C
        If ledTTLe1C.Value = True Then
            strInPortValueC = strInPortValueC & "1"
        Else
            strInPortValueC = strInPortValueC & "0"
        End If

        ' The handlers below call CheckLEDs only for the Opto, Mic, KeyPad and TTLIn LEDs of A, B
        ' and C. A change to a TTLe LED or an output LED therefore reaches these boxes only when
        ' CheckLEDs next runs.
        txtInPortValueA.Text = strInPortValueA
        txtInPortValueB.Text = strInPortValueB
        txtInPortValueC.Text = strInPortValueC

        '******* Check OUT to place in TextBox *******
        'Check ledTTL2
        If ledTTL2.Value = True Then
            ' Output order is TTL2, TTL1, Aud2, Aud1, ASC4 to ASC1, then TTLeOut8 to TTLeOut1.
            ' Example: with only ledASC1 on, the result is "0000000100000000", with the "1" as the
            ' 8th character.
            strOutPortValue = strOutPortValue & "1"
        Else
            strOutPortValue = strOutPortValue & "0"
        End If
        'Check ledTTL1
        If ledTTL1.Value = True Then
            strOutPortValue = strOutPortValue & "1"
        Else
            strOutPortValue = strOutPortValue & "0"
        End If
        'Check ledAud2
        If ledAud2.Value = True Then
            strOutPortValue = strOutPortValue & "1"
        Else
            strOutPortValue = strOutPortValue & "0"
        End If
        'Check ledAud1
        If ledAud1.Value = True Then
            strOutPortValue = strOutPortValue & "1"
        Else
            strOutPortValue = strOutPortValue & "0"
        End If
        'Check ledASC4
        If ledASC4.Value = True Then
            strOutPortValue = strOutPortValue & "1"
        Else
            strOutPortValue = strOutPortValue & "0"
        End If
        'Check ledASC3
        If ledASC3.Value = True Then
            strOutPortValue = strOutPortValue & "1"
        Else
            strOutPortValue = strOutPortValue & "0"
        End If
        'Check ledASC2
        If ledASC2.Value = True Then
            strOutPortValue = strOutPortValue & "1"
        Else
            strOutPortValue = strOutPortValue & "0"
        End If
        'Check ledASC1
        If ledASC1.Value = True Then
            strOutPortValue = strOutPortValue & "1"
        Else
            strOutPortValue = strOutPortValue & "0"
        End If

        'Check ledTTLeOut8
        If ledTTLeOut8.Value = True Then
            strOutPortValue = strOutPortValue & "1"
        Else
            strOutPortValue = strOutPortValue & "0"
        End If
        'Check ledTTLeOut7
        If ledTTLeOut7.Value = True Then
            strOutPortValue = strOutPortValue & "1"
        Else
            strOutPortValue = strOutPortValue & "0"
        End If
        'Check ledTTLeOut6
        If ledTTLeOut6.Value = True Then
            strOutPortValue = strOutPortValue & "1"
        Else
            strOutPortValue = strOutPortValue & "0"
        End If
        'Check ledTTLeOut5
        If ledTTLeOut5.Value = True Then
            strOutPortValue = strOutPortValue & "1"
        Else
            strOutPortValue = strOutPortValue & "0"
        End If
        'Check ledTTLeOut4
        If ledTTLeOut4.Value = True Then
            strOutPortValue = strOutPortValue & "1"
        Else
            strOutPortValue = strOutPortValue & "0"
        End If
        'Check ledTTLeOut3
        If ledTTLeOut3.Value = True Then
            strOutPortValue = strOutPortValue & "1"
        Else
            strOutPortValue = strOutPortValue & "0"
        End If
        'Check ledTTLeOut2
        If ledTTLeOut2.Value = True Then
            strOutPortValue = strOutPortValue & "1"
        Else
            strOutPortValue = strOutPortValue & "0"
        End If
        'Check ledTTLeOut1
        If ledTTLeOut1.Value = True Then
            strOutPortValue = strOutPortValue & "1"
        Else
            strOutPortValue = strOutPortValue & "0"
        End If

        txtOutPortValue.Text = strOutPortValue
    End Sub
    ''' <summary>
    ''' Counts ticks in intRunTime and compares the count with the total seconds that
    ''' Check_RunTimeLimit computes. LocalProgressBar receives both values. Example: a limit of 0 h
    ''' 1 min 30 s gives numRunTimeInSecs 90, so the 90th tick stops the timer.
    ''' </summary>
    Private Sub tmrRunTime_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrRunTime.Tick
        intRunTime += 1

        LocalProgressBar(intRunTime, numRunTimeInSecs.Value)
        ' The test uses equality, and cmdClearMemory_Click resets intRunTime to 0 before a new
        ' clear.
        If intRunTime = numRunTimeInSecs.Value Then
            tmrRunTime.Enabled = False
            ' Reaching the limit marks the memory LEDs as full, the opposite of the state set by a
            ' DONE reply in tmrCommandConf_Tick.
            ledMemoryFull.Value = True
            ledMemoryEmpty.Value = False
        End If
    End Sub
    ''' <summary>
    ''' Hides grpASG and makes the four main command buttons visible again. Only Visible changes, so
    ''' each button keeps its Enabled state.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        grpASG.Visible = False
        cmdAutoResponseGenerator.Visible = True
        cmdClearMemory.Visible = True
        cmdProgramJALROTEC.Visible = True
        cmdStart.Visible = True
    End Sub

    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click
        'Open a DSCAR settings file
        OpenDSCARFile()
    End Sub
    ''' <summary>
    ''' Shows an open dialog that starts in My Documents and filters for .dscare files. On OK it
    ''' stores the full path in strDSCARFilename, derives the short name, and retitles the form and
    ''' the two save menu items. It then calls LoadDSCARFile, which reads from strDSCARFilename. On
    ''' Cancel nothing changes.
    ''' </summary>
    Private Sub OpenDSCARFile()
        'Open a existing DSCAR settings file
        Dim intCharPos As Integer

        OpenFileDialog.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        OpenFileDialog.Filter = "Elite DSCAR Settings (*.dscare)|*.dscare|All Files (*.*)|*.*"

        If OpenFileDialog.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            strDSCARFilename = OpenFileDialog.FileName
            'Strip out just the dscar filename
            intCharPos = InStrRev(strDSCARFilename, "\")
            ' InStrRev returns 0 when there is no backslash, and Nothing compared with an Integer
            ' is 0, so the short name is taken only from a path that contains one. Example:
            ' "C:\Data\run.dscare" is 18 characters with its last backslash at 8, so Right keeps
            ' the last 10 characters, "run.dscare". With no backslash, strShortDSCARFilename keeps
            ' its earlier value.
            If intCharPos <> Nothing Then
                strShortDSCARFilename = Strings.Right(strDSCARFilename, Len(strDSCARFilename) - intCharPos)
            End If
            Me.Text = "Elite Digital Stimulus Capture And Response (DSCAR) settings - " & strShortDSCARFilename
            SaveToolStripMenuItem.Text = "&Save " & strShortDSCARFilename
            SaveAsToolStripMenuItem.Text = "Save " & strShortDSCARFilename & " As..."
            LoadDSCARFile()
        End If
    End Sub
    ''' <summary>
    ''' Reloads the form from strDSCARFilename, which must already be set. It resets the buttons,
    ''' fills the time and option fields through ReadSettingsFile and FileSectionData, then opens
    ''' the file again to read the [Sequence] table into sprDSCAR. Finally it copies the number of
    ''' rows loaded into lblEventsToGenerate and numNoOfActiveEvents.
    ''' </summary>
    Private Sub LoadDSCARFile()
        Dim s As String
        Dim intLoop As Integer
        Dim intCount As Integer = 0
        Dim reader As System.IO.StreamReader
        Dim strSPMCommandList As String = ""
        Dim strSPMLineValues() As String
        Dim intSPMValues(20) As Integer

        'Make sure the ClearMemory buttons are enabled
        cmdClearMemory.Enabled = True
        ' Program, start and abort are disabled after every load. cmdProgramJALROTEC is enabled
        ' again only by the DONE path in tmrCommandConf_Tick, so memory has to be cleared first.
        cmdProgramJALROTEC.Enabled = False
        cmdStart.Enabled = False
        cmdAbort.Enabled = False

        chkIndividualLine.Enabled = True
        chkLimitOnTrials.Enabled = True
        numMins.Enabled = True
        numSecs.Enabled = True

        'Set the SPM line counter to zero
        intSPMLineCounter = 0

        'Clear the DSCAR table
        sprDSCAR.Rows.Clear()

        'Load the settings file contents as a string
        ReadSettingsFile(strDSCARFilename)

        'Get the file data for place fields on MainForm
        FileSectionData("[Capture Time Limit Hours]")
        ' Each FileSectionData call is followed by a read of strFileData, so each call must stay
        ' paired with its read in this order. The text converts implicitly to the control's
        ' Decimal value. Setting numHours, numMins or numSecs raises ValueChanged, which
        ' recomputes numRunTimeInSecs through Check_RunTimeLimit.
        numHours.Value = strFileData
        FileSectionData("[Capture Time Limit Minutes]")
        numMins.Value = strFileData
        FileSectionData("[Capture Time Limit Seconds]")
        numSecs.Value = strFileData
        FileSectionData("[Respond To Individual Lines In A Pattern]")
        ' An empty value leaves the box unchecked. Otherwise the string is converted to Boolean
        ' for the comparison, so the "True" that SaveAsDSCARFile writes checks the box and "False"
        ' clears it.
        If strFileData = "" Then
            chkIndividualLine.Checked = False
        ElseIf strFileData = True Then
            chkIndividualLine.Checked = True
        Else
            chkIndividualLine.Checked = False
        End If
        FileSectionData("[Upload After The Trial Limit Is Reached]")
        ' Same rule as the option above, applied to the trial-limit checkbox.
        If strFileData = "" Then
            chkLimitOnTrials.Checked = False
        ElseIf strFileData = True Then
            chkLimitOnTrials.Checked = True
        Else
            chkLimitOnTrials.Checked = False
        End If

        'Read the [Sequence] section of the .dscare file
        reader = New System.IO.StreamReader(strDSCARFilename)
        Try
        ' The file must contain a line that is exactly "[Sequence]". The search stops when it
        ' finds one or reaches the end of the file.
        s = reader.ReadLine
        Do Until s = "[Sequence]" OrElse s Is Nothing
            s = reader.ReadLine
        Loop
        'Read the next line to skip past the headers on the first row
        s = reader.ReadLine
        ' The loop reads a line before it processes one, so the header row read just above is
        ' tested for Nothing but never parsed, and the first line parsed is the first data row.
        ' When ReadLine returns Nothing at the end of the file, that pass still runs once and adds
        ' nothing, because Len of Nothing is 0. If no "[Sequence]" line was found, the read above
        ' also returns Nothing and the loop never runs.
        Do While s IsNot Nothing
            s = reader.ReadLine
            ' intCount counts every line read from the table, including short lines and the final
            ' Nothing, not just the rows added.
            intCount = intCount + 1

            ' Lines of 10 characters or fewer are skipped, which drops blank lines. Because
            ' SaveAsDSCARFile writes five tabs per row, a saved row needs more than five
            ' characters of cell text to be reloaded.
            If Len(s) > 10 Then
                strSPMLineValues = s.Split(CChar(vbTab))
                ' A row is added only on the pass where intLoop equals 3, so each line yields at
                ' most one row, built from its first six fields. A line with fewer than four
                ' fields adds no row.
                For intLoop = 0 To strSPMLineValues.GetUpperBound(0)
                    If intLoop = 3 Then
                        sprDSCAR.Rows.Add(strSPMLineValues(0), strSPMLineValues(1), strSPMLineValues(2), strSPMLineValues(3), strSPMLineValues(4), strSPMLineValues(5))
                        intSPMLineCounter = intSPMLineCounter + 1
                        ' Row headers are numbered from 1: the third row added sits at index 2 and
                        ' gets the header "3".
                        sprDSCAR.Rows(intSPMLineCounter - 1).HeaderCell.Value = "" & intSPMLineCounter
                    End If
                Next
                strSPMCommandList = strSPMCommandList & s & vbCrLf
            End If

            ' After 200 reads the load stops with a message, and the rows already added stay in
            ' the table.
            If intCount = 200 Then
                MessageBox.Show("Maximum trial limt reached.", "File Load Status", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Do
            End If
        Loop
        Finally
        ' The Finally block closes the reader even when adding a row throws, so the file is not
        ' left open.
        reader.Close()
        reader.Dispose()
        End Try
        ' numNoOfActiveEvents later caps how many rows SaveAsDSCARFile writes, so it is set to the
        ' number of rows actually loaded.
        lblEventsToGenerate.Text = intSPMLineCounter
        numNoOfActiveEvents.Value = intSPMLineCounter
    End Sub

    ''' <summary>
    ''' All twelve Opto LEDs of lines A, B and C share this handler. Each state change rebuilds all
    ''' four textboxes through CheckLEDs rather than updating a single character.
    ''' </summary>
    Private Sub ledOpto1A_StateChanged(ByVal sender As System.Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles ledOpto4A.StateChanged, ledOpto3A.StateChanged, ledOpto2A.StateChanged, ledOpto1A.StateChanged, ledOpto1C.StateChanged, ledOpto2C.StateChanged, ledOpto3C.StateChanged, ledOpto4C.StateChanged, ledOpto1B.StateChanged, ledOpto2B.StateChanged, ledOpto3B.StateChanged, ledOpto4B.StateChanged
        CheckLEDs()
    End Sub
    ''' <summary>
    ''' Shared by all six Mic LEDs, and like the other handlers it rebuilds every string.
    ''' </summary>
    Private Sub ledMic1A_StateChanged(ByVal sender As System.Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles ledMic2A.StateChanged, ledMic1A.StateChanged, ledMic1C.StateChanged, ledMic2C.StateChanged, ledMic1B.StateChanged, ledMic2B.StateChanged
        CheckLEDs()
    End Sub
    ''' <summary>
    ''' Shared by all twelve KeyPad LEDs of lines A, B and C.
    ''' </summary>
    Private Sub ledKeyPad1A_StateChanged(ByVal sender As System.Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles ledKeyPad4A.StateChanged, ledKeyPad3A.StateChanged, ledKeyPad2A.StateChanged, ledKeyPad1A.StateChanged, ledKeyPad1C.StateChanged, ledKeyPad2C.StateChanged, ledKeyPad3B.StateChanged, ledKeyPad3C.StateChanged, ledKeyPad4C.StateChanged, ledKeyPad1B.StateChanged, ledKeyPad2B.StateChanged, ledKeyPad4B.StateChanged
        CheckLEDs()
    End Sub
    ''' <summary>
    ''' Shared by all six TTLIn LEDs.
    ''' </summary>
    Private Sub ledTTLIn1A_StateChanged(ByVal sender As System.Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles ledTTLIn2A.StateChanged, ledTTLIn1A.StateChanged, ledTTLIn1C.StateChanged, ledTTLIn2C.StateChanged, ledTTLIn1B.StateChanged, ledTTLIn2B.StateChanged
        CheckLEDs()
    End Sub


    ''' <summary>
    ''' SelectAll followed by SelectedText takes the whole text of rtbReceived. DeselectAll then
    ''' leaves the box with nothing selected.
    ''' </summary>
    Private Sub cmdCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCopy.Click
        rtbReceived.SelectAll()
        Dim data As String = rtbReceived.SelectedText
        ' Clipboard.SetText throws on an empty string, so nothing is copied when rtbReceived holds
        ' no text.
        If data <> "" Then Clipboard.SetText(data, TextDataFormat.Text)
        rtbReceived.DeselectAll()
    End Sub

    ''' <summary>
    ''' Does nothing unless booCOMPortOrJALROTECConnected is True. It disables its own button to
    ''' block a second request, shows the busy cursor, and resets the run-time count, the reply
    ''' buffers and rtbReceived. It then starts tmrCommandConf and only after that writes "SPIE" and
    ''' a line feed to comPort, so the timer is already polling when a reply arrives.
    ''' </summary>
    Private Sub cmdClearMemory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClearMemory.Click
        If booCOMPortOrJALROTECConnected = True Then
            cmdClearMemory.Enabled = False

            Me.Cursor = Cursors.AppStarting
            Me.sprDSCAR.Cursor = Cursors.AppStarting
            rtfInstructions.Cursor = Cursors.AppStarting
            numHours.Cursor = Cursors.AppStarting
            numMins.Cursor = Cursors.AppStarting
            numSecs.Cursor = Cursors.AppStarting

            intRunTime = 0
            intCommandCount = 5
            strLastARMData = ""
            ' Emptying strBuffer and strLastARMData first stops the timer from matching a reply
            ' left over from an earlier command.
            strBuffer = ""
            rtbReceived.Text = ""

            ' The counter starts at 0, so the first reply has 20 ticks to arrive.
            intCommandConfTimer = 0
            tooStatus.Text = "Clearing internal RAM"
            tmrCommandConf.Enabled = True
            comPort.Write("SPIE" & vbLf)
        End If
    End Sub

    ''' <summary>
    ''' Polls the shared strBuffer on each tick; this method reads and trims the buffer but does not
    ''' fill it. It looks only at the last complete line and reads the four characters just before
    ''' its line feed as the reply code. DONE ends the wait with success, ESEC and FRMT restart or
    ''' extend it, FERR ends it with an error, and 20 ticks without a reset end it with a timeout.
    ''' intCharPos is not declared in this method, so it is shared state.
    ''' </summary>
    Private Sub tmrCommandConf_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrCommandConf.Tick
        intCommandConfTimer = intCommandConfTimer + 1
        strLastARMData = strBuffer
        intCharPos = InStrRev(strLastARMData, vbLf)
        ' Subtracting 5 steps back past the line feed, one character before it, and the
        ' four-letter code, so the code must sit exactly one character before the line feed.
        ' Example: a buffer of "DONE" plus a carriage return and a line feed is 6 characters long,
        ' with the line feed at 6, so intCharPos becomes 1 and Mid reads "DONE".
        intCharPos = intCharPos - 5
        ' This block is reached only once the buffer holds a complete line. The timeout check
        ' after it runs on every tick.
        If intCharPos > 0 Then
            strLastARMCommand = Mid(strLastARMData, intCharPos, 4)
            If strLastARMCommand = "DONE" Then
                ' The timer is stopped and the counter zeroed before the pause, so this DONE is
                ' handled only once.
                tmrCommandConf.Enabled = False
                intCommandConfTimer = 0
                ledMemoryFull.Value = False
                ledMemoryEmpty.Value = True
                Wait(2000)
                Me.Cursor = Cursors.Default
                sprDSCAR.Cursor = Cursors.Default
                rtfInstructions.Cursor = Cursors.Default
                numHours.Cursor = Cursors.Default
                numMins.Cursor = Cursors.Default
                numSecs.Cursor = Cursors.Default
                ' cmdProgramJALROTEC is enabled here and disabled in LoadDSCARFile. cmdClearMemory
                ' stays disabled until LoadDSCARFile enables it again.
                cmdProgramJALROTEC.Enabled = True
                cmdClearMemory.Enabled = False
                tooStatus.Text = "Ready"
                tooStatus.Invalidate()
                ' DoEvents lets the "Ready" status repaint at once instead of after this tick
                ' returns.
                Application.DoEvents()
            End If

            ' Each ESEC reply zeroes the counter. A following FRMT sets it to -60, which allows 80
            ' ticks before the limit of 20.
            If strLastARMCommand = "ESEC" Then intCommandConfTimer = 0

            'If the JALROTEC returns a "Format Error"
            If strLastARMCommand = "FRMT" Then intCommandConfTimer = -60

            ' A restarting reply counts once: the buffer keeps only what came after it.
            If strLastARMCommand = "ESEC" Or strLastARMCommand = "FRMT" Then strBuffer = Mid(strBuffer, intCharPos + 6)

            'If the JALROTEC returns a "Flash Error"
            If strLastARMCommand = "FERR" Then
                ' A flash error stops polling at once and leaves the memory LEDs showing full with
                ' Start disabled, the same end state as a timeout.
                tmrCommandConf.Enabled = False
                intCommandConfTimer = 0
                Me.Cursor = Cursors.Default
                MessageBox.Show("There has been an internal memory error. Please contact the JALROTEC Ltd for advice.", "Problem erasing JALROTEC internal memory")
                ledMemoryFull.Value = True
                ledMemoryEmpty.Value = False
                cmdStart.Enabled = False
            End If
        End If
        ' This check runs on every tick whether or not a complete line has arrived, so a silent
        ' device times out 20 ticks after the last reset. The DONE path zeroes the counter and
        ' stops the timer, so this check does not fire after success.
        If intCommandConfTimer >= 20 Then
            tmrCommandConf.Enabled = False
            intCommandConfTimer = 0
            Me.Cursor = Cursors.Default
            MessageBox.Show("Timeout waiting for internal memory to clear.", "Problem communicating with JALROTEC")
            ledMemoryFull.Value = True
            ledMemoryEmpty.Value = False
            cmdStart.Enabled = False
        End If
    End Sub


    ''' <summary>
    ''' Rebuilds the total from scratch in three steps: hours times 3600, plus minutes times 60,
    ''' plus seconds. Example: 1 h, 2 min and 3 s give 3600, then 3720, then 3723. Every
    ''' intermediate value is assigned to numRunTimeInSecs, so its Minimum and Maximum must admit
    ''' each step, since setting Value outside that range throws.
    ''' </summary>
    Private Sub Check_RunTimeLimit()
        numRunTimeInSecs.Value = numHours.Value * 60 * 60
        numRunTimeInSecs.Value = numRunTimeInSecs.Value + (numMins.Value * 60)
        numRunTimeInSecs.Value = numRunTimeInSecs.Value + numSecs.Value
    End Sub

    ''' <summary>
    ''' Any of the three fields changing, whether edited by the user or set by LoadDSCARFile,
    ''' recomputes the total.
    ''' </summary>
    Private Sub numHours_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numHours.ValueChanged
        Check_RunTimeLimit()
    End Sub
    Private Sub numMins_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numMins.ValueChanged
        Check_RunTimeLimit()
    End Sub
    Private Sub numSecs_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numSecs.ValueChanged
        Check_RunTimeLimit()
    End Sub

    Private Sub SaveAsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAsToolStripMenuItem.Click
        'Create or save an existing "DSCAR" settings file
        SaveAsDSCARFile()
    End Sub
    ''' <summary>
    ''' Asks for a file name, then writes the settings in the layout that LoadDSCARFile reads: each
    ''' section header on its own line followed by its value, then "[Sequence]", a header row the
    ''' loader skips, and one line of six tab-separated cells per table row. strDSCARFilename is set
    ''' before writing, so later loads and saves use the new name. On Cancel nothing is written and
    ''' the stored name is unchanged.
    ''' </summary>
    Private Sub SaveAsDSCARFile()
        Dim strLine As String
        Dim sw As System.IO.StreamWriter
        Dim intCount As Integer
        Dim SaveFileDialog1 As New SaveFileDialog
        Dim intCharPos As Integer

        ' With no current file the dialog starts in My Documents; otherwise it starts in the
        ' folder left after removing the short name from the full path. Example:
        ' "C:\Data\run.dscare" (18 characters) minus "run.dscare" (10) leaves "C:\Data\".
        If Len(strDSCARFilename) < 1 Then
            SaveFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        Else
            SaveFileDialog1.InitialDirectory = Strings.Left(strDSCARFilename, Len(strDSCARFilename) - Len(strShortDSCARFilename))
        End If
        SaveFileDialog1.Filter = "Elite DSCAR Settings (*.dscare)|*.dscare|All Files (*.*)|*.*"

        If SaveFileDialog1.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            'Remember the settings file name
            strDSCARFilename = SaveFileDialog1.FileName
            'Strip out just the settings filename
            intCharPos = InStrRev(strDSCARFilename, "\")
            If intCharPos <> Nothing Then
                strShortDSCARFilename = Strings.Right(strDSCARFilename, Len(strDSCARFilename) - intCharPos)
            End If

            ' FileMode.Create replaces any existing file of the same name.
            Dim fs As System.IO.FileStream = New System.IO.FileStream(strDSCARFilename, System.IO.FileMode.Create, System.IO.FileAccess.Write)
            sw = New System.IO.StreamWriter(fs)

            sw.WriteLine("[Capture Time Limit Hours]")
            ' Concatenating with "" turns the Decimal values into text, and LoadDSCARFile converts
            ' them back when it assigns them.
            sw.WriteLine("" & numHours.Value)
            sw.WriteLine("[Capture Time Limit Minutes]")
            sw.WriteLine("" & numMins.Value)
            sw.WriteLine("[Capture Time Limit Seconds]")
            sw.WriteLine("" & numSecs.Value)

            sw.WriteLine("[Respond To Individual Lines In A Pattern]")
            If chkIndividualLine.Checked = True Then
                ' The options are written as the words True and False, which the load step
                ' converts back to Boolean.
                sw.WriteLine("True")
            Else
                sw.WriteLine("False")
            End If
            sw.WriteLine("[Upload After The Trial Limit Is Reached]")
            If chkLimitOnTrials.Checked = True Then
                sw.WriteLine("True")
            Else
                sw.WriteLine("False")
            End If

            sw.WriteLine("[Sequence]")
            ' LoadDSCARFile reads and skips this line right after "[Sequence]", so the header must
            ' stay exactly one line.
            sw.WriteLine("Port Trigger A" & vbTab & "Port Trigger B" & vbTab & "Port Trigger C" & vbTab & "RT" & vbTab & "Port Out" & vbTab & "RT Duration")

            'Write the Respond_To Table to file
            For intCount = 0 To Math.Min(numNoOfActiveEvents.Value, sprDSCAR.Rows.Count) - 1
                ' Rows 0 to numNoOfActiveEvents - 1 are written, capped at the rows the table
                ' holds.
                strLine = ""
                ' Concatenation turns an empty cell whose Value is Nothing into an empty field, so
                ' every line keeps six fields separated by five tabs.
                strLine = strLine & sprDSCAR.Item(0, intCount).Value & vbTab
                strLine = strLine & sprDSCAR.Item(1, intCount).Value & vbTab
                strLine = strLine & sprDSCAR.Item(2, intCount).Value & vbTab
                strLine = strLine & sprDSCAR.Item(3, intCount).Value & vbTab
                strLine = strLine & sprDSCAR.Item(4, intCount).Value & vbTab
                strLine = strLine & sprDSCAR.Item(5, intCount).Value
                sw.WriteLine("" & strLine)
            Next

            ' Closing the writer flushes the buffered text to the file.
            sw.Close()
            fs.Close()

            ' The title and menu text are updated only after the file has been written.
            Me.Text = "Elite Digital Stimulus Capture And Response (DSCAR) settings - " & strShortDSCARFilename
            SaveToolStripMenuItem.Text = "&Save " & strShortDSCARFilename
            SaveAsToolStripMenuItem.Text = "Save " & strShortDSCARFilename & " As..."
        End If
    End Sub
    ''' <summary>
    ''' The plain Save item goes through SaveDSCARFile instead of the dialog path above.
    ''' </summary>
    Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click
        SaveDSCARFile()
    End Sub

End Class
