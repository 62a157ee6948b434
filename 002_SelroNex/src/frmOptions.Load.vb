Imports System.Data.OleDb
Imports System.IO
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread
Imports NationalInstruments.UI
Imports NationalInstruments.UI.WindowsForms


Partial Public Class frmOptions
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills every control on the settings form from the shared settings. LoadConfigSettings runs
    ''' first, so whatever it loads is in place before any control below reads a setting. The grid
    ''' rows and line lists grow with an Elite interface: 20 lines otherwise, 36 with it.
    ''' </summary>
    Private Sub frmOptions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Pick up sensor & DSC direcories from BBTKv2.config settings file'
        LoadConfigSettings()

        ' Com port options
        cboComPort.Items.Clear()
        ' i is shared by every loop in this method, and each For sets it afresh.
        Dim i As Integer

        ' strPortNames is declared as the general Array type, so reading strPortNames(i) below is
        ' late bound. The loop bound is taken from UBound on this same array, so every index the
        ' loop reads exists in it, whatever the number of ports.
        Dim strPortNames As Array
        ' GetPortNames returns the names the system reports at this moment, and their order is not
        ' guaranteed. The list therefore shows the ports in whatever order they arrive. A port
        ' plugged in after the form has loaded does not appear until Load runs again.
        strPortNames = IO.Ports.SerialPort.GetPortNames() ' get the names of the serial ports
        ' The wait cursor covers the per-port Wait calls and is set back to Default only after the
        ' loop.
        Me.Cursor = Cursors.WaitCursor
        ' With no serial ports GetPortNames gives an empty array, so UBound returns -1 and the
        ' loop body never runs. The port list is then left empty.
        For i = 0 To UBound(strPortNames)
            ' Wait is called once per port, before each Add, so the time this form takes to load
            ' grows with the number of ports found.
            Wait(100)
            ' Do for how many ports there are 
            cboComPort.Items.Add(strPortNames(i))
            Try
            Catch
            End Try
        Next
        ' Only the port loop runs under the wait cursor. Everything below it, including the grid
        ' and the twenty lists, fills with the default cursor showing, however long that takes.
        Me.Cursor = Cursors.Default
        ' strCOMPort is not checked against the ports just listed.
        cboComPort.Text = strCOMPort
        ' The speed label is built by concatenation, so strBaudRate is shown unchanged after an "@
        ' " prefix: a value of 9600 shows as "@ 9600". VB's & turns a Nothing string into empty
        ' text, which would leave just "@ ".
        lblCOMPortSpeed.Text = "@ " & strBaudRate

        ' DSC time limits'
        numDSCRunTimeInSecs.Value = optDefaultDSCTimeLimit
        ' \ is integer division, so the hours are truncated: 7199 s gives 1 and 7200 s gives 2.
        numDSCHours.Value = optDefaultDSCTimeLimit \ (60 * 60)
        ' In VB, \ binds more tightly than Mod, so this reads (limit \ 60) Mod 60. With 3725 s
        ' that gives 62 whole minutes, and 62 Mod 60 gives 2. That sits beside the 1 hour above
        ' and the 5 seconds below: 3600 + 120 + 5 = 3725.
        numDSCMins.Value = optDefaultDSCTimeLimit \ (60) Mod 60
        ' Mod 60 gives the seconds left over after whole minutes: 3725 s gives 5.
        numDSCSecs.Value = optDefaultDSCTimeLimit Mod (60)

        ' The run-time field takes the whole limit in seconds, while the three fields below show
        ' the same value split up. A limit of 3725 therefore shows as 3725 here and as 1, 2 and 5
        ' below.
        numDSCARRunTimeInSecs.Value = optDefaultDSCARTimeLimit
        ' Same split as for the DSC limit, applied to the DSCAR limit: 7200 s gives 2 hours.
        numDSCARHours.Value = optDefaultDSCARTimeLimit \ (60 * 60)
        ' Same precedence as the DSC minutes. With 7325 s this gives 122 whole minutes, and 122
        ' Mod 60 gives 2, beside 2 hours and 5 seconds: 7200 + 120 + 5 = 7325.
        numDSCARMins.Value = optDefaultDSCARTimeLimit \ (60) Mod 60
        ' 3725 s gives 5 seconds here as well.
        numDSCARSecs.Value = optDefaultDSCARTimeLimit Mod (60)

        ' Opto isolators'
        chkOpto1.Checked = intConfigOpto1RefreshBlock
        ' The opto flags are Integers assigned straight to Checked. VB turns 0 into unchecked and
        ' any other value into checked, which relies on Option Strict being Off.
        chkOpto2.Checked = intConfigOpto2RefreshBlock
        ' Opto 3 takes the same conversion from its own flag, so a stored 2 or -1 checks the box
        ' just as 1 does.
        chkOpto3.Checked = intConfigOpto3RefreshBlock
        ' Each opto box reads only its own flag and none reads another box. The order of these
        ' four lines carries no meaning.
        chkOpto4.Checked = intConfigOpto4RefreshBlock

        ' The actual mics connected & any correction'
        chkMic1.Checked = intConfigAudio1Correction
        ' Same Integer-to-Boolean conversion as the opto flags: 0 leaves the mic unchecked and any
        ' other value checks it.
        chkMic2.Checked = intConfigAudio2Correction

        ' Set default start up mode'
        cboStartupMode.Items.Add("BBTK v2 Entry")
        ' These entry texts must match the strings chosen from strJALROTECMode below exactly, since
        ' the choice is made by text and not by position.
        cboStartupMode.Items.Add("BBTK v2 Pro")
        ' Items.Add appends to whatever the list already holds. Unlike cboComPort, this list is
        ' not cleared first, so the three entries appear once each only if the list starts empty.
        cboStartupMode.Items.Add("BBTK v2 Elite")

        ' Which mode did the user bring this form up in
        If strJALROTECMode = "BBTKv2ENTRY" Then
            ' The mode is matched to a list entry by its text, with three separate tests. A
            ' strJALROTECMode that matches none of them leaves no entry chosen.
            cboStartupMode.SelectedText = "BBTK v2 Entry"
        End If
        ' The three tests are separate Ifs, not ElseIf, so all three are always evaluated. Because
        ' the three literals differ, at most one of them can match.
        If strJALROTECMode = "BBTKv2PRO" Then
            ' Under the default Option Compare Binary the = test is case-sensitive. A mode of
            ' "bbtkv2pro" would then match none of the three tests.
            cboStartupMode.SelectedText = "BBTK v2 Pro"
        End If
        ' The startup mode is read from strJALROTECMode, but the Elite rows and list entries below
        ' test strInterfaceType. The two can disagree: a Pro startup mode with an Elite interface
        ' type still gets 36 rows and 36-entry lists.
        If strJALROTECMode = "BBTKv2ELITE" Then
            ' The text assigned here must stay identical to the third entry added above. Changing
            ' one spelling without the other stops this test from reaching a list entry.
            cboStartupMode.SelectedText = "BBTK v2 Elite"
        End If


        ' Scope line labels
        sprLineLabels.Columns.Add("Default", "BBTK")

        ' Column 0 holds the fixed label and column 1 the user's description. The code below
        ' addresses them by position, not by name, so the order of these two Adds matters.
        sprLineLabels.Columns.Add("Your Description", "Your Description")

        ' DataGridView column widths are in pixels: 90 for the fixed label column and 450 for the
        ' description, 540 across.
        sprLineLabels.Columns(0).Width = 90
        sprLineLabels.Columns(1).Width = 450

        ' Default line labels used in BBTKv2, with the user's descriptions
        For i = 20 To 1 Step -1
            sprLineLabels.Rows.Add(strScopeLineLabelConfig(i), strScopeLineDescriptionConfig(i))
        Next

        ' For just BBTK Elite - need stimulus & response for lines 29 through to and include 35
        If strInterfaceType = "BBTKv2ELITE" Then

            For i = 36 To 29 Step -1
                ' With an Elite interface both config arrays must reach index 36, or this read
                ' fails before the grid is complete.
                sprLineLabels.Rows.Add(strScopeLineLabelConfig(i), strScopeLineDescriptionConfig(i))
            Next
            For i = 28 To 21 Step -1
                sprLineLabels.Rows.Add(strScopeLineLabelConfig(i), strScopeLineDescriptionConfig(i))
            Next
        End If

        ' Mark out the fixed lines: locked, with coloured text
        For i = 0 To 7
            sprLineLabels(0, i).Style.ForeColor = Color.Red
            ' Only the label cell in column 0 is locked. The description cell in column 1 of the
            ' same row stays editable, which is how the user can still describe a fixed line.
            sprLineLabels(0, i).ReadOnly = True
        Next
        For i = 8 To 19
            ' ForeColor is set on each cell's own Style, so the colour applies to that label cell
            ' only. Column 1 and the column defaults are left as they were.
            sprLineLabels(0, i).Style.ForeColor = Color.Green
            sprLineLabels(0, i).ReadOnly = True
        Next

        ' Mark out the fixed Elite lines: locked, with coloured text
        If strInterfaceType = "BBTKv2ELITE" Then
            ' This test must stay the same as the one that added the Elite rows. Rows 20 to 35
            ' exist only when those rows were added; otherwise the grid stops at row 19, and
            ' indexing past it would fail.
            For i = 20 To 27
                sprLineLabels(0, i).Style.ForeColor = Color.Red
                sprLineLabels(0, i).ReadOnly = True
            Next
            For i = 28 To 35
                sprLineLabels(0, i).Style.ForeColor = Color.Green
                sprLineLabels(0, i).ReadOnly = True
            Next
        End If

        ' now setup drop down list items
        cboCustomDiv0.Items.Add("Sounder 1")
        ' The twenty base entries are added in this same order to all twenty lists. Add, remove or
        ' reorder an entry in every list, or the same position stops meaning the same thing from
        ' one list to the next.
        cboCustomDiv0.Items.Add("Sounder 2")
        ' Positions count from 0 in the order of the Adds. Sounder 1 is at 0 and Sounder 2 at 1,
        ' so this entry sits at 2 and "TTL out 2" at 3.
        cboCustomDiv0.Items.Add("TTL out 1")
        cboCustomDiv0.Items.Add("TTL out 2")
        ' The four "Act close" entries take positions 4 to 7.
        cboCustomDiv0.Items.Add("Act close 1")
        cboCustomDiv0.Items.Add("Act close 2")
        cboCustomDiv0.Items.Add("Act close 3")
        cboCustomDiv0.Items.Add("Act close 4")
        ' The two mic entries take positions 8 and 9, and the two "TTL in" entries that follow
        ' take 10 and 11.
        cboCustomDiv0.Items.Add("Mic 1")
        cboCustomDiv0.Items.Add("Mic 2")
        cboCustomDiv0.Items.Add("TTL in 1")
        cboCustomDiv0.Items.Add("TTL in 2")
        ' Opto 1 to Opto 4 take positions 12 to 15.
        cboCustomDiv0.Items.Add("Opto 1")
        cboCustomDiv0.Items.Add("Opto 2")
        cboCustomDiv0.Items.Add("Opto 3")
        cboCustomDiv0.Items.Add("Opto 4")
        ' Keypad 1 to Keypad 4 take positions 16 to 19. "Keypad 4" is the last of the twenty base
        ' entries, so a non-Elite list ends here.
        cboCustomDiv0.Items.Add("Keypad 1")
        cboCustomDiv0.Items.Add("Keypad 2")
        cboCustomDiv0.Items.Add("Keypad 3")
        cboCustomDiv0.Items.Add("Keypad 4")

        ' The Elite test adds sixteen entries, taking the list from 20 to 36, the same count as
        ' the Elite grid rows. The twenty base entries keep positions 0 to 19 either way.
        If strInterfaceType = "BBTKv2ELITE" Then
            ' "TTLe out 1" to "TTLe out 8" take positions 20 to 27, directly after "Keypad 4".
            cboCustomDiv0.Items.Add("TTLe out 1")
            cboCustomDiv0.Items.Add("TTLe out 2")
            cboCustomDiv0.Items.Add("TTLe out 3")
            cboCustomDiv0.Items.Add("TTLe out 4")
            cboCustomDiv0.Items.Add("TTLe out 5")
            cboCustomDiv0.Items.Add("TTLe out 6")
            cboCustomDiv0.Items.Add("TTLe out 7")
            cboCustomDiv0.Items.Add("TTLe out 8")
            ' "TTLe in 1" to "TTLe in 8" take positions 28 to 35, so the last entry of an Elite
            ' list sits at 35.
            cboCustomDiv0.Items.Add("TTLe in 1")
            cboCustomDiv0.Items.Add("TTLe in 2")
            cboCustomDiv0.Items.Add("TTLe in 3")
            cboCustomDiv0.Items.Add("TTLe in 4")
            cboCustomDiv0.Items.Add("TTLe in 5")
            cboCustomDiv0.Items.Add("TTLe in 6")
            cboCustomDiv0.Items.Add("TTLe in 7")
            cboCustomDiv0.Items.Add("TTLe in 8")
        End If

        ' cboCustomDiv1 to cboCustomDiv19 repeat exactly the entries and the Elite test used for
        ' cboCustomDiv0.
        cboCustomDiv1.Items.Add("Sounder 1")
        cboCustomDiv1.Items.Add("Sounder 2")
        cboCustomDiv1.Items.Add("TTL out 1")
        cboCustomDiv1.Items.Add("TTL out 2")
        cboCustomDiv1.Items.Add("Act close 1")
        cboCustomDiv1.Items.Add("Act close 2")
        cboCustomDiv1.Items.Add("Act close 3")
        cboCustomDiv1.Items.Add("Act close 4")
        cboCustomDiv1.Items.Add("Mic 1")
        cboCustomDiv1.Items.Add("Mic 2")
        cboCustomDiv1.Items.Add("TTL in 1")
        cboCustomDiv1.Items.Add("TTL in 2")
        cboCustomDiv1.Items.Add("Opto 1")
        cboCustomDiv1.Items.Add("Opto 2")
        cboCustomDiv1.Items.Add("Opto 3")
        cboCustomDiv1.Items.Add("Opto 4")
        cboCustomDiv1.Items.Add("Keypad 1")
        cboCustomDiv1.Items.Add("Keypad 2")
        cboCustomDiv1.Items.Add("Keypad 3")
        cboCustomDiv1.Items.Add("Keypad 4")

        ' Each list repeats the same test on strInterfaceType. Nothing between the tests changes
        ' that value, so all twenty lists end with the same count: 20 without Elite and 36 with
        ' it.
        If strInterfaceType = "BBTKv2ELITE" Then
            cboCustomDiv1.Items.Add("TTLe out 1")
            cboCustomDiv1.Items.Add("TTLe out 2")
            cboCustomDiv1.Items.Add("TTLe out 3")
            cboCustomDiv1.Items.Add("TTLe out 4")
            cboCustomDiv1.Items.Add("TTLe out 5")
            cboCustomDiv1.Items.Add("TTLe out 6")
            cboCustomDiv1.Items.Add("TTLe out 7")
            cboCustomDiv1.Items.Add("TTLe out 8")
            cboCustomDiv1.Items.Add("TTLe in 1")
            cboCustomDiv1.Items.Add("TTLe in 2")
            cboCustomDiv1.Items.Add("TTLe in 3")
            cboCustomDiv1.Items.Add("TTLe in 4")
            cboCustomDiv1.Items.Add("TTLe in 5")
            cboCustomDiv1.Items.Add("TTLe in 6")
            cboCustomDiv1.Items.Add("TTLe in 7")
            cboCustomDiv1.Items.Add("TTLe in 8")
        End If

        ' None of these lists is cleared before its Adds, so each relies on starting empty for
        ' every entry to appear exactly once.
        cboCustomDiv2.Items.Add("Sounder 1")
        cboCustomDiv2.Items.Add("Sounder 2")
        cboCustomDiv2.Items.Add("TTL out 1")
        cboCustomDiv2.Items.Add("TTL out 2")
        cboCustomDiv2.Items.Add("Act close 1")
        cboCustomDiv2.Items.Add("Act close 2")
        cboCustomDiv2.Items.Add("Act close 3")
        cboCustomDiv2.Items.Add("Act close 4")
        cboCustomDiv2.Items.Add("Mic 1")
        cboCustomDiv2.Items.Add("Mic 2")
        cboCustomDiv2.Items.Add("TTL in 1")
        cboCustomDiv2.Items.Add("TTL in 2")
        cboCustomDiv2.Items.Add("Opto 1")
        cboCustomDiv2.Items.Add("Opto 2")
        cboCustomDiv2.Items.Add("Opto 3")
        cboCustomDiv2.Items.Add("Opto 4")
        cboCustomDiv2.Items.Add("Keypad 1")
        cboCustomDiv2.Items.Add("Keypad 2")
        cboCustomDiv2.Items.Add("Keypad 3")
        cboCustomDiv2.Items.Add("Keypad 4")

        ' Without Elite each list holds positions 0 to 19; with Elite it holds 0 to 35. The grid
        ' above grows in the same way, from 20 to 36 rows.
        If strInterfaceType = "BBTKv2ELITE" Then
            cboCustomDiv2.Items.Add("TTLe out 1")
            cboCustomDiv2.Items.Add("TTLe out 2")
            cboCustomDiv2.Items.Add("TTLe out 3")
            cboCustomDiv2.Items.Add("TTLe out 4")
            cboCustomDiv2.Items.Add("TTLe out 5")
            cboCustomDiv2.Items.Add("TTLe out 6")
            cboCustomDiv2.Items.Add("TTLe out 7")
            cboCustomDiv2.Items.Add("TTLe out 8")
            cboCustomDiv2.Items.Add("TTLe in 1")
            cboCustomDiv2.Items.Add("TTLe in 2")
            cboCustomDiv2.Items.Add("TTLe in 3")
            cboCustomDiv2.Items.Add("TTLe in 4")
            cboCustomDiv2.Items.Add("TTLe in 5")
            cboCustomDiv2.Items.Add("TTLe in 6")
            cboCustomDiv2.Items.Add("TTLe in 7")
            cboCustomDiv2.Items.Add("TTLe in 8")
        End If

        ' Each block touches only its own list, so the blocks do not depend on one another's
        ' order. Only the default assignments at the end must come after every block.
        cboCustomDiv3.Items.Add("Sounder 1")
        cboCustomDiv3.Items.Add("Sounder 2")
        cboCustomDiv3.Items.Add("TTL out 1")
        cboCustomDiv3.Items.Add("TTL out 2")
        cboCustomDiv3.Items.Add("Act close 1")
        cboCustomDiv3.Items.Add("Act close 2")
        cboCustomDiv3.Items.Add("Act close 3")
        cboCustomDiv3.Items.Add("Act close 4")
        cboCustomDiv3.Items.Add("Mic 1")
        cboCustomDiv3.Items.Add("Mic 2")
        cboCustomDiv3.Items.Add("TTL in 1")
        cboCustomDiv3.Items.Add("TTL in 2")
        cboCustomDiv3.Items.Add("Opto 1")
        cboCustomDiv3.Items.Add("Opto 2")
        cboCustomDiv3.Items.Add("Opto 3")
        cboCustomDiv3.Items.Add("Opto 4")
        cboCustomDiv3.Items.Add("Keypad 1")
        cboCustomDiv3.Items.Add("Keypad 2")
        cboCustomDiv3.Items.Add("Keypad 3")
        cboCustomDiv3.Items.Add("Keypad 4")

        If strInterfaceType = "BBTKv2ELITE" Then
            cboCustomDiv3.Items.Add("TTLe out 1")
            cboCustomDiv3.Items.Add("TTLe out 2")
            cboCustomDiv3.Items.Add("TTLe out 3")
            cboCustomDiv3.Items.Add("TTLe out 4")
            cboCustomDiv3.Items.Add("TTLe out 5")
            cboCustomDiv3.Items.Add("TTLe out 6")
            cboCustomDiv3.Items.Add("TTLe out 7")
            cboCustomDiv3.Items.Add("TTLe out 8")
            cboCustomDiv3.Items.Add("TTLe in 1")
            cboCustomDiv3.Items.Add("TTLe in 2")
            cboCustomDiv3.Items.Add("TTLe in 3")
            cboCustomDiv3.Items.Add("TTLe in 4")
            cboCustomDiv3.Items.Add("TTLe in 5")
            cboCustomDiv3.Items.Add("TTLe in 6")
            cboCustomDiv3.Items.Add("TTLe in 7")
            cboCustomDiv3.Items.Add("TTLe in 8")
        End If

        ' Each block makes 20 base Adds plus 16 more for Elite. Across twenty lists that is 400
        ' Adds in all without Elite and 720 with it.
        cboCustomDiv4.Items.Add("Sounder 1")
        cboCustomDiv4.Items.Add("Sounder 2")
        cboCustomDiv4.Items.Add("TTL out 1")
        cboCustomDiv4.Items.Add("TTL out 2")
        cboCustomDiv4.Items.Add("Act close 1")
        cboCustomDiv4.Items.Add("Act close 2")
        cboCustomDiv4.Items.Add("Act close 3")
        cboCustomDiv4.Items.Add("Act close 4")
        cboCustomDiv4.Items.Add("Mic 1")
        cboCustomDiv4.Items.Add("Mic 2")
        cboCustomDiv4.Items.Add("TTL in 1")
        cboCustomDiv4.Items.Add("TTL in 2")
        cboCustomDiv4.Items.Add("Opto 1")
        cboCustomDiv4.Items.Add("Opto 2")
        cboCustomDiv4.Items.Add("Opto 3")
        cboCustomDiv4.Items.Add("Opto 4")
        cboCustomDiv4.Items.Add("Keypad 1")
        cboCustomDiv4.Items.Add("Keypad 2")
        cboCustomDiv4.Items.Add("Keypad 3")
        cboCustomDiv4.Items.Add("Keypad 4")

        If strInterfaceType = "BBTKv2ELITE" Then
            cboCustomDiv4.Items.Add("TTLe out 1")
            cboCustomDiv4.Items.Add("TTLe out 2")
            cboCustomDiv4.Items.Add("TTLe out 3")
            cboCustomDiv4.Items.Add("TTLe out 4")
            cboCustomDiv4.Items.Add("TTLe out 5")
            cboCustomDiv4.Items.Add("TTLe out 6")
            cboCustomDiv4.Items.Add("TTLe out 7")
            cboCustomDiv4.Items.Add("TTLe out 8")
            cboCustomDiv4.Items.Add("TTLe in 1")
            cboCustomDiv4.Items.Add("TTLe in 2")
            cboCustomDiv4.Items.Add("TTLe in 3")
            cboCustomDiv4.Items.Add("TTLe in 4")
            cboCustomDiv4.Items.Add("TTLe in 5")
            cboCustomDiv4.Items.Add("TTLe in 6")
            cboCustomDiv4.Items.Add("TTLe in 7")
            cboCustomDiv4.Items.Add("TTLe in 8")
        End If

        ' Once this block has run, cboCustomDiv5 is ready for strScopeLabelDefaults(5), which it
        ' takes at the end of the method.
        cboCustomDiv5.Items.Add("Sounder 1")
        cboCustomDiv5.Items.Add("Sounder 2")
        cboCustomDiv5.Items.Add("TTL out 1")
        cboCustomDiv5.Items.Add("TTL out 2")
        cboCustomDiv5.Items.Add("Act close 1")
        cboCustomDiv5.Items.Add("Act close 2")
        cboCustomDiv5.Items.Add("Act close 3")
        cboCustomDiv5.Items.Add("Act close 4")
        cboCustomDiv5.Items.Add("Mic 1")
        cboCustomDiv5.Items.Add("Mic 2")
        cboCustomDiv5.Items.Add("TTL in 1")
        cboCustomDiv5.Items.Add("TTL in 2")
        cboCustomDiv5.Items.Add("Opto 1")
        cboCustomDiv5.Items.Add("Opto 2")
        cboCustomDiv5.Items.Add("Opto 3")
        cboCustomDiv5.Items.Add("Opto 4")
        cboCustomDiv5.Items.Add("Keypad 1")
        cboCustomDiv5.Items.Add("Keypad 2")
        cboCustomDiv5.Items.Add("Keypad 3")
        cboCustomDiv5.Items.Add("Keypad 4")

        If strInterfaceType = "BBTKv2ELITE" Then
            cboCustomDiv5.Items.Add("TTLe out 1")
            cboCustomDiv5.Items.Add("TTLe out 2")
            cboCustomDiv5.Items.Add("TTLe out 3")
            cboCustomDiv5.Items.Add("TTLe out 4")
            cboCustomDiv5.Items.Add("TTLe out 5")
            cboCustomDiv5.Items.Add("TTLe out 6")
            cboCustomDiv5.Items.Add("TTLe out 7")
            cboCustomDiv5.Items.Add("TTLe out 8")
            cboCustomDiv5.Items.Add("TTLe in 1")
            cboCustomDiv5.Items.Add("TTLe in 2")
            cboCustomDiv5.Items.Add("TTLe in 3")
            cboCustomDiv5.Items.Add("TTLe in 4")
            cboCustomDiv5.Items.Add("TTLe in 5")
            cboCustomDiv5.Items.Add("TTLe in 6")
            cboCustomDiv5.Items.Add("TTLe in 7")
            cboCustomDiv5.Items.Add("TTLe in 8")
        End If

        cboCustomDiv6.Items.Add("Sounder 1")
        cboCustomDiv6.Items.Add("Sounder 2")
        cboCustomDiv6.Items.Add("TTL out 1")
        cboCustomDiv6.Items.Add("TTL out 2")
        cboCustomDiv6.Items.Add("Act close 1")
        cboCustomDiv6.Items.Add("Act close 2")
        cboCustomDiv6.Items.Add("Act close 3")
        cboCustomDiv6.Items.Add("Act close 4")
        cboCustomDiv6.Items.Add("Mic 1")
        cboCustomDiv6.Items.Add("Mic 2")
        cboCustomDiv6.Items.Add("TTL in 1")
        cboCustomDiv6.Items.Add("TTL in 2")
        cboCustomDiv6.Items.Add("Opto 1")
        cboCustomDiv6.Items.Add("Opto 2")
        cboCustomDiv6.Items.Add("Opto 3")
        cboCustomDiv6.Items.Add("Opto 4")
        cboCustomDiv6.Items.Add("Keypad 1")
        cboCustomDiv6.Items.Add("Keypad 2")
        cboCustomDiv6.Items.Add("Keypad 3")
        cboCustomDiv6.Items.Add("Keypad 4")

        If strInterfaceType = "BBTKv2ELITE" Then
            cboCustomDiv6.Items.Add("TTLe out 1")
            cboCustomDiv6.Items.Add("TTLe out 2")
            cboCustomDiv6.Items.Add("TTLe out 3")
            cboCustomDiv6.Items.Add("TTLe out 4")
            cboCustomDiv6.Items.Add("TTLe out 5")
            cboCustomDiv6.Items.Add("TTLe out 6")
            cboCustomDiv6.Items.Add("TTLe out 7")
            cboCustomDiv6.Items.Add("TTLe out 8")
            cboCustomDiv6.Items.Add("TTLe in 1")
            cboCustomDiv6.Items.Add("TTLe in 2")
            cboCustomDiv6.Items.Add("TTLe in 3")
            cboCustomDiv6.Items.Add("TTLe in 4")
            cboCustomDiv6.Items.Add("TTLe in 5")
            cboCustomDiv6.Items.Add("TTLe in 6")
            cboCustomDiv6.Items.Add("TTLe in 7")
            cboCustomDiv6.Items.Add("TTLe in 8")
        End If

        ' cboCustomDiv7 is paired with strScopeLabelDefaults(7) at the end of the method,
        ' following the same rule that list N takes index N.
        cboCustomDiv7.Items.Add("Sounder 1")
        cboCustomDiv7.Items.Add("Sounder 2")
        cboCustomDiv7.Items.Add("TTL out 1")
        cboCustomDiv7.Items.Add("TTL out 2")
        cboCustomDiv7.Items.Add("Act close 1")
        cboCustomDiv7.Items.Add("Act close 2")
        cboCustomDiv7.Items.Add("Act close 3")
        cboCustomDiv7.Items.Add("Act close 4")
        cboCustomDiv7.Items.Add("Mic 1")
        cboCustomDiv7.Items.Add("Mic 2")
        cboCustomDiv7.Items.Add("TTL in 1")
        cboCustomDiv7.Items.Add("TTL in 2")
        cboCustomDiv7.Items.Add("Opto 1")
        cboCustomDiv7.Items.Add("Opto 2")
        cboCustomDiv7.Items.Add("Opto 3")
        cboCustomDiv7.Items.Add("Opto 4")
        cboCustomDiv7.Items.Add("Keypad 1")
        cboCustomDiv7.Items.Add("Keypad 2")
        cboCustomDiv7.Items.Add("Keypad 3")
        cboCustomDiv7.Items.Add("Keypad 4")

        If strInterfaceType = "BBTKv2ELITE" Then
            cboCustomDiv7.Items.Add("TTLe out 1")
            cboCustomDiv7.Items.Add("TTLe out 2")
            cboCustomDiv7.Items.Add("TTLe out 3")
            cboCustomDiv7.Items.Add("TTLe out 4")
            cboCustomDiv7.Items.Add("TTLe out 5")
            cboCustomDiv7.Items.Add("TTLe out 6")
            cboCustomDiv7.Items.Add("TTLe out 7")
            cboCustomDiv7.Items.Add("TTLe out 8")
            cboCustomDiv7.Items.Add("TTLe in 1")
            cboCustomDiv7.Items.Add("TTLe in 2")
            cboCustomDiv7.Items.Add("TTLe in 3")
            cboCustomDiv7.Items.Add("TTLe in 4")
            cboCustomDiv7.Items.Add("TTLe in 5")
            cboCustomDiv7.Items.Add("TTLe in 6")
            cboCustomDiv7.Items.Add("TTLe in 7")
            cboCustomDiv7.Items.Add("TTLe in 8")
        End If

        cboCustomDiv8.Items.Add("Sounder 1")
        cboCustomDiv8.Items.Add("Sounder 2")
        cboCustomDiv8.Items.Add("TTL out 1")
        cboCustomDiv8.Items.Add("TTL out 2")
        cboCustomDiv8.Items.Add("Act close 1")
        cboCustomDiv8.Items.Add("Act close 2")
        cboCustomDiv8.Items.Add("Act close 3")
        cboCustomDiv8.Items.Add("Act close 4")
        cboCustomDiv8.Items.Add("Mic 1")
        cboCustomDiv8.Items.Add("Mic 2")
        cboCustomDiv8.Items.Add("TTL in 1")
        cboCustomDiv8.Items.Add("TTL in 2")
        cboCustomDiv8.Items.Add("Opto 1")
        cboCustomDiv8.Items.Add("Opto 2")
        cboCustomDiv8.Items.Add("Opto 3")
        cboCustomDiv8.Items.Add("Opto 4")
        cboCustomDiv8.Items.Add("Keypad 1")
        cboCustomDiv8.Items.Add("Keypad 2")
        cboCustomDiv8.Items.Add("Keypad 3")
        cboCustomDiv8.Items.Add("Keypad 4")

        ' Because the Elite entries are appended after the base twenty, a position below 20 names
        ' the same entry in an Elite list and in a non-Elite one.
        If strInterfaceType = "BBTKv2ELITE" Then
            cboCustomDiv8.Items.Add("TTLe out 1")
            cboCustomDiv8.Items.Add("TTLe out 2")
            cboCustomDiv8.Items.Add("TTLe out 3")
            cboCustomDiv8.Items.Add("TTLe out 4")
            cboCustomDiv8.Items.Add("TTLe out 5")
            cboCustomDiv8.Items.Add("TTLe out 6")
            cboCustomDiv8.Items.Add("TTLe out 7")
            cboCustomDiv8.Items.Add("TTLe out 8")
            cboCustomDiv8.Items.Add("TTLe in 1")
            cboCustomDiv8.Items.Add("TTLe in 2")
            cboCustomDiv8.Items.Add("TTLe in 3")
            cboCustomDiv8.Items.Add("TTLe in 4")
            cboCustomDiv8.Items.Add("TTLe in 5")
            cboCustomDiv8.Items.Add("TTLe in 6")
            cboCustomDiv8.Items.Add("TTLe in 7")
            cboCustomDiv8.Items.Add("TTLe in 8")
        End If

        cboCustomDiv9.Items.Add("Sounder 1")
        cboCustomDiv9.Items.Add("Sounder 2")
        cboCustomDiv9.Items.Add("TTL out 1")
        cboCustomDiv9.Items.Add("TTL out 2")
        cboCustomDiv9.Items.Add("Act close 1")
        cboCustomDiv9.Items.Add("Act close 2")
        cboCustomDiv9.Items.Add("Act close 3")
        cboCustomDiv9.Items.Add("Act close 4")
        cboCustomDiv9.Items.Add("Mic 1")
        cboCustomDiv9.Items.Add("Mic 2")
        cboCustomDiv9.Items.Add("TTL in 1")
        cboCustomDiv9.Items.Add("TTL in 2")
        cboCustomDiv9.Items.Add("Opto 1")
        cboCustomDiv9.Items.Add("Opto 2")
        cboCustomDiv9.Items.Add("Opto 3")
        cboCustomDiv9.Items.Add("Opto 4")
        cboCustomDiv9.Items.Add("Keypad 1")
        cboCustomDiv9.Items.Add("Keypad 2")
        cboCustomDiv9.Items.Add("Keypad 3")
        cboCustomDiv9.Items.Add("Keypad 4")

        If strInterfaceType = "BBTKv2ELITE" Then
            cboCustomDiv9.Items.Add("TTLe out 1")
            cboCustomDiv9.Items.Add("TTLe out 2")
            cboCustomDiv9.Items.Add("TTLe out 3")
            cboCustomDiv9.Items.Add("TTLe out 4")
            cboCustomDiv9.Items.Add("TTLe out 5")
            cboCustomDiv9.Items.Add("TTLe out 6")
            cboCustomDiv9.Items.Add("TTLe out 7")
            cboCustomDiv9.Items.Add("TTLe out 8")
            cboCustomDiv9.Items.Add("TTLe in 1")
            cboCustomDiv9.Items.Add("TTLe in 2")
            cboCustomDiv9.Items.Add("TTLe in 3")
            cboCustomDiv9.Items.Add("TTLe in 4")
            cboCustomDiv9.Items.Add("TTLe in 5")
            cboCustomDiv9.Items.Add("TTLe in 6")
            cboCustomDiv9.Items.Add("TTLe in 7")
            cboCustomDiv9.Items.Add("TTLe in 8")
        End If

        ' cboCustomDiv10 is paired with strScopeLabelDefaults(10). The number in each list's name
        ' is the array index it reads, not a line number from the grid.
        cboCustomDiv10.Items.Add("Sounder 1")
        cboCustomDiv10.Items.Add("Sounder 2")
        cboCustomDiv10.Items.Add("TTL out 1")
        cboCustomDiv10.Items.Add("TTL out 2")
        cboCustomDiv10.Items.Add("Act close 1")
        cboCustomDiv10.Items.Add("Act close 2")
        cboCustomDiv10.Items.Add("Act close 3")
        cboCustomDiv10.Items.Add("Act close 4")
        cboCustomDiv10.Items.Add("Mic 1")
        cboCustomDiv10.Items.Add("Mic 2")
        cboCustomDiv10.Items.Add("TTL in 1")
        cboCustomDiv10.Items.Add("TTL in 2")
        cboCustomDiv10.Items.Add("Opto 1")
        cboCustomDiv10.Items.Add("Opto 2")
        cboCustomDiv10.Items.Add("Opto 3")
        cboCustomDiv10.Items.Add("Opto 4")
        cboCustomDiv10.Items.Add("Keypad 1")
        cboCustomDiv10.Items.Add("Keypad 2")
        cboCustomDiv10.Items.Add("Keypad 3")
        cboCustomDiv10.Items.Add("Keypad 4")

        If strInterfaceType = "BBTKv2ELITE" Then
            cboCustomDiv10.Items.Add("TTLe out 1")
            cboCustomDiv10.Items.Add("TTLe out 2")
            cboCustomDiv10.Items.Add("TTLe out 3")
            cboCustomDiv10.Items.Add("TTLe out 4")
            cboCustomDiv10.Items.Add("TTLe out 5")
            cboCustomDiv10.Items.Add("TTLe out 6")
            cboCustomDiv10.Items.Add("TTLe out 7")
            cboCustomDiv10.Items.Add("TTLe out 8")
            cboCustomDiv10.Items.Add("TTLe in 1")
            cboCustomDiv10.Items.Add("TTLe in 2")
            cboCustomDiv10.Items.Add("TTLe in 3")
            cboCustomDiv10.Items.Add("TTLe in 4")
            cboCustomDiv10.Items.Add("TTLe in 5")
            cboCustomDiv10.Items.Add("TTLe in 6")
            cboCustomDiv10.Items.Add("TTLe in 7")
            cboCustomDiv10.Items.Add("TTLe in 8")
        End If

        cboCustomDiv11.Items.Add("Sounder 1")
        cboCustomDiv11.Items.Add("Sounder 2")
        cboCustomDiv11.Items.Add("TTL out 1")
        cboCustomDiv11.Items.Add("TTL out 2")
        cboCustomDiv11.Items.Add("Act close 1")
        cboCustomDiv11.Items.Add("Act close 2")
        cboCustomDiv11.Items.Add("Act close 3")
        cboCustomDiv11.Items.Add("Act close 4")
        cboCustomDiv11.Items.Add("Mic 1")
        cboCustomDiv11.Items.Add("Mic 2")
        cboCustomDiv11.Items.Add("TTL in 1")
        cboCustomDiv11.Items.Add("TTL in 2")
        cboCustomDiv11.Items.Add("Opto 1")
        cboCustomDiv11.Items.Add("Opto 2")
        cboCustomDiv11.Items.Add("Opto 3")
        cboCustomDiv11.Items.Add("Opto 4")
        cboCustomDiv11.Items.Add("Keypad 1")
        cboCustomDiv11.Items.Add("Keypad 2")
        cboCustomDiv11.Items.Add("Keypad 3")
        cboCustomDiv11.Items.Add("Keypad 4")

        ' The test compares against the exact literal "BBTKv2ELITE". Any other interface value
        ' leaves this list at the base twenty entries.
        If strInterfaceType = "BBTKv2ELITE" Then
            cboCustomDiv11.Items.Add("TTLe out 1")
            cboCustomDiv11.Items.Add("TTLe out 2")
            cboCustomDiv11.Items.Add("TTLe out 3")
            cboCustomDiv11.Items.Add("TTLe out 4")
            cboCustomDiv11.Items.Add("TTLe out 5")
            cboCustomDiv11.Items.Add("TTLe out 6")
            cboCustomDiv11.Items.Add("TTLe out 7")
            cboCustomDiv11.Items.Add("TTLe out 8")
            cboCustomDiv11.Items.Add("TTLe in 1")
            cboCustomDiv11.Items.Add("TTLe in 2")
            cboCustomDiv11.Items.Add("TTLe in 3")
            cboCustomDiv11.Items.Add("TTLe in 4")
            cboCustomDiv11.Items.Add("TTLe in 5")
            cboCustomDiv11.Items.Add("TTLe in 6")
            cboCustomDiv11.Items.Add("TTLe in 7")
            cboCustomDiv11.Items.Add("TTLe in 8")
        End If

        cboCustomDiv12.Items.Add("Sounder 1")
        cboCustomDiv12.Items.Add("Sounder 2")
        cboCustomDiv12.Items.Add("TTL out 1")
        cboCustomDiv12.Items.Add("TTL out 2")
        cboCustomDiv12.Items.Add("Act close 1")
        cboCustomDiv12.Items.Add("Act close 2")
        cboCustomDiv12.Items.Add("Act close 3")
        cboCustomDiv12.Items.Add("Act close 4")
        cboCustomDiv12.Items.Add("Mic 1")
        cboCustomDiv12.Items.Add("Mic 2")
        cboCustomDiv12.Items.Add("TTL in 1")
        cboCustomDiv12.Items.Add("TTL in 2")
        cboCustomDiv12.Items.Add("Opto 1")
        cboCustomDiv12.Items.Add("Opto 2")
        cboCustomDiv12.Items.Add("Opto 3")
        cboCustomDiv12.Items.Add("Opto 4")
        cboCustomDiv12.Items.Add("Keypad 1")
        cboCustomDiv12.Items.Add("Keypad 2")
        cboCustomDiv12.Items.Add("Keypad 3")
        cboCustomDiv12.Items.Add("Keypad 4")

        If strInterfaceType = "BBTKv2ELITE" Then
            cboCustomDiv12.Items.Add("TTLe out 1")
            cboCustomDiv12.Items.Add("TTLe out 2")
            cboCustomDiv12.Items.Add("TTLe out 3")
            cboCustomDiv12.Items.Add("TTLe out 4")
            cboCustomDiv12.Items.Add("TTLe out 5")
            cboCustomDiv12.Items.Add("TTLe out 6")
            cboCustomDiv12.Items.Add("TTLe out 7")
            cboCustomDiv12.Items.Add("TTLe out 8")
            cboCustomDiv12.Items.Add("TTLe in 1")
            cboCustomDiv12.Items.Add("TTLe in 2")
            cboCustomDiv12.Items.Add("TTLe in 3")
            cboCustomDiv12.Items.Add("TTLe in 4")
            cboCustomDiv12.Items.Add("TTLe in 5")
            cboCustomDiv12.Items.Add("TTLe in 6")
            cboCustomDiv12.Items.Add("TTLe in 7")
            cboCustomDiv12.Items.Add("TTLe in 8")
        End If

        ' cboCustomDiv13 takes strScopeLabelDefaults(13) once all twenty lists are filled.
        cboCustomDiv13.Items.Add("Sounder 1")
        cboCustomDiv13.Items.Add("Sounder 2")
        cboCustomDiv13.Items.Add("TTL out 1")
        cboCustomDiv13.Items.Add("TTL out 2")
        cboCustomDiv13.Items.Add("Act close 1")
        cboCustomDiv13.Items.Add("Act close 2")
        cboCustomDiv13.Items.Add("Act close 3")
        cboCustomDiv13.Items.Add("Act close 4")
        cboCustomDiv13.Items.Add("Mic 1")
        cboCustomDiv13.Items.Add("Mic 2")
        cboCustomDiv13.Items.Add("TTL in 1")
        cboCustomDiv13.Items.Add("TTL in 2")
        cboCustomDiv13.Items.Add("Opto 1")
        cboCustomDiv13.Items.Add("Opto 2")
        cboCustomDiv13.Items.Add("Opto 3")
        cboCustomDiv13.Items.Add("Opto 4")
        cboCustomDiv13.Items.Add("Keypad 1")
        cboCustomDiv13.Items.Add("Keypad 2")
        cboCustomDiv13.Items.Add("Keypad 3")
        cboCustomDiv13.Items.Add("Keypad 4")

        If strInterfaceType = "BBTKv2ELITE" Then
            cboCustomDiv13.Items.Add("TTLe out 1")
            cboCustomDiv13.Items.Add("TTLe out 2")
            cboCustomDiv13.Items.Add("TTLe out 3")
            cboCustomDiv13.Items.Add("TTLe out 4")
            cboCustomDiv13.Items.Add("TTLe out 5")
            cboCustomDiv13.Items.Add("TTLe out 6")
            cboCustomDiv13.Items.Add("TTLe out 7")
            cboCustomDiv13.Items.Add("TTLe out 8")
            cboCustomDiv13.Items.Add("TTLe in 1")
            cboCustomDiv13.Items.Add("TTLe in 2")
            cboCustomDiv13.Items.Add("TTLe in 3")
            cboCustomDiv13.Items.Add("TTLe in 4")
            cboCustomDiv13.Items.Add("TTLe in 5")
            cboCustomDiv13.Items.Add("TTLe in 6")
            cboCustomDiv13.Items.Add("TTLe in 7")
            cboCustomDiv13.Items.Add("TTLe in 8")
        End If

        cboCustomDiv14.Items.Add("Sounder 1")
        cboCustomDiv14.Items.Add("Sounder 2")
        cboCustomDiv14.Items.Add("TTL out 1")
        cboCustomDiv14.Items.Add("TTL out 2")
        cboCustomDiv14.Items.Add("Act close 1")
        cboCustomDiv14.Items.Add("Act close 2")
        cboCustomDiv14.Items.Add("Act close 3")
        cboCustomDiv14.Items.Add("Act close 4")
        cboCustomDiv14.Items.Add("Mic 1")
        cboCustomDiv14.Items.Add("Mic 2")
        cboCustomDiv14.Items.Add("TTL in 1")
        cboCustomDiv14.Items.Add("TTL in 2")
        cboCustomDiv14.Items.Add("Opto 1")
        cboCustomDiv14.Items.Add("Opto 2")
        cboCustomDiv14.Items.Add("Opto 3")
        cboCustomDiv14.Items.Add("Opto 4")
        cboCustomDiv14.Items.Add("Keypad 1")
        cboCustomDiv14.Items.Add("Keypad 2")
        cboCustomDiv14.Items.Add("Keypad 3")
        cboCustomDiv14.Items.Add("Keypad 4")

        ' As in every other block, the sixteen Elite entries here follow the same order as in
        ' cboCustomDiv0: eight "TTLe out" entries, then eight "TTLe in" entries.
        If strInterfaceType = "BBTKv2ELITE" Then
            cboCustomDiv14.Items.Add("TTLe out 1")
            cboCustomDiv14.Items.Add("TTLe out 2")
            cboCustomDiv14.Items.Add("TTLe out 3")
            cboCustomDiv14.Items.Add("TTLe out 4")
            cboCustomDiv14.Items.Add("TTLe out 5")
            cboCustomDiv14.Items.Add("TTLe out 6")
            cboCustomDiv14.Items.Add("TTLe out 7")
            cboCustomDiv14.Items.Add("TTLe out 8")
            cboCustomDiv14.Items.Add("TTLe in 1")
            cboCustomDiv14.Items.Add("TTLe in 2")
            cboCustomDiv14.Items.Add("TTLe in 3")
            cboCustomDiv14.Items.Add("TTLe in 4")
            cboCustomDiv14.Items.Add("TTLe in 5")
            cboCustomDiv14.Items.Add("TTLe in 6")
            cboCustomDiv14.Items.Add("TTLe in 7")
            cboCustomDiv14.Items.Add("TTLe in 8")
        End If

        cboCustomDiv15.Items.Add("Sounder 1")
        cboCustomDiv15.Items.Add("Sounder 2")
        cboCustomDiv15.Items.Add("TTL out 1")
        cboCustomDiv15.Items.Add("TTL out 2")
        cboCustomDiv15.Items.Add("Act close 1")
        cboCustomDiv15.Items.Add("Act close 2")
        cboCustomDiv15.Items.Add("Act close 3")
        cboCustomDiv15.Items.Add("Act close 4")
        cboCustomDiv15.Items.Add("Mic 1")
        cboCustomDiv15.Items.Add("Mic 2")
        cboCustomDiv15.Items.Add("TTL in 1")
        cboCustomDiv15.Items.Add("TTL in 2")
        cboCustomDiv15.Items.Add("Opto 1")
        cboCustomDiv15.Items.Add("Opto 2")
        cboCustomDiv15.Items.Add("Opto 3")
        cboCustomDiv15.Items.Add("Opto 4")
        cboCustomDiv15.Items.Add("Keypad 1")
        cboCustomDiv15.Items.Add("Keypad 2")
        cboCustomDiv15.Items.Add("Keypad 3")
        cboCustomDiv15.Items.Add("Keypad 4")

        If strInterfaceType = "BBTKv2ELITE" Then
            cboCustomDiv15.Items.Add("TTLe out 1")
            cboCustomDiv15.Items.Add("TTLe out 2")
            cboCustomDiv15.Items.Add("TTLe out 3")
            cboCustomDiv15.Items.Add("TTLe out 4")
            cboCustomDiv15.Items.Add("TTLe out 5")
            cboCustomDiv15.Items.Add("TTLe out 6")
            cboCustomDiv15.Items.Add("TTLe out 7")
            cboCustomDiv15.Items.Add("TTLe out 8")
            cboCustomDiv15.Items.Add("TTLe in 1")
            cboCustomDiv15.Items.Add("TTLe in 2")
            cboCustomDiv15.Items.Add("TTLe in 3")
            cboCustomDiv15.Items.Add("TTLe in 4")
            cboCustomDiv15.Items.Add("TTLe in 5")
            cboCustomDiv15.Items.Add("TTLe in 6")
            cboCustomDiv15.Items.Add("TTLe in 7")
            cboCustomDiv15.Items.Add("TTLe in 8")
        End If

        ' cboCustomDiv16 is paired with strScopeLabelDefaults(16) at the end of the method.
        cboCustomDiv16.Items.Add("Sounder 1")
        cboCustomDiv16.Items.Add("Sounder 2")
        cboCustomDiv16.Items.Add("TTL out 1")
        cboCustomDiv16.Items.Add("TTL out 2")
        cboCustomDiv16.Items.Add("Act close 1")
        cboCustomDiv16.Items.Add("Act close 2")
        cboCustomDiv16.Items.Add("Act close 3")
        cboCustomDiv16.Items.Add("Act close 4")
        cboCustomDiv16.Items.Add("Mic 1")
        cboCustomDiv16.Items.Add("Mic 2")
        cboCustomDiv16.Items.Add("TTL in 1")
        cboCustomDiv16.Items.Add("TTL in 2")
        cboCustomDiv16.Items.Add("Opto 1")
        cboCustomDiv16.Items.Add("Opto 2")
        cboCustomDiv16.Items.Add("Opto 3")
        cboCustomDiv16.Items.Add("Opto 4")
        cboCustomDiv16.Items.Add("Keypad 1")
        cboCustomDiv16.Items.Add("Keypad 2")
        cboCustomDiv16.Items.Add("Keypad 3")
        cboCustomDiv16.Items.Add("Keypad 4")

        If strInterfaceType = "BBTKv2ELITE" Then
            cboCustomDiv16.Items.Add("TTLe out 1")
            cboCustomDiv16.Items.Add("TTLe out 2")
            cboCustomDiv16.Items.Add("TTLe out 3")
            cboCustomDiv16.Items.Add("TTLe out 4")
            cboCustomDiv16.Items.Add("TTLe out 5")
            cboCustomDiv16.Items.Add("TTLe out 6")
            cboCustomDiv16.Items.Add("TTLe out 7")
            cboCustomDiv16.Items.Add("TTLe out 8")
            cboCustomDiv16.Items.Add("TTLe in 1")
            cboCustomDiv16.Items.Add("TTLe in 2")
            cboCustomDiv16.Items.Add("TTLe in 3")
            cboCustomDiv16.Items.Add("TTLe in 4")
            cboCustomDiv16.Items.Add("TTLe in 5")
            cboCustomDiv16.Items.Add("TTLe in 6")
            cboCustomDiv16.Items.Add("TTLe in 7")
            cboCustomDiv16.Items.Add("TTLe in 8")
        End If

        cboCustomDiv17.Items.Add("Sounder 1")
        cboCustomDiv17.Items.Add("Sounder 2")
        cboCustomDiv17.Items.Add("TTL out 1")
        cboCustomDiv17.Items.Add("TTL out 2")
        cboCustomDiv17.Items.Add("Act close 1")
        cboCustomDiv17.Items.Add("Act close 2")
        cboCustomDiv17.Items.Add("Act close 3")
        cboCustomDiv17.Items.Add("Act close 4")
        cboCustomDiv17.Items.Add("Mic 1")
        cboCustomDiv17.Items.Add("Mic 2")
        cboCustomDiv17.Items.Add("TTL in 1")
        cboCustomDiv17.Items.Add("TTL in 2")
        cboCustomDiv17.Items.Add("Opto 1")
        cboCustomDiv17.Items.Add("Opto 2")
        cboCustomDiv17.Items.Add("Opto 3")
        cboCustomDiv17.Items.Add("Opto 4")
        cboCustomDiv17.Items.Add("Keypad 1")
        cboCustomDiv17.Items.Add("Keypad 2")
        cboCustomDiv17.Items.Add("Keypad 3")
        cboCustomDiv17.Items.Add("Keypad 4")

        If strInterfaceType = "BBTKv2ELITE" Then
            cboCustomDiv17.Items.Add("TTLe out 1")
            cboCustomDiv17.Items.Add("TTLe out 2")
            cboCustomDiv17.Items.Add("TTLe out 3")
            cboCustomDiv17.Items.Add("TTLe out 4")
            cboCustomDiv17.Items.Add("TTLe out 5")
            cboCustomDiv17.Items.Add("TTLe out 6")
            cboCustomDiv17.Items.Add("TTLe out 7")
            cboCustomDiv17.Items.Add("TTLe out 8")
            cboCustomDiv17.Items.Add("TTLe in 1")
            cboCustomDiv17.Items.Add("TTLe in 2")
            cboCustomDiv17.Items.Add("TTLe in 3")
            cboCustomDiv17.Items.Add("TTLe in 4")
            cboCustomDiv17.Items.Add("TTLe in 5")
            cboCustomDiv17.Items.Add("TTLe in 6")
            cboCustomDiv17.Items.Add("TTLe in 7")
            cboCustomDiv17.Items.Add("TTLe in 8")
        End If

        ' cboCustomDiv18 is the next to last list and follows the same pattern: twenty base
        ' entries, then sixteen more only for Elite.
        cboCustomDiv18.Items.Add("Sounder 1")
        cboCustomDiv18.Items.Add("Sounder 2")
        cboCustomDiv18.Items.Add("TTL out 1")
        cboCustomDiv18.Items.Add("TTL out 2")
        cboCustomDiv18.Items.Add("Act close 1")
        cboCustomDiv18.Items.Add("Act close 2")
        cboCustomDiv18.Items.Add("Act close 3")
        cboCustomDiv18.Items.Add("Act close 4")
        cboCustomDiv18.Items.Add("Mic 1")
        cboCustomDiv18.Items.Add("Mic 2")
        cboCustomDiv18.Items.Add("TTL in 1")
        cboCustomDiv18.Items.Add("TTL in 2")
        cboCustomDiv18.Items.Add("Opto 1")
        cboCustomDiv18.Items.Add("Opto 2")
        cboCustomDiv18.Items.Add("Opto 3")
        cboCustomDiv18.Items.Add("Opto 4")
        cboCustomDiv18.Items.Add("Keypad 1")
        cboCustomDiv18.Items.Add("Keypad 2")
        cboCustomDiv18.Items.Add("Keypad 3")
        cboCustomDiv18.Items.Add("Keypad 4")

        If strInterfaceType = "BBTKv2ELITE" Then
            cboCustomDiv18.Items.Add("TTLe out 1")
            cboCustomDiv18.Items.Add("TTLe out 2")
            cboCustomDiv18.Items.Add("TTLe out 3")
            cboCustomDiv18.Items.Add("TTLe out 4")
            cboCustomDiv18.Items.Add("TTLe out 5")
            cboCustomDiv18.Items.Add("TTLe out 6")
            cboCustomDiv18.Items.Add("TTLe out 7")
            cboCustomDiv18.Items.Add("TTLe out 8")
            cboCustomDiv18.Items.Add("TTLe in 1")
            cboCustomDiv18.Items.Add("TTLe in 2")
            cboCustomDiv18.Items.Add("TTLe in 3")
            cboCustomDiv18.Items.Add("TTLe in 4")
            cboCustomDiv18.Items.Add("TTLe in 5")
            cboCustomDiv18.Items.Add("TTLe in 6")
            cboCustomDiv18.Items.Add("TTLe in 7")
            cboCustomDiv18.Items.Add("TTLe in 8")
        End If

        ' cboCustomDiv19 is the last list filled. It is paired with strScopeLabelDefaults(19), the
        ' highest index this method reads from that array.
        cboCustomDiv19.Items.Add("Sounder 1")
        cboCustomDiv19.Items.Add("Sounder 2")
        cboCustomDiv19.Items.Add("TTL out 1")
        cboCustomDiv19.Items.Add("TTL out 2")
        cboCustomDiv19.Items.Add("Act close 1")
        cboCustomDiv19.Items.Add("Act close 2")
        cboCustomDiv19.Items.Add("Act close 3")
        cboCustomDiv19.Items.Add("Act close 4")
        cboCustomDiv19.Items.Add("Mic 1")
        cboCustomDiv19.Items.Add("Mic 2")
        cboCustomDiv19.Items.Add("TTL in 1")
        cboCustomDiv19.Items.Add("TTL in 2")
        cboCustomDiv19.Items.Add("Opto 1")
        cboCustomDiv19.Items.Add("Opto 2")
        cboCustomDiv19.Items.Add("Opto 3")
        cboCustomDiv19.Items.Add("Opto 4")
        cboCustomDiv19.Items.Add("Keypad 1")
        cboCustomDiv19.Items.Add("Keypad 2")
        cboCustomDiv19.Items.Add("Keypad 3")
        cboCustomDiv19.Items.Add("Keypad 4")

        ' After this test every list is complete, so the default assignments below can rely on
        ' each list holding its full set of entries.
        If strInterfaceType = "BBTKv2ELITE" Then
            cboCustomDiv19.Items.Add("TTLe out 1")
            cboCustomDiv19.Items.Add("TTLe out 2")
            cboCustomDiv19.Items.Add("TTLe out 3")
            cboCustomDiv19.Items.Add("TTLe out 4")
            cboCustomDiv19.Items.Add("TTLe out 5")
            cboCustomDiv19.Items.Add("TTLe out 6")
            cboCustomDiv19.Items.Add("TTLe out 7")
            cboCustomDiv19.Items.Add("TTLe out 8")
            cboCustomDiv19.Items.Add("TTLe in 1")
            cboCustomDiv19.Items.Add("TTLe in 2")
            cboCustomDiv19.Items.Add("TTLe in 3")
            cboCustomDiv19.Items.Add("TTLe in 4")
            cboCustomDiv19.Items.Add("TTLe in 5")
            cboCustomDiv19.Items.Add("TTLe in 6")
            cboCustomDiv19.Items.Add("TTLe in 7")
            cboCustomDiv19.Items.Add("TTLe in 8")
        End If

        ' Runs only after all twenty lists are filled. cboCustomDivN takes
        ' strScopeLabelDefaults(N), so that array is read from 0 to 19. The line-label arrays, by
        ' contrast, start at 1.
        cboCustomDiv0.SelectedText = strScopeLabelDefaults(0)
        ' Each list reads the array index that matches the number in its name, and that pattern
        ' holds through cboCustomDiv19.
        cboCustomDiv1.SelectedText = strScopeLabelDefaults(1)
        cboCustomDiv2.SelectedText = strScopeLabelDefaults(2)
        cboCustomDiv3.SelectedText = strScopeLabelDefaults(3)
        cboCustomDiv4.SelectedText = strScopeLabelDefaults(4)

        ' The second group of five, lists 5 to 9, reads indexes 5 to 9. The blank lines only group
        ' the assignments; they have no effect on order or meaning.
        cboCustomDiv5.SelectedText = strScopeLabelDefaults(5)
        cboCustomDiv6.SelectedText = strScopeLabelDefaults(6)
        cboCustomDiv7.SelectedText = strScopeLabelDefaults(7)
        cboCustomDiv8.SelectedText = strScopeLabelDefaults(8)
        cboCustomDiv9.SelectedText = strScopeLabelDefaults(9)

        ' Lists 10 to 14 read indexes 10 to 14.
        cboCustomDiv10.SelectedText = strScopeLabelDefaults(10)
        cboCustomDiv11.SelectedText = strScopeLabelDefaults(11)
        cboCustomDiv12.SelectedText = strScopeLabelDefaults(12)
        cboCustomDiv13.SelectedText = strScopeLabelDefaults(13)
        cboCustomDiv14.SelectedText = strScopeLabelDefaults(14)

        ' The last group reads indexes 15 to 19, so strScopeLabelDefaults must hold at least
        ' twenty elements whether or not the interface is Elite.
        cboCustomDiv15.SelectedText = strScopeLabelDefaults(15)
        cboCustomDiv16.SelectedText = strScopeLabelDefaults(16)
        cboCustomDiv17.SelectedText = strScopeLabelDefaults(17)
        cboCustomDiv18.SelectedText = strScopeLabelDefaults(18)
        ' This is the last step of Load. The method only reads the shared settings into the
        ' controls and writes nothing back to them.
        cboCustomDiv19.SelectedText = strScopeLabelDefaults(19)

    End Sub

End Class
