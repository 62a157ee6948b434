''' <summary>
''' Shows a two-column grid of twenty scope lines so the user can edit each line's description. On
''' load, column 0 gets each line's label from frmScopeNEW's y-axis custom divisions in reverse
''' division order, and column 1 gets the current description from shared variables. The BBTK button
''' fills column 1 with defaults by matching each label against the configured label table. Set
''' writes column 1 back to the shared variables by row index and closes, while Cancel closes
''' without writing. Load and Set must keep the same row order, because each row index stands for
''' one fixed description variable.
''' </summary>
Public Class frmLineLabels

    Private Sub frmLineLabels_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Close()
    End Sub

    Private Sub frmLineLabels_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Columns.Add takes the column name and then the header text, so this column is named
        ' "Default" but its header reads "BBTK".
        sprLineLabels.Columns.Add("Default", "BBTK")
        sprLineLabels.Columns.Add("Your Description", "Your Description")
        sprLineLabels.Columns(0).Width = 90
        sprLineLabels.Columns(1).Width = 450

        'populate default labels
        Dim intLine As Integer
        ' Rows go in from division 19 down to division 0, so row r shows division 19 - r.
        ' Concatenating with "" turns a Nothing label into an empty string.
        sprLineLabels.Rows.Add("" & frmScopeNEW.yAxis.CustomDivisions(19).Text, strRTLAudOut1Description)
        sprLineLabels.Rows.Add("" & frmScopeNEW.yAxis.CustomDivisions(18).Text, strRTLAudOut2Description)
        sprLineLabels.Rows.Add("" & frmScopeNEW.yAxis.CustomDivisions(17).Text, strRTLTTLOut1Description)
        sprLineLabels.Rows.Add("" & frmScopeNEW.yAxis.CustomDivisions(16).Text, strRTLTTLOut2Description)
        sprLineLabels.Rows.Add("" & frmScopeNEW.yAxis.CustomDivisions(15).Text, strRTLASC1Description)
        sprLineLabels.Rows.Add("" & frmScopeNEW.yAxis.CustomDivisions(14).Text, strRTLASC2Description)
        sprLineLabels.Rows.Add("" & frmScopeNEW.yAxis.CustomDivisions(13).Text, strRTLASC3Description)
        sprLineLabels.Rows.Add("" & frmScopeNEW.yAxis.CustomDivisions(12).Text, strRTLASC4Description)
        sprLineLabels.Rows.Add("" & frmScopeNEW.yAxis.CustomDivisions(11).Text, strRTLAudIn1Description)
        sprLineLabels.Rows.Add("" & frmScopeNEW.yAxis.CustomDivisions(10).Text, strRTLAudIn2Description)
        sprLineLabels.Rows.Add("" & frmScopeNEW.yAxis.CustomDivisions(9).Text, strRTLTTLIn1Description)
        sprLineLabels.Rows.Add("" & frmScopeNEW.yAxis.CustomDivisions(8).Text, strRTLTTLIn2Description)
        sprLineLabels.Rows.Add("" & frmScopeNEW.yAxis.CustomDivisions(7).Text, strRTLOpto1Description)
        sprLineLabels.Rows.Add("" & frmScopeNEW.yAxis.CustomDivisions(6).Text, strRTLOpto2Description)
        sprLineLabels.Rows.Add("" & frmScopeNEW.yAxis.CustomDivisions(5).Text, strRTLOpto3Description)
        sprLineLabels.Rows.Add("" & frmScopeNEW.yAxis.CustomDivisions(4).Text, strRTLOpto4Description)
        sprLineLabels.Rows.Add("" & frmScopeNEW.yAxis.CustomDivisions(3).Text, strRTLKeypad1Description)
        sprLineLabels.Rows.Add("" & frmScopeNEW.yAxis.CustomDivisions(2).Text, strRTLKeypad2Description)
        sprLineLabels.Rows.Add("" & frmScopeNEW.yAxis.CustomDivisions(1).Text, strRTLKeypad3Description)
        sprLineLabels.Rows.Add("" & frmScopeNEW.yAxis.CustomDivisions(0).Text, strRTLKeypad4Description)

        'set appearance of first column
        For intLine = 0 To 19
            ' This uses the same reversed mapping as the rows above: division intLine colours row
            ' 19 - intLine, so division 0 colours row 19, the Keypad4 row.
            sprLineLabels.Item(0, 19 - intLine).Style.ForeColor = frmScopeNEW.yAxis.CustomDivisions(intLine).LabelForeColor
            ' Making the labels read-only keeps column 0 equal to the division text, which the
            ' BBTK lookup matches against.
            sprLineLabels.Item(0, 19 - intLine).ReadOnly = True
        Next intLine

    End Sub

   
    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub cmdBBTK_Click(sender As Object, e As EventArgs) Handles cmdBBTK.Click
        Dim intLine As Integer
        Dim intString As Integer
        Dim strChannelLabel As String

        ' The default button is Cancel, so pressing Enter changes nothing. Only Yes goes on; No
        ' and Cancel both leave the grid as it is.
        If MessageBox.Show("Are you sure you want to load the default line desciptions?", "Label BBTK Input/Output Lines", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button3) = DialogResult.Yes Then
            For intLine = 0 To 19
                ' The label is read back from the grid instead of frmScopeNEW, so the rows' order
                ' is the one that counts here.
                strChannelLabel = CStr(sprLineLabels.Item(0, intLine).Value)
                For intString = 1 To 36
                    ' This scans entries 1 to 36 of the paired config arrays without stopping
                    ' early. If several entries match, the last one wins, and a row with no match
                    ' keeps its current description.
                    If strChannelLabel = strScopeLineLabelConfig(intString) Then
                        sprLineLabels.Item(1, intLine).Value = strScopeLineDescriptionConfig(intString)
                    End If
                Next intString
            Next intLine
        End If
    End Sub

    Private Sub cmdSet_Click(sender As Object, e As EventArgs) Handles cmdSet.Click
        ' Row indices follow the load order (row 0 AudOut1 through row 19 Keypad4). Reordering
        ' rows in one method without the other would swap descriptions between lines.
        strRTLAudOut1Description = CStr(sprLineLabels.Item(1, 0).Value)
        strRTLAudOut2Description = CStr(sprLineLabels.Item(1, 1).Value)
        strRTLTTLOut1Description = CStr(sprLineLabels.Item(1, 2).Value)
        strRTLTTLOut2Description = CStr(sprLineLabels.Item(1, 3).Value)
        strRTLASC1Description = CStr(sprLineLabels.Item(1, 4).Value)
        strRTLASC2Description = CStr(sprLineLabels.Item(1, 5).Value)
        strRTLASC3Description = CStr(sprLineLabels.Item(1, 6).Value)
        strRTLASC4Description = CStr(sprLineLabels.Item(1, 7).Value)
        strRTLAudIn1Description = CStr(sprLineLabels.Item(1, 8).Value)
        strRTLAudIn2Description = CStr(sprLineLabels.Item(1, 9).Value)
        strRTLTTLIn1Description = CStr(sprLineLabels.Item(1, 10).Value)
        strRTLTTLIn2Description = CStr(sprLineLabels.Item(1, 11).Value)
        strRTLOpto1Description = CStr(sprLineLabels.Item(1, 12).Value)
        strRTLOpto2Description = CStr(sprLineLabels.Item(1, 13).Value)
        strRTLOpto3Description = CStr(sprLineLabels.Item(1, 14).Value)
        strRTLOpto4Description = CStr(sprLineLabels.Item(1, 15).Value)
        strRTLKeypad1Description = CStr(sprLineLabels.Item(1, 16).Value)
        strRTLKeypad2Description = CStr(sprLineLabels.Item(1, 17).Value)
        strRTLKeypad3Description = CStr(sprLineLabels.Item(1, 18).Value)
        strRTLKeypad4Description = CStr(sprLineLabels.Item(1, 19).Value)
        ' The form closes only after all twenty variables are written. Cancel skips this block, so
        ' any grid edits are thrown away.
        Me.Close()
    End Sub

End Class
