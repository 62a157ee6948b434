' Stand-in for the JALROTEC timing unit: one run, worked out when it starts from the stimulus file
' (what the inputs see) and the program the unit was sent (what it generates), as the records the
' upload carries and the output changes the unit makes as time passes.
Imports System.Globalization

''' <summary>
''' Works a whole run out in its constructor, before any time passes: stimulus changes and scheduled
''' output patterns are taken in time order up to a horizon, which is the time limit or, without one
''' or for RUEM, one million microseconds past the last stimulus. At each such time the inputs are
''' set, due patterns go through ApplyDue and Apply, and the run kind decides how the program rows
''' respond: RUET turns each row into an on pattern and a later all-zero pattern, RUEM pulses a mark
''' for lngMarkPulse, and RUCR, RUCE, RUSR and RUSE set a row's outputs after its delay and clear
''' them, re-arming, after its duration. Record then adds a main record, a TTLe record or both for
''' whichever part of the 36-line state changed, and notes output changes in Outputs. Upload formats
''' the records afterwards.
''' </summary>
Friend Class Run
    Friend Enum ApplyMode
        Exact
        SetOnes
        ClearOnes
    End Enum

    Friend Class Change
        Friend Time As Long
        Friend Line As Integer
        Friend Value As Boolean
    End Class

    Private Class Scheduled
        Friend Time As Long
        Friend Pattern As String
        Friend Mode As ApplyMode
        Friend Arms As Boolean
    End Class

    ' Event marking pulses a mark output for this long.
    Private Const lngMarkPulse As Long = 10000
    Friend ReadOnly Kind As String
    Friend Started As Long
    Friend EndTime As Long
    Friend ReadOnly Records As New List(Of String)
    Friend ReadOnly Outputs As New List(Of KeyValuePair(Of Long, String))
    Friend NextOutput As Integer
    Friend Responses As Integer

    Friend Sub New(ByVal strKind As String, ByVal lstStimuli As List(Of Change), ByVal lstRows As List(Of String), ByVal strSelection As String, ByVal lngTimeLimit As Long, ByVal blnTrialLimit As Boolean)
        Kind = strKind
        EndTime = If(strKind = "RUEM" OrElse lngTimeLimit <= 0, -1, lngTimeLimit)
        Dim lngHorizon As Long = If(EndTime >= 0, EndTime, If(lstStimuli.Count > 0, lstStimuli.Last.Time, 0) + 1000000)
        Dim lstRowFields As List(Of String()) = lstRows.Select(Function(r) r.Split(","c).Select(Function(f) f.Trim).ToArray).ToList
        Dim lstScheduled As New List(Of Scheduled)
        If strKind = "RUET" Then
            For Each strFields() As String In lstRowFields.Where(Function(f) f.Length >= 3)
                lstScheduled.Add(New Scheduled With {.Time = Number(strFields(0)), .Pattern = strFields(2), .Mode = ApplyMode.Exact})
                lstScheduled.Add(New Scheduled With {.Time = Number(strFields(1)), .Pattern = New String("0"c, strFields(2).Length), .Mode = ApplyMode.Exact})
            Next
        End If

        Dim blnState(35) As Boolean, blnRecorded(35) As Boolean
        Dim intStimulus As Integer = 0, intRow As Integer = 0, blnArmed As Boolean = True
        Do
            Dim lngNext As Long = Long.MaxValue
            If intStimulus < lstStimuli.Count Then lngNext = lstStimuli(intStimulus).Time
            If lstScheduled.Count > 0 Then lngNext = Math.Min(lngNext, lstScheduled.Min(Function(s) s.Time))
            If lngNext = Long.MaxValue OrElse lngNext > lngHorizon Then Exit Do
            Dim lngTime As Long = lngNext
            Dim blnBefore() As Boolean = CType(blnState.Clone, Boolean())
            While intStimulus < lstStimuli.Count AndAlso lstStimuli(intStimulus).Time = lngTime
                blnState(lstStimuli(intStimulus).Line) = lstStimuli(intStimulus).Value
                intStimulus += 1
            End While
            If ApplyDue(lstScheduled, blnState, lngTime) Then blnArmed = True

            ' What the inputs just did may trigger the program's responses.
            Select Case strKind
                Case "RUCR", "RUCE", "RUSR", "RUSE"
                    Dim intUse As Integer = If(strKind = "RUSR" OrElse strKind = "RUSE", 0, intRow)
                    If blnArmed AndAlso intUse < lstRowFields.Count AndAlso lstRowFields(intUse).Length >= 6 Then
                        Dim strFields() As String = lstRowFields(intUse)
                        If Triggered(strFields.Take(3), blnBefore, blnState, strSelection) Then
                            Dim lngOn As Long = lngTime + Number(strFields(3)), lngOff As Long = lngOn + Number(strFields(5))
                            lstScheduled.Add(New Scheduled With {.Time = lngOn, .Pattern = strFields(4), .Mode = ApplyMode.SetOnes})
                            lstScheduled.Add(New Scheduled With {.Time = lngOff, .Pattern = strFields(4), .Mode = ApplyMode.ClearOnes, .Arms = True})
                            blnArmed = False
                            Responses += 1
                            intRow += 1
                            If blnTrialLimit AndAlso intRow = lstRowFields.Count AndAlso strKind <> "RUSR" AndAlso strKind <> "RUSE" Then
                                EndTime = lngOff
                                lngHorizon = lngOff
                            End If
                        End If
                    End If
                Case "RUEM"
                    For Each strFields() As String In lstRowFields.Where(Function(f) f.Length >= 2)
                        If Triggered({strFields(0)}, blnBefore, blnState, "PATT") Then
                            lstScheduled.Add(New Scheduled With {.Time = lngTime, .Pattern = strFields(1), .Mode = ApplyMode.SetOnes})
                            lstScheduled.Add(New Scheduled With {.Time = lngTime + lngMarkPulse, .Pattern = strFields(1), .Mode = ApplyMode.ClearOnes})
                            Responses += 1
                        End If
                    Next
                    ApplyDue(lstScheduled, blnState, lngTime)
            End Select

            Record(blnRecorded, blnState, lngTime)
        Loop
    End Sub

    Private Shared Function Number(ByVal strValue As String) As Long
        Return CLng(Math.Round(Double.Parse(strValue, CultureInfo.InvariantCulture)))
    End Function

    ''' <summary>Applies the scheduled changes due at the time; True when one of them re-arms the program.</summary>
    Private Shared Function ApplyDue(ByVal lstScheduled As List(Of Scheduled), ByVal blnState() As Boolean, ByVal lngTime As Long) As Boolean
        Dim blnArms As Boolean
        For Each objDue As Scheduled In lstScheduled.Where(Function(s) s.Time <= lngTime).ToList
            Apply(blnState, objDue.Pattern, objDue.Mode)
            blnArms = blnArms Or objDue.Arms
            lstScheduled.Remove(objDue)
        Next
        Return blnArms
    End Function

    ''' <summary>A main record when a main line changed, a TTLe record when a TTLe line changed (main first).</summary>
    Private Sub Record(ByVal blnRecorded() As Boolean, ByVal blnState() As Boolean, ByVal lngTime As Long)
        Dim strState As String = StateText(blnState), strWas As String = StateText(blnRecorded)
        If strState = strWas Then Return
        Dim strTime As String = lngTime.ToString("000000000000")
        If strState.Substring(0, 20) <> strWas.Substring(0, 20) Then Records.Add(strState.Substring(0, 20) & strTime)
        If strState.Substring(20) <> strWas.Substring(20) Then Records.Add("TTLE" & strState.Substring(20) & strTime)
        If OutputText(strState) <> OutputText(strWas) Then Outputs.Add(New KeyValuePair(Of Long, String)(lngTime, strState))
        Array.Copy(blnState, blnRecorded, 36)
    End Sub

    Private Shared Function OutputText(ByVal strState As String) As String
        Return strState.Substring(12, 8) & strState.Substring(28, 8)
    End Function

    Friend Shared Function StateText(ByVal blnState() As Boolean) As String
        Return New String(blnState.Select(Function(b) If(b, "1"c, "0"c)).ToArray)
    End Function

    ''' <summary>
    ''' Input patterns: 12 characters (Keypad 4 .. Mic 1), or 20 with TTLe in 8..1; '9' is any state
    ''' and a pattern of 9s is unused. PATT: the inputs come to match a pattern; INDI: a line that
    ''' is 1 in a pattern goes active.
    ''' </summary>
    Private Shared Function Triggered(ByVal strPatterns As IEnumerable(Of String), ByVal blnBefore() As Boolean, ByVal blnNow() As Boolean, ByVal strSelection As String) As Boolean
        For Each strPattern As String In strPatterns
            If strPattern.All(Function(c) c = "9"c) Then Continue For
            Dim intLines() As Integer = Enumerable.Range(0, 12).Concat(Enumerable.Range(20, 8)).Take(strPattern.Length).ToArray
            If strSelection = "INDI" Then
                For k As Integer = 0 To intLines.Length - 1
                    If strPattern(k) = "1"c AndAlso blnNow(intLines(k)) AndAlso Not blnBefore(intLines(k)) Then Return True
                Next
            ElseIf Matches(strPattern, intLines, blnNow) AndAlso Not Matches(strPattern, intLines, blnBefore) Then
                Return True
            End If
        Next
        Return False
    End Function

    Private Shared Function Matches(ByVal strPattern As String, ByVal intLines() As Integer, ByVal blnState() As Boolean) As Boolean
        For k As Integer = 0 To intLines.Length - 1
            If strPattern(k) <> "9"c AndAlso (strPattern(k) = "1"c) <> blnState(intLines(k)) Then Return False
        Next
        Return True
    End Function

    ''' <summary>
    ''' Output patterns: character k of 8 is record character 12 + k (Act close 4 .. Sounder 1); 8 more
    ''' are TTLe out 8..1. A longer pattern is read from its end.
    ''' </summary>
    Friend Shared Sub Apply(ByVal blnState() As Boolean, ByVal strPattern As String, ByVal intMode As ApplyMode)
        Dim strBits As String = If(strPattern.Length >= 16, strPattern.Substring(strPattern.Length - 16), strPattern.Substring(Math.Max(0, strPattern.Length - 8)))
        Dim intLines() As Integer = Enumerable.Range(12, 8).Concat(Enumerable.Range(28, 8)).ToArray
        For k As Integer = 0 To strBits.Length - 1
            Select Case intMode
                Case ApplyMode.Exact
                    blnState(intLines(k)) = strBits(k) = "1"c
                Case ApplyMode.SetOnes
                    If strBits(k) = "1"c Then blnState(intLines(k)) = True
                Case ApplyMode.ClearOnes
                    If strBits(k) = "1"c Then blnState(intLines(k)) = False
            End Select
        Next
    End Sub

    ''' <summary>The upload block the program's parsers read: HELO, SDAT, count, run time, samples, records, EDAT, spaces.</summary>
    Friend Function Upload() As String
        Dim strCount As String = Records.Count.ToString
        Dim strSamples As String = EndTime.ToString.PadLeft(strCount.Length + 1, "0"c)
        Dim objText As New StringBuilder
        objText.Append("HELO;" & vbLf & "SDAT;" & vbLf & strCount & ";" & vbLf & EndTime & ";" & vbLf & strSamples & ";" & vbLf)
        For Each strRecord As String In Records
            objText.Append(strRecord & ";" & vbLf)
        Next
        objText.Append("EDAT;" & vbLf & New String(" "c, 33))
        Return objText.ToString
    End Function

End Class
