' When the scope form loads, it sizes two statistics columns and gives all twenty waveform plots
' one shared history capacity. It then sets an initial 300000-point view starting at index 1 and
' recomputes the page count from those settings.
Partial Public Class frmScope
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles MyBase.Load, so it runs before the form is first shown.
    ''' </summary>
    Private Sub frmScope_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Assumes lstRTLStatistics already has at least two columns.
        lstRTLStatistics.Columns(0).Width = 90
        lstRTLStatistics.Columns(1).Width = 80
        'Initialize the channel history size capacity
        waveformPlot1.HistoryCapacity = lngGraphHistoryCapacity
        waveformPlot2.HistoryCapacity = lngGraphHistoryCapacity
        waveformPlot3.HistoryCapacity = lngGraphHistoryCapacity
        waveformPlot4.HistoryCapacity = lngGraphHistoryCapacity
        waveformPlot5.HistoryCapacity = lngGraphHistoryCapacity
        waveformPlot6.HistoryCapacity = lngGraphHistoryCapacity
        waveformPlot7.HistoryCapacity = lngGraphHistoryCapacity
        waveformPlot8.HistoryCapacity = lngGraphHistoryCapacity
        waveformPlot9.HistoryCapacity = lngGraphHistoryCapacity
        waveformPlot10.HistoryCapacity = lngGraphHistoryCapacity
        'Initialize the channel history size capacity
        waveformPlot11.HistoryCapacity = lngGraphHistoryCapacity
        waveformPlot12.HistoryCapacity = lngGraphHistoryCapacity
        waveformPlot13.HistoryCapacity = lngGraphHistoryCapacity
        waveformPlot14.HistoryCapacity = lngGraphHistoryCapacity
        waveformPlot15.HistoryCapacity = lngGraphHistoryCapacity
        waveformPlot16.HistoryCapacity = lngGraphHistoryCapacity
        waveformPlot17.HistoryCapacity = lngGraphHistoryCapacity
        waveformPlot18.HistoryCapacity = lngGraphHistoryCapacity
        waveformPlot19.HistoryCapacity = lngGraphHistoryCapacity
        waveformPlot20.HistoryCapacity = lngGraphHistoryCapacity

        ' Block size, data length and stop time all equal 300000, so the first view spans indices
        ' 1 through 300000 in steps of 1.
        intBlockSize = 300000
        intStartDataIndex = 1
        intLengthOfData = 300000
        intStartXOriginAt = 1
        intIncrementXAxisBy = 1
        intStartTime = 1
        intStopTime = 300000
        ' Runs after the view settings above are assigned.
        CalcNoOfPagesAtCurrentView()
    End Sub

End Class
