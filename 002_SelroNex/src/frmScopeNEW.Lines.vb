' Maps signal labels and plot line positions to index ranges in the sample data, and colours the
' scope's y-axis labels by signal type. WhatToPlot returns nothing: it leaves its results in class
' fields (onset, offset, data point count, line min and line max), and the label lookup depends on
' the active mode. Every slot follows a stride of three, with onset 3k+1 and offset 3k+2 for slot
' k. So when a signal sits at its own slot, its data range and line range agree.
' CheckLineLabelColour reads the label texts already on yAxis.CustomDivisions and recolours each
' label and tick green or red.
Option Explicit On
Imports Microsoft.VisualBasic
Imports NationalInstruments
Imports NationalInstruments.UI



Partial Public Class frmScopeNEW
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets its results in class fields from a signal label and a line position. The label lookup
    ''' depends on strJALROTECMode, but the line lookup does not. Neither lookup resets the fields
    ''' first. So an unknown label, an unknown mode or a position outside 0 to 19 keeps the values
    ''' from the previous call, and callers must allow for that.
    ''' </summary>
    Private Sub WhatToPlot(ByVal strPlotLabel As String, ByVal intPlotLinePosition As Integer)

        ' The three BBTKv2 variants share one table of 36 labels. Slot k gives onset 3k+1, offset
        ' 3k+2 and count k. For example, "Opto 3" is slot 5, so it gets onset 16, offset 17 and
        ' count 5.
        If (strJALROTECMode = "BBTKv2ELITE" Or strJALROTECMode = "BBTKv2PRO" Or strJALROTECMode = "BBTKv2ENTRY") Then
            Select Case strPlotLabel                                                      'Determines the data position of the signal label and sets the onset and offset variables to plot this signal
                ' Slot 0 starts at index 1, not 0. Index 3k, between consecutive slots, is never
                ' set as an onset or offset here.
                Case "Keypad 4"
                    intPlotDataOnset = 1
                    intPlotDataOffset = 2
                    intDataPointCount = 0
                Case "Keypad 3"
                    intPlotDataOnset = 4
                    intPlotDataOffset = 5
                    intDataPointCount = 1
                Case "Keypad 2"
                    intPlotDataOnset = 7
                    intPlotDataOffset = 8
                    intDataPointCount = 2
                Case "Keypad 1"
                    intPlotDataOnset = 10
                    intPlotDataOffset = 11
                    intDataPointCount = 3
                Case "Opto 4"
                    intPlotDataOnset = 13
                    intPlotDataOffset = 14
                    intDataPointCount = 4
                Case "Opto 3"
                    intPlotDataOnset = 16
                    intPlotDataOffset = 17
                    intDataPointCount = 5
                Case "Opto 2"
                    intPlotDataOnset = 19
                    intPlotDataOffset = 20
                    intDataPointCount = 6
                Case "Opto 1"
                    intPlotDataOnset = 22
                    intPlotDataOffset = 23
                    intDataPointCount = 7
                Case "TTL in 2"
                    intPlotDataOnset = 25
                    intPlotDataOffset = 26
                    intDataPointCount = 8
                Case "TTL in 1"
                    intPlotDataOnset = 28
                    intPlotDataOffset = 29
                    intDataPointCount = 9
                Case "Mic 2"
                    intPlotDataOnset = 31
                    intPlotDataOffset = 32
                    intDataPointCount = 10
                Case "Mic 1"
                    intPlotDataOnset = 34
                    intPlotDataOffset = 35
                    intDataPointCount = 11
                ' The Act close labels continue the same stride. CheckLineLabelColour colours
                ' these red, together with TTL out, Sounder and TTLe out.
                Case "Act close 4"
                    intPlotDataOnset = 37
                    intPlotDataOffset = 38
                    intDataPointCount = 12
                Case "Act close 3"
                    intPlotDataOnset = 40
                    intPlotDataOffset = 41
                    intDataPointCount = 13
                Case "Act close 2"
                    intPlotDataOnset = 43
                    intPlotDataOffset = 44
                    intDataPointCount = 14
                Case "Act close 1"
                    intPlotDataOnset = 46
                    intPlotDataOffset = 47
                    intDataPointCount = 15
                Case "TTL out 2"
                    intPlotDataOnset = 49
                    intPlotDataOffset = 50
                    intDataPointCount = 16
                Case "TTL out 1"
                    intPlotDataOnset = 52
                    intPlotDataOffset = 53
                    intDataPointCount = 17
                Case "Sounder 2"
                    intPlotDataOnset = 55
                    intPlotDataOffset = 56
                    intDataPointCount = 18
                Case "Sounder 1"
                    intPlotDataOnset = 58
                    intPlotDataOffset = 59
                    intDataPointCount = 19
                ' The TTLe labels carry the stride up to slot 35 (onset 106, offset 107). That is
                ' past the 20 positions the line lookup below and the colour loop handle.
                Case "TTLe in 8"
                    intPlotDataOnset = 61
                    intPlotDataOffset = 62
                    intDataPointCount = 20
                Case "TTLe in 7"
                    intPlotDataOnset = 64
                    intPlotDataOffset = 65
                    intDataPointCount = 21
                Case "TTLe in 6"
                    intPlotDataOnset = 67
                    intPlotDataOffset = 68
                    intDataPointCount = 22
                Case "TTLe in 5"
                    intPlotDataOnset = 70
                    intPlotDataOffset = 71
                    intDataPointCount = 23
                Case "TTLe in 4"
                    intPlotDataOnset = 73
                    intPlotDataOffset = 74
                    intDataPointCount = 24
                Case "TTLe in 3"
                    intPlotDataOnset = 76
                    intPlotDataOffset = 77
                    intDataPointCount = 25
                Case "TTLe in 2"
                    intPlotDataOnset = 79
                    intPlotDataOffset = 80
                    intDataPointCount = 26
                Case "TTLe in 1"
                    intPlotDataOnset = 82
                    intPlotDataOffset = 83
                    intDataPointCount = 27
                Case "TTLe out 8"
                    intPlotDataOnset = 85
                    intPlotDataOffset = 86
                    intDataPointCount = 28
                Case "TTLe out 7"
                    intPlotDataOnset = 88
                    intPlotDataOffset = 89
                    intDataPointCount = 29
                Case "TTLe out 6"
                    intPlotDataOnset = 91
                    intPlotDataOffset = 92
                    intDataPointCount = 30
                Case "TTLe out 5"
                    intPlotDataOnset = 94
                    intPlotDataOffset = 95
                    intDataPointCount = 31
                Case "TTLe out 4"
                    intPlotDataOnset = 97
                    intPlotDataOffset = 98
                    intDataPointCount = 32
                Case "TTLe out 3"
                    intPlotDataOnset = 100
                    intPlotDataOffset = 101
                    intDataPointCount = 33
                Case "TTLe out 2"
                    intPlotDataOnset = 103
                    intPlotDataOffset = 104
                    intDataPointCount = 34
                Case "TTLe out 1"
                    intPlotDataOnset = 106
                    intPlotDataOffset = 107
                    intDataPointCount = 35
            End Select
        End If
        ' mBBTKv2 has its own table of 20 slots with the same stride, so a label found in both
        ' tables can sit at a different slot. "Opto 2" is slot 6 (19, 20) above but slot 8 (25,
        ' 26) here. The two If blocks test different mode strings, so at most one table applies
        ' per call.
        If (strJALROTECMode = "mBBTKv2") Then
            Select Case strPlotLabel                                                      'Determines the data position of the signal label and sets the onset and offset variables to plot this signal
                Case "Button 8"
                    intPlotDataOnset = 1
                    intPlotDataOffset = 2
                    intDataPointCount = 0
                Case "Button 7"
                    intPlotDataOnset = 4
                    intPlotDataOffset = 5
                    intDataPointCount = 1
                Case "Button 6"
                    intPlotDataOnset = 7
                    intPlotDataOffset = 8
                    intDataPointCount = 2
                Case "Button 5"
                    intPlotDataOnset = 10
                    intPlotDataOffset = 11
                    intDataPointCount = 3
                Case "Button 4"
                    intPlotDataOnset = 13
                    intPlotDataOffset = 14
                    intDataPointCount = 4
                Case "Button 3"
                    intPlotDataOnset = 16
                    intPlotDataOffset = 17
                    intDataPointCount = 5
                Case "Button 2"
                    intPlotDataOnset = 19
                    intPlotDataOffset = 20
                    intDataPointCount = 6
                Case "Button 1"
                    intPlotDataOnset = 22
                    intPlotDataOffset = 23
                    intDataPointCount = 7
                Case "Opto 2"
                    intPlotDataOnset = 25
                    intPlotDataOffset = 26
                    intDataPointCount = 8
                Case "Opto 1"
                    intPlotDataOnset = 28
                    intPlotDataOffset = 29
                    intDataPointCount = 9
                Case "Mic 2"
                    intPlotDataOnset = 31
                    intPlotDataOffset = 32
                    intDataPointCount = 10
                Case "Mic 1"
                    intPlotDataOnset = 34
                    intPlotDataOffset = 35
                    intDataPointCount = 11
                ' In this table the TTL inputs come after the mics, at slots 12 to 15. In the
                ' BBTKv2 table "TTL in 2" and "TTL in 1" come before the mics, at slots 8 and 9.
                Case "TTL in 4"
                    intPlotDataOnset = 37
                    intPlotDataOffset = 38
                    intDataPointCount = 12
                Case "TTL in 3"
                    intPlotDataOnset = 40
                    intPlotDataOffset = 41
                    intDataPointCount = 13
                Case "TTL in 2"
                    intPlotDataOnset = 43
                    intPlotDataOffset = 44
                    intDataPointCount = 14
                Case "TTL in 1"
                    intPlotDataOnset = 46
                    intPlotDataOffset = 47
                    intDataPointCount = 15
                ' Select Case runs only the first Case whose value matches. So a label of "N/A"
                ' always gets onset 49, offset 50 and count 16.
                Case "N/A"
                    intPlotDataOnset = 49
                    intPlotDataOffset = 50
                    intDataPointCount = 16
                Case "N/A"
                    intPlotDataOnset = 52
                    intPlotDataOffset = 53
                    intDataPointCount = 17
                Case "N/A"
                    intPlotDataOnset = 55
                    intPlotDataOffset = 56
                    intDataPointCount = 18
                Case "N/A"
                    intPlotDataOnset = 58
                    intPlotDataOffset = 59
                    intDataPointCount = 19
            End Select
        End If

        ' Position n gives min 3n+1 and max 3n+2, the same stride as the label slots. For example,
        ' position 5 gives 16 and 17, which matches "Opto 3" in the BBTKv2 table. Only positions 0
        ' to 19 are handled.
        Select Case intPlotLinePosition 'Based on above determine what data to plot and provide this to the bounds of the For loop i.e. "To x" where x = an integer value
            Case 0
                intPlotLineMin = 1
                intPlotLineMax = 2
            Case 1
                intPlotLineMin = 4
                intPlotLineMax = 5
            Case 2
                intPlotLineMin = 7
                intPlotLineMax = 8
            Case 3
                intPlotLineMin = 10
                intPlotLineMax = 11
            Case 4
                intPlotLineMin = 13
                intPlotLineMax = 14
            Case 5
                intPlotLineMin = 16
                intPlotLineMax = 17
            Case 6
                intPlotLineMin = 19
                intPlotLineMax = 20
            Case 7
                intPlotLineMin = 22
                intPlotLineMax = 23
            Case 8
                intPlotLineMin = 25
                intPlotLineMax = 26
            Case 9
                intPlotLineMin = 28
                intPlotLineMax = 29
            Case 10
                intPlotLineMin = 31
                intPlotLineMax = 32
            Case 11
                intPlotLineMin = 34
                intPlotLineMax = 35
            Case 12
                intPlotLineMin = 37
                intPlotLineMax = 38
            Case 13
                intPlotLineMin = 40
                intPlotLineMax = 41
            Case 14
                intPlotLineMin = 43
                intPlotLineMax = 44
            Case 15
                intPlotLineMin = 46
                intPlotLineMax = 47
            Case 16
                intPlotLineMin = 49
                intPlotLineMax = 50
            Case 17
                intPlotLineMin = 52
                intPlotLineMax = 53
            Case 18
                intPlotLineMin = 55
                intPlotLineMax = 56
            ' Position 19 is the last case, ending at 59. That matches the last slot of the
            ' mBBTKv2 table, but not the BBTKv2 table, which goes on to 107.
            Case 19
                intPlotLineMin = 58
                intPlotLineMax = 59
        End Select
    End Sub
    ''' <summary>
    ''' Loops over custom divisions 0 to 19 by index, so yAxis must already hold at least 20 of
    ''' them. Each division's Text is compared exactly, case and spacing included, with the input
    ''' labels of the current interface. Matches turn green; any other text turns red, including
    ''' "N/A" and output labels such as "TTL out 1" or "Sounder 2".
    ''' </summary>
    Public Sub CheckLineLabelColour()
        'Make the typically non-hardware controllable lines another colour, in this case Green. This is used as a distinction.
        Dim intCounter As Integer

        ' This tests strInterfaceType, while WhatToPlot tests strJALROTECMode. If neither branch
        ' here matches, every division keeps its current colours.
        If (strInterfaceType = "BBTKv2ELITE" Or strInterfaceType = "BBTKv2PRO" Or strInterfaceType = "BBTKv2ENTRY") Then
            ' Twenty divisions, one for each line position 0 to 19 that WhatToPlot handles.
            For intCounter = 0 To 19

                ' Green set for the BBTKv2 variants: keypads, optos, TTL in 1 and 2, mics, and
                ' TTLe in 1 to 8. Or evaluates every comparison rather than stopping at the first
                ' match, so each division's Text is read and tested against all twenty strings.
                If Me.yAxis.CustomDivisions(intCounter).Text = "Keypad 4" Or Me.yAxis.CustomDivisions(intCounter).Text = "Keypad 3" Or Me.yAxis.CustomDivisions(intCounter).Text = "Keypad 2" Or Me.yAxis.CustomDivisions(intCounter).Text = "Keypad 1" Or Me.yAxis.CustomDivisions(intCounter).Text = "Opto 4" Or Me.yAxis.CustomDivisions(intCounter).Text = "Opto 3" Or Me.yAxis.CustomDivisions(intCounter).Text = "Opto 2" Or Me.yAxis.CustomDivisions(intCounter).Text = "Opto 1" Or Me.yAxis.CustomDivisions(intCounter).Text = "TTL in 2" Or Me.yAxis.CustomDivisions(intCounter).Text = "TTL in 1" Or Me.yAxis.CustomDivisions(intCounter).Text = "Mic 2" Or Me.yAxis.CustomDivisions(intCounter).Text = "Mic 1" Or Me.yAxis.CustomDivisions(intCounter).Text = "TTLe in 1" Or Me.yAxis.CustomDivisions(intCounter).Text = "TTLe in 2" Or Me.yAxis.CustomDivisions(intCounter).Text = "TTLe in 3" Or Me.yAxis.CustomDivisions(intCounter).Text = "TTLe in 4" Or Me.yAxis.CustomDivisions(intCounter).Text = "TTLe in 5" Or Me.yAxis.CustomDivisions(intCounter).Text = "TTLe in 6" Or Me.yAxis.CustomDivisions(intCounter).Text = "TTLe in 7" Or Me.yAxis.CustomDivisions(intCounter).Text = "TTLe in 8" Then
                    ' Label text and tick mark get the same colour, so a division's marker on the
                    ' axis matches its name.
                    Me.yAxis.CustomDivisions(intCounter).LabelForeColor = Color.Green
                    Me.yAxis.CustomDivisions(intCounter).TickColor = Color.Green
                Else
                    ' Red is set here on purpose rather than left unchanged. A division that was
                    ' green turns red once its text changes to an output label.
                    Me.yAxis.CustomDivisions(intCounter).LabelForeColor = Color.Red
                    Me.yAxis.CustomDivisions(intCounter).TickColor = Color.Red
                End If
            Next
        End If

        If (strInterfaceType = "mBBTKv2") Then
            ' The same 20-division pass for mBBTKv2. The earlier block tests different strings, so
            ' the two passes never both run.
            For intCounter = 0 To 19

                ' Green set for mBBTKv2: buttons 1 to 8, optos 1 and 2, mics 1 and 2, and TTL in 1
                ' to 4. Those are the sixteen named slots in WhatToPlot's mBBTKv2 table, so only
                ' the "N/A" slots and any unlisted text go red.
                If Me.yAxis.CustomDivisions(intCounter).Text = "Button 8" Or Me.yAxis.CustomDivisions(intCounter).Text = "Button 7" Or Me.yAxis.CustomDivisions(intCounter).Text = "Button 6" Or Me.yAxis.CustomDivisions(intCounter).Text = "Button 5" Or Me.yAxis.CustomDivisions(intCounter).Text = "Button 4" Or Me.yAxis.CustomDivisions(intCounter).Text = "Button 3" Or Me.yAxis.CustomDivisions(intCounter).Text = "Button 2" Or Me.yAxis.CustomDivisions(intCounter).Text = "Button 1" Or Me.yAxis.CustomDivisions(intCounter).Text = "Opto 2" Or Me.yAxis.CustomDivisions(intCounter).Text = "Opto 1" Or Me.yAxis.CustomDivisions(intCounter).Text = "Mic 2" Or Me.yAxis.CustomDivisions(intCounter).Text = "Mic 1" Or Me.yAxis.CustomDivisions(intCounter).Text = "TTL in 1" Or Me.yAxis.CustomDivisions(intCounter).Text = "TTL in 2" Or Me.yAxis.CustomDivisions(intCounter).Text = "TTL in 3" Or Me.yAxis.CustomDivisions(intCounter).Text = "TTL in 4" Then
                    Me.yAxis.CustomDivisions(intCounter).LabelForeColor = Color.Green
                    Me.yAxis.CustomDivisions(intCounter).TickColor = Color.Green
                Else
                    ' A division whose text is not in the list above turns red, even if it was
                    ' green under an earlier interface type.
                    Me.yAxis.CustomDivisions(intCounter).LabelForeColor = Color.Red
                    Me.yAxis.CustomDivisions(intCounter).TickColor = Color.Red
                End If
            Next
        End If
    End Sub
End Class
