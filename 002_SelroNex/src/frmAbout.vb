Public Class frmAbout

    ''' <summary>
    ''' Shows the program version (intPCDate) and the licensee read from the settings.
    ''' </summary>
    Private Sub frmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblVersion.Text = "Version " & intPCDate
        lblLicensee.Text = "Licensed to:" & vbCrLf & strJALROTECUser & vbCrLf & strJALROTECOrg & vbCrLf & "Serial: " & strJALROTECSerial
    End Sub
End Class
