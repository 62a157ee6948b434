' Turns a text reply from the RK device into a latency calibration. The reply is stripped of its
' protocol markers and header lines, and the rest is left in strBuffer for the raw-data, analysis
' and scope forms. The analysis form's line-by-line sheet is then copied, one trial per row, into
' the sprAnalysis grid, and column differences give reaction time and latency. Several columns get
' a mean and sample SD in the grid's top rows. When intSetAsTries is 0, these averages also set
' the corrected RT and duration labels. Option Strict Off lets the grid's Object cell values be
' added and subtracted directly as numbers.
Option Strict Off
Option Explicit On

Partial Public Class frmRKACalibration
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Does nothing when rtbReceived is empty. Otherwise it clears rtbReceived at the end, so each
    ''' reply is processed once. The grid is filled only when the analysis sheet has more than five
    ''' rows, since RowCount - 3 must exceed 2.
    ''' </summary>
    Private Sub CalculateRKALatency()

        Dim SDAT_Pos As Integer

        If rtbReceived.Text <> "" Then

            strBuffer = rtbReceived.Text

            ' The named markers must be removed before the bare semicolons, because stripping ";"
            ' first would leave HELO, SDAT and EDAT in the text.
            strBuffer = strBuffer.Replace("HELO;", "")
            strBuffer = strBuffer.Replace("SDAT;", "")
            strBuffer = strBuffer.Replace("EDAT;", "")
            strBuffer = strBuffer.Replace(";", "")
            strBuffer = Trim(strBuffer)

            'Delete first two characters (frame no) of message
            strBuffer = Strings.Right(strBuffer, Len(strBuffer) - 2)

            'Delete last line return
            strBuffer = Strings.Left(strBuffer, Len(strBuffer) - 1)

            'This variable will be used to ID location within entire response from RK
            SDAT_Pos = InStr(strBuffer, vbLf)

            'Variables for analysis of RK response
            Dim noOfDAQAcquisitionsOnThisTrial As Integer
            Dim strTest As String

            Dim strFrameNo As Integer
            Dim strTrialTime As Integer

            ' Mid from position 1 for SDAT_Pos characters takes the frame number line including
            ' its line feed.
            strFrameNo = CInt(Mid(strBuffer, 1, SDAT_Pos))

            'Get the SDAT datasets. Form is hh:mm;ms\r
            SDAT_Pos = InStr(SDAT_Pos, strBuffer, vbLf)

            ' Searching again from SDAT_Pos finds the same first line feed, so SDAT_Pos is
            ' unchanged. strTrialTime is the position of the second line feed, and keeping only
            ' what follows it drops the frame number and trial time lines.
            strTrialTime = InStr(SDAT_Pos + 1, strBuffer, vbLf)
            strBuffer = Mid(strBuffer, strTrialTime + 1, Len(strBuffer))

            ' This search runs on the already shortened buffer but still starts from the old
            ' SDAT_Pos + 1, and the text after the line feed it finds is kept.
            noOfDAQAcquisitionsOnThisTrial = InStr(SDAT_Pos + 1, strBuffer, vbLf)
            strBuffer = Mid(strBuffer, noOfDAQAcquisitionsOnThisTrial + 1, Len(strBuffer))


            ' The remaining data lines get CR LF endings, and strBuffer keeps this text while the
            ' calls below to the other forms run.
            strBuffer = strBuffer.Replace(vbLf, vbCrLf)

            ' The count is reset before the load, analyze, optical correction and plot calls,
            ' which run in that order before the line-by-line sheet is read below.
            intTotalNoOfAnalysisLines = 0

            'Load raw data
            frmRawData.Load_Raw_Data_From_Text()

            frmAnalysis.Analyze()

            frmAnalysis.OptoCorrection()

            frmScopeNEW.ScopePlot()


            Dim row As Integer
            Dim column As Integer

            Dim Trial_Pos As Integer
            ' The loops below run Trial_Pos from 0 to this value inclusive. For example, RowCount
            ' 8 gives 5, so there are six passes reading sheet rows 0 to 5.
            Dim DAQ_Acquisitions As Integer = frmAnalysis.fpLineByLine.Sheets(0).RowCount - 3


            'Get Output data on DAQ
            'Load in first set to see how many Reps
            If DAQ_Acquisitions > 2 Then

                Dim newRow As Integer
                Dim dblValue As Double
                Dim dblCalcNew As Double
                Dim dblCalcOld As Double
                Dim dblCalcTotal As Double
                Dim dblCalcAverage As Double
                Dim dblCalcSD As Double
                Dim dblCalcProduct As Double

                'Add rows
                sprAnalysis.Rows.Add("", "", "", "", "", "", "", "", "")
                ' Grid rows 0 to 2 are reserved: row 0 takes means, row 1 takes SDs and row 2
                ' stays blank. This is why every per-trial cell below is addressed at Trial_Pos +
                ' 3.
                sprAnalysis.Rows.Add("", "", "", "", "", "", "", "", "")
                sprAnalysis.Rows.Add("", "", "", "", "", "", "", "", "")

                'Name DAQ triggers as output
                'Name RK reports as input
                newRow = 0


                'Find out how many DAQ trigger onsets were recorded within this RK trial
                row = intTriggerOnsetCol
                ' Here row holds the index passed as the second argument of the sheet's Cells.
                ' column is the sprAnalysis column, and the grid indexer takes the column first
                ' and the row second.
                column = 0
                For Trial_Pos = 0 To DAQ_Acquisitions


                    'Parse the analysis sheet for data
                    'Trigger data
                    strTest = ""
                    strTest = frmAnalysis.fpLineByLine.Sheets(0).Cells(Trial_Pos, row).Value

                    ' Only non-empty trigger cells are counted in newRow and appended as grid rows
                    ' from index 3, in the order found. newRow is the divisor for every mean
                    ' below, and newRow - 1 is the divisor for every SD.
                    If (strTest <> "") Then
                        newRow = newRow + 1

                        dblValue = CDbl(frmAnalysis.fpLineByLine.Sheets(0).Cells(Trial_Pos, row).Value)

                        'Transfer data to array
                        'Hard code in RT and Duration ** THIS IS A LIMITATION - ASSUMES ONE RT AND ONE DURATION
                        sprAnalysis.Rows.Add(FormatNumber(dblValue, 2), "", "", "", "", "", "", "", "")
                    End If


                Next Trial_Pos

                'Now get the RK trigger data
                row = intOutputOnsetCol
                column = 1
                For Trial_Pos = 0 To DAQ_Acquisitions


                    'Get the RK trigger onsets that occured on this DAQ acq
                    dblValue = CDbl(frmAnalysis.fpLineByLine.Sheets(0).Cells(Trial_Pos, row).Value)
                    ' This and the later columns are written straight to grid row Trial_Pos + 3,
                    ' which relies on the trigger loop having appended a row at that index.
                    sprAnalysis(column, Trial_Pos + 3).Value = FormatNumber(dblValue, 2)

                Next Trial_Pos

                'Calculate RK reaction times
                column = 2
                For Trial_Pos = 0 To DAQ_Acquisitions

                    'Calculate the RT as between DAQ stim and RK receipt

                    dblCalcNew = CDbl(sprAnalysis(1, Trial_Pos + 3).Value)

                    dblCalcOld = CDbl(sprAnalysis(0, Trial_Pos + 3).Value)

                    ' RT is the output onset minus the trigger onset; for example, 112.40 - 12.40
                    ' gives 100.00.
                    dblCalcTotal = dblCalcNew - dblCalcOld

                    sprAnalysis(column, Trial_Pos + 3).Value = FormatNumber(dblCalcTotal, 2)

                Next Trial_Pos

                'Now get the RK override data
                row = intOutputOnsetCol + 2
                ' Column 3 takes the sheet column two to the right of the output onset column.
                column = 3
                For Trial_Pos = 0 To DAQ_Acquisitions

                    dblValue = CDbl(frmAnalysis.fpLineByLine.Sheets(0).Cells(Trial_Pos, row).Value)
                    sprAnalysis(column, Trial_Pos + 3).Value = FormatNumber(dblValue, 2)

                Next Trial_Pos


                'Now get the DCU trigger onset data
                row = 27
                ' Sheet columns 27, 28 and 29 fill grid columns 4, 5 and 7, leaving column 6 free
                ' for the latency computed next.
                column = 4
                For Trial_Pos = 0 To DAQ_Acquisitions

                    dblValue = CDbl(frmAnalysis.fpLineByLine.Sheets(0).Cells(Trial_Pos, row).Value)
                    sprAnalysis(column, Trial_Pos + 3).Value = FormatNumber(dblValue, 2)

                Next Trial_Pos


                'Now get the DCU output onset values
                row = 28
                column = 5
                For Trial_Pos = 0 To DAQ_Acquisitions

                    dblValue = CDbl(frmAnalysis.fpLineByLine.Sheets(0).Cells(Trial_Pos, row).Value)
                    sprAnalysis(column, Trial_Pos + 3).Value = FormatNumber(dblValue, 2)

                Next Trial_Pos


                'Now get the DAQ onset values
                row = 29
                column = 7
                For Trial_Pos = 0 To DAQ_Acquisitions

                    dblValue = CDbl(frmAnalysis.fpLineByLine.Sheets(0).Cells(Trial_Pos, row).Value)
                    sprAnalysis(column, Trial_Pos + 3).Value = FormatNumber(dblValue, 2)

                Next Trial_Pos

                'Now calculate the latency
                For Trial_Pos = 0 To DAQ_Acquisitions

                    'Calculate the duration from RK timer trigger to acknowledgement report
                    dblCalcNew = CDbl(sprAnalysis(4, Trial_Pos + 3).Value)

                    dblCalcOld = CDbl(sprAnalysis(0, Trial_Pos + 3).Value)

                    ' Latency in column 6 is column 4 minus column 0; for example, 130.50 - 12.40
                    ' gives 118.10.
                    dblCalcTotal = dblCalcNew - dblCalcOld

                    sprAnalysis(6, Trial_Pos + 3).Value = FormatNumber(dblCalcTotal, 2)

                Next Trial_Pos

                'Transfer Means and SDs
                'Transfer titles for means and SD
                sprAnalysis(1, 0).Value = "Mean"
                ' These titles sit in columns 1 and 5, beside the mean and SD values written to
                ' columns 2 and 3 and to columns 6 and 7.
                sprAnalysis(1, 1).Value = "SD"

                sprAnalysis(5, 0).Value = "Mean"
                sprAnalysis(5, 1).Value = "SD"

                'Show stim trial number
                For Trial_Pos = 0 To DAQ_Acquisitions

                    With sprAnalysis

                        ' Row headers number trials from 1, so grid row 3 shows 1.
                        .Rows(Trial_Pos + 3).HeaderCell.Value = "" & CStr(Trial_Pos + 1)
                    End With
                Next Trial_Pos


                dblCalcTotal = 0
                dblCalcAverage = 0

                'Mean RT  
                Dim noOfTriggers As Integer

                noOfTriggers = Convert.ToInt32(numTrials.Value)
                For Trial_Pos = 0 To DAQ_Acquisitions

                    dblCalcTotal = dblCalcTotal + sprAnalysis(2, Trial_Pos + 3).Value

                Next Trial_Pos

                ' The mean is the sum over all passes divided by newRow. If newRow is 0, Double
                ' division gives Infinity or NaN rather than throwing.
                dblCalcAverage = dblCalcTotal / newRow
                sprAnalysis(2, 0).Value = FormatNumber(dblCalcAverage, 2)

                'Calculate SD
                dblCalcTotal = 0
                dblCalcSD = 0
                dblCalcProduct = 0
                noOfTriggers = Convert.ToInt32(numTrials.Value)
                For Trial_Pos = 0 To DAQ_Acquisitions

                    dblCalcTotal = dblCalcTotal + ((((sprAnalysis(2, Trial_Pos + 3).Value - dblCalcAverage))) * ((sprAnalysis(2, Trial_Pos + 3).Value - dblCalcAverage)))


                Next Trial_Pos

                ' The sample SD sums the squared deviations, divides by newRow - 1 and takes the
                ' square root. For example, 99, 100 and 101 with mean 100 give 2 / 2 = 1, so SD
                ' 1.00. If newRow is 1, the divisor is 0.
                dblCalcProduct = dblCalcTotal / (newRow - 1)
                dblCalcSD = Math.Sqrt(dblCalcProduct)
                sprAnalysis(2, 1).Value = FormatNumber(dblCalcSD, 2)

                'Mean Duration
                dblCalcTotal = 0
                dblCalcAverage = 0

                noOfTriggers = Convert.ToInt32(numTrials.Value)
                For Trial_Pos = 0 To DAQ_Acquisitions

                    dblCalcTotal = dblCalcTotal + sprAnalysis(3, Trial_Pos + 3).Value

                Next Trial_Pos

                dblCalcAverage = dblCalcTotal / newRow
                sprAnalysis(3, 0).Value = FormatNumber(dblCalcAverage, 2)

                'Calculate SD
                dblCalcTotal = 0
                dblCalcSD = 0
                dblCalcProduct = 0
                noOfTriggers = Convert.ToInt32(numTrials.Value)
                For Trial_Pos = 0 To DAQ_Acquisitions

                    dblCalcTotal = dblCalcTotal + ((((sprAnalysis(3, Trial_Pos + 3).Value - dblCalcAverage))) * ((sprAnalysis(3, Trial_Pos + 3).Value - dblCalcAverage)))


                Next Trial_Pos

                dblCalcProduct = dblCalcTotal / (newRow - 1)
                dblCalcSD = Math.Sqrt(dblCalcProduct)
                sprAnalysis(3, 1).Value = FormatNumber(dblCalcSD, 2)


                'Latency
                dblCalcTotal = 0
                dblCalcAverage = 0

                noOfTriggers = Convert.ToInt32(numTrials.Value)
                For Trial_Pos = 0 To DAQ_Acquisitions

                    dblCalcTotal = dblCalcTotal + sprAnalysis(6, Trial_Pos + 3).Value

                Next Trial_Pos

                dblCalcAverage = dblCalcTotal / newRow
                sprAnalysis(6, 0).Value = FormatNumber(dblCalcAverage, 2)

                ' The labels and the retry button change only when intSetAsTries is 0, while the
                ' grid is filled either way.
                If intSetAsTries = 0 Then
                    ' The corrected RT mirrors the rounded mean about the requested RT, giving 2 ×
                    ' RT - round(mean). For example, RT 100 and mean 104.6 round to 105, giving
                    ' 100 - 5 = 95 mS, and the latency label shows 4.60 mS.
                    lblCorrectedRT.Text = CStr(Convert.ToDouble(numRT.Value) - (CDbl(FormatNumber(dblCalcAverage, 0)) - Convert.ToDouble(numRT.Value))) & " mS"
                    lblRKALatency.Text = FormatNumber(dblCalcAverage - Convert.ToDouble(numRT.Value), 2) & " mS"
                End If

                'Calculate SD
                dblCalcTotal = 0
                dblCalcSD = 0
                dblCalcProduct = 0
                noOfTriggers = Convert.ToInt32(numTrials.Value)
                For Trial_Pos = 0 To DAQ_Acquisitions

                    dblCalcTotal = dblCalcTotal + ((((sprAnalysis(6, Trial_Pos + 3).Value - dblCalcAverage))) * ((sprAnalysis(6, Trial_Pos + 3).Value - dblCalcAverage)))


                Next Trial_Pos

                dblCalcProduct = dblCalcTotal / (newRow - 1)
                dblCalcSD = Math.Sqrt(dblCalcProduct)
                sprAnalysis(6, 1).Value = FormatNumber(dblCalcSD, 2)

                'Duration Error
                dblCalcTotal = 0
                dblCalcAverage = 0

                noOfTriggers = Convert.ToInt32(numTrials.Value)
                For Trial_Pos = 0 To DAQ_Acquisitions

                    dblCalcTotal = dblCalcTotal + sprAnalysis(7, Trial_Pos + 3).Value

                Next Trial_Pos

                dblCalcAverage = dblCalcTotal / newRow
                sprAnalysis(7, 0).Value = FormatNumber(dblCalcAverage, 2)

                If intSetAsTries = 0 Then
                    ' The same mirroring is applied to the duration using the rounded column 7
                    ' mean. For example, duration 50 and mean 48.2 round to 48, giving 50 - (-2) =
                    ' 52 mS, and the error label shows -1.80 mS.
                    lblCorrectedDuration.Text = CStr(Convert.ToDouble(numDuration.Value) - (CDbl(FormatNumber(dblCalcAverage, 0)) - Convert.ToDouble(numDuration.Value))) & " mS"
                    lblRKADurationError.Text = FormatNumber(dblCalcAverage - Convert.ToDouble(numDuration.Value), 2) & " mS"
                End If

                'Calculate Duration SD
                dblCalcTotal = 0
                dblCalcSD = 0
                dblCalcProduct = 0
                noOfTriggers = Convert.ToInt32(numTrials.Value)
                For Trial_Pos = 0 To DAQ_Acquisitions

                    dblCalcTotal = dblCalcTotal + ((((sprAnalysis(7, Trial_Pos + 3).Value - dblCalcAverage))) * ((sprAnalysis(7, Trial_Pos + 3).Value - dblCalcAverage)))


                Next Trial_Pos

                dblCalcProduct = dblCalcTotal / (newRow - 1)
                dblCalcSD = Math.Sqrt(dblCalcProduct)
                sprAnalysis(7, 1).Value = FormatNumber(dblCalcSD, 2)

                If intSetAsTries = 0 Then
                    ' Enabling the retry button happens only after all means and SDs have been
                    ' written.
                    cmdTryAgain.Enabled = True
                End If

            End If


            ' The received text is cleared even when too few acquisitions were found, so a
            ' repeated call without new input returns at once.
            rtbReceived.Text = ""

        End If

    End Sub

End Class
