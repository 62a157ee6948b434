' Stand-in for the JALROTEC timing unit: the command interpreter and the runs it carries out.
' Lines of the unit, by index: 0-19 are the characters of a main record (Keypad 4..1, Opto 4..1,
' TTL in 2, 1, Mic 2, 1, Act close 4..1, TTL out 2, 1, Sounder 2, 1), 20-35 those of a TTLe record
' (TTLe in 8..1, TTLe out 8..1). Times are microseconds from the run command (or from ECHO, the input check).
Imports System.Diagnostics

Friend Class Unit
    Friend Shared ReadOnly LineNames() As String = {"Keypad4", "Keypad3", "Keypad2", "Keypad1", "Opto4", "Opto3", "Opto2", "Opto1", "TTLIn2", "TTLIn1", "Mic2", "Mic1", "ActClose4", "ActClose3", "ActClose2", "ActClose1", "TTLOut2", "TTLOut1", "Sounder2", "Sounder1", "TTLeIn8", "TTLeIn7", "TTLeIn6", "TTLeIn5", "TTLeIn4", "TTLeIn3", "TTLeIn2", "TTLeIn1", "TTLeOut8", "TTLeOut7", "TTLeOut6", "TTLeOut5", "TTLeOut4", "TTLeOut3", "TTLeOut2", "TTLeOut1"}
    Private Const strFirmware As String = "20160301"
    ' SEPV sends the thresholds in another order than GEPV reports them (Audio in 1, 2, Audio out 1, 2, Opto 1-4).
    Private Shared ReadOnly intSepvOrder() As Integer = {4, 5, 0, 2, 6, 7, 1, 3}

    Private ReadOnly Send As Action(Of String)
    Private ReadOnly DropUnread As Action
    Private ReadOnly strStimulusFile As String
    Private ReadOnly strLogFile As String
    Private ReadOnly objClock As Stopwatch = Stopwatch.StartNew
    Private ReadOnly lstReplies As New List(Of KeyValuePair(Of Long, String))
    Private ReadOnly intThresholds(7) As Integer
    Private ReadOnly blnOutputs(35) As Boolean
    Private strPartial As String = ""
    Private strExpect As String = ""
    Private intSepvLeft As Integer
    Private blnInProgram As Boolean
    Private strSelection As String = "PATT"
    Private lngTimeLimit As Long
    Private blnTrialLimit As Boolean
    Private lstRows As New List(Of String)
    Private strOutputCheck As String = ""
    Private objRun As Run
    Friend Smoothing As String = ""
    Friend SampleRate As String = ""

    Friend Sub New(ByVal objSend As Action(Of String), ByVal objDropUnread As Action, ByVal strStimulus As String, ByVal strLog As String)
        Send = objSend
        DropUnread = objDropUnread
        strStimulusFile = strStimulus
        strLogFile = strLog
        File.WriteAllText(strLogFile, "")
    End Sub

    Private Sub Log(ByVal strText As String)
        File.AppendAllText(strLogFile, strText & vbLf)
    End Sub

    Private Sub Later(ByVal intMilliseconds As Integer, ByVal strText As String)
        lstReplies.Add(New KeyValuePair(Of Long, String)(objClock.ElapsedMilliseconds + intMilliseconds, strText))
    End Sub

    Friend Sub Receive(ByVal strText As String)
        For Each chrByte As Char In strText
            If chrByte = ChrW(0) Then
                Break()
            ElseIf chrByte = vbLf Then
                Dim strLine As String = strPartial.Trim
                strPartial = ""
                If strLine.Length > 0 Then Command(strLine)
            ElseIf chrByte <> vbCr Then
                strPartial &= chrByte
            End If
        Next
    End Sub

    ''' <summary>A break: any run, output check or half-sent command ends; the outputs go off.</summary>
    Private Sub Break()
        Log("BREAK")
        objRun = Nothing
        strPartial = ""
        strExpect = ""
        intSepvLeft = 0
        blnInProgram = False
        strOutputCheck = ""
        lstReplies.Clear()
        SetOutputs(New String("0"c, 16), Nothing)
        DropUnread()
    End Sub

    Private Sub Command(ByVal strLine As String)
        Log("CMD " & strLine)
        If strExpect.Length > 0 Then
            Parameter(strExpect, strLine)
            strExpect = ""
            Return
        End If
        If intSepvLeft > 0 Then
            intThresholds(intSepvOrder(8 - intSepvLeft)) = CInt(Val(strLine))
            intSepvLeft -= 1
            Return
        End If
        If strOutputCheck.Length > 0 AndAlso strLine.All(Function(c) c = "0"c OrElse c = "1"c) Then
            SetOutputs(strLine, Nothing)
            Return
        End If
        If blnInProgram AndAlso strLine.Contains(",") Then
            lstRows.Add(strLine)
            Return
        End If
        Select Case strLine.TrimEnd(";"c)
            Case "CONN"
                Send("JALROTEC BBTK;" & vbLf)
            Case "FIRM"
                Send(strFirmware & ";" & vbLf)
            Case "ECHO"
                Send("HELO;" & vbLf)
                ' The input check: each change of the inputs in the stimulus file follows as a main
                ' and a TTLe record, timed from now, until a break.
                Dim blnState(35) As Boolean
                For Each objChanges As IGrouping(Of Long, Run.Change) In ReadStimuli().GroupBy(Function(c) c.Time)
                    For Each objChange As Run.Change In objChanges
                        blnState(objChange.Line) = objChange.Value
                    Next
                    Dim strState As String = Run.StateText(blnState), strTime As String = objChanges.Key.ToString("000000000000")
                    Later(CInt(objChanges.Key \ 1000), strState.Substring(0, 20) & strTime & ";" & vbLf & "TTLE" & strState.Substring(20) & strTime & ";" & vbLf)
                Next
            Case "GEPV"
                Send(String.Join(",", intThresholds.Select(Function(v) v.ToString("000"))) & ";" & vbLf)
            Case "SEPV"
                intSepvLeft = 8
            Case "TIML", "SMOO", "SAMR", "PARC", "STYP"
                strExpect = strLine
            Case "FLUS"
                lstReplies.Clear()
                DropUnread()
            Case "SPIF"
                Later(1000, "DONE;" & vbLf)
            Case "SPIE"
                Later(300, "DONE;" & vbLf)
            Case "TRLI"
                blnTrialLimit = True
            Case "PDCR", "PDCE", "PRET"
                blnInProgram = True
                lstRows = New List(Of String)
                blnTrialLimit = False
                strSelection = "PATT"
            Case "PCCR", "PCET"
                blnInProgram = False
            Case "RUDT", "RUCR", "RUCE", "RUET", "RUSR", "RUSE", "RUEM"
                objRun = New Run(strLine, ReadStimuli(), lstRows, strSelection, lngTimeLimit, blnTrialLimit)
                objRun.Started = objClock.ElapsedMilliseconds
                Log("RUN " & strLine & " until " & objRun.EndTime)
            Case "OCHK", "OCTL"
                strOutputCheck = strLine
            Case "OCST"
                strOutputCheck = ""
                SetOutputs(New String("0"c, 16), Nothing)
        End Select
    End Sub

    Private Sub Parameter(ByVal strCommand As String, ByVal strValue As String)
        Select Case strCommand
            Case "TIML"
                lngTimeLimit = CLng(Val(strValue))
            Case "SMOO"
                Smoothing = strValue
            Case "SAMR"
                SampleRate = strValue
            Case "PARC"
                ' The memory check reads back a single digit: 0 = memory good.
                Later(2000, "0;" & vbLf)
            Case "STYP"
                strSelection = strValue.ToUpper
        End Select
    End Sub

    ''' <summary>Sets the outputs to a pattern (8 characters, or 16 with the TTLe outputs) and records the change.</summary>
    Private Sub SetOutputs(ByVal strPattern As String, ByVal lngTime As Long?)
        Dim blnOld() As Boolean = CType(blnOutputs.Clone, Boolean())
        Run.Apply(blnOutputs, strPattern, Run.ApplyMode.Exact)
        If Not blnOld.SequenceEqual(blnOutputs) Then Log("OUT " & If(lngTime.HasValue, lngTime.Value.ToString, "-") & " " & Run.StateText(blnOutputs))
    End Sub

    Private Function ReadStimuli() As List(Of Run.Change)
        Dim lstChanges As New List(Of Run.Change)
        If String.IsNullOrEmpty(strStimulusFile) OrElse Not File.Exists(strStimulusFile) Then Return lstChanges
        For Each strLine As String In File.ReadAllLines(strStimulusFile)
            Dim strFields() As String = strLine.Split("#"c)(0).Split({" "c, vbTab}, StringSplitOptions.RemoveEmptyEntries)
            If strFields.Length < 3 Then Continue For
            Dim intLine As Integer = Array.FindIndex(LineNames, Function(n) String.Equals(n, strFields(1), StringComparison.OrdinalIgnoreCase))
            If intLine < 0 AndAlso IsNumeric(strFields(1)) Then intLine = CInt(strFields(1)) - 1
            If intLine < 0 OrElse intLine > 35 Then Continue For
            lstChanges.Add(New Run.Change With {.Time = CLng(strFields(0)), .Line = intLine, .Value = strFields(2) = "1"})
        Next
        Return lstChanges.OrderBy(Function(c) c.Time).ToList
    End Function

    ''' <summary>Sends replies that are due and carries the run on; a run that ended uploads what it recorded.</summary>
    Friend Sub Tick()
        Dim lngNow As Long = objClock.ElapsedMilliseconds
        For Each objReply As KeyValuePair(Of Long, String) In lstReplies.Where(Function(r) r.Key <= lngNow).ToList
            lstReplies.Remove(objReply)
            Send(objReply.Value)
        Next
        If objRun Is Nothing Then Return
        Dim lngElapsed As Long = (lngNow - objRun.Started) * 1000
        While objRun.NextOutput < objRun.Outputs.Count AndAlso objRun.Outputs(objRun.NextOutput).Key <= lngElapsed
            Dim objOut As KeyValuePair(Of Long, String) = objRun.Outputs(objRun.NextOutput)
            Log("OUT " & objOut.Key & " " & objOut.Value)
            objRun.NextOutput += 1
        End While
        ' The upload follows a second after the run ends, once the program has counted the run time out.
        If objRun.EndTime >= 0 AndAlso lngElapsed >= objRun.EndTime + 1000000 Then
            Dim objEnded As Run = objRun
            objRun = Nothing
            Log("UPLOAD " & objEnded.Kind & " " & objEnded.Records.Count & " records")
            If objEnded.Kind = "RUSR" OrElse objEnded.Kind = "RUSE" Then
                ' Response echo reads one frame a delivery: its count is the number of responses.
                Dim strLines() As String = {"HELO;", "SDAT;", objEnded.Responses & ";", objEnded.EndTime & ";", objEnded.EndTime & ";", "EDAT;"}
                For i As Integer = 0 To strLines.Length - 1
                    Later(50 * i, strLines(i) & vbLf)
                Next
            Else
                Send(objEnded.Upload())
            End If
        End If
    End Sub

End Class
