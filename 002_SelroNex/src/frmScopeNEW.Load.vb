' Sizes the statistics list columns when the form loads, and turns a millisecond count into an
' "HH:MM:SS.mmm" string.
Partial Public Class frmScopeNEW
    Inherits System.Windows.Forms.Form

#Region "  Form Loading  "
    Private Sub frmScopeNEW_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        lstRTLStatistics.Columns(0).Width = 90
        lstRTLStatistics.Columns(1).Width = 80

    End Sub
#End Region

#Region " Millisec to HMS "
    Private Function mSecToHMS(ByVal millSec As Double) As String

        ts = TimeSpan.FromMilliseconds(millSec)

        ' Truncated TotalHours keeps counting past one day, so 90,000,000 ms gives 25, not 1.
        totHrs = CInt(Fix(ts.TotalHours))

        H = Format(Math.Abs(totHrs), "0#") & ":"

        M = Format(Math.Abs(ts.Minutes), "0#") & ":"

        S = Format(Math.Abs(ts.Seconds), "0#") & "."

        mS = Format(Math.Abs(ts.Milliseconds), "0##")

        ' For example, 3,723,045 ms joins to "01:02:03.045"; Abs drops any minus sign.
        HMSmS = H & M & S & mS

        mSecToHMS = HMSmS

    End Function
#End Region


End Class
