' Holds the designer-generated half of an options dialog form. It declares the form's controls as
' fields: tab pages with hour, minute and second NumericUpDown boxes, a DataGridView, check boxes,
' radio buttons, twenty combo boxes, several buttons and a SerialPort component. It also declares
' four private state fields. The constructor calls InitializeComponent, and Dispose releases the
' component container before handing off to the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmOptions
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The disposing flag is True only for an explicit Dispose call, not for finalization,
            ' so managed components are touched only then. The Nothing check covers a form whose
            ' container was never created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Placing this in Finally makes the base Form release its own resources even if
            ' disposing the container throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods declared with Handles clauses receive this control's events.
    ''' Assigning a new object to the field moves those subscriptions to it, and Friend exposes each
    ''' control to other code in the same assembly.
    ''' </summary>
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    ''' <summary>
    ''' The SerialPort is declared WithEvents like the visual controls, so any Handles clause on it
    ''' is wired the same way.
    ''' </summary>
    Friend WithEvents comPort As System.IO.Ports.SerialPort
    Friend WithEvents DSCAR As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' NumericUpDown.Value is a Decimal, so code storing it into an Integer needs an explicit or
    ''' implicit conversion, which rounds fractional values.
    ''' </summary>
    Friend WithEvents numDSCARRunTimeInSecs As System.Windows.Forms.NumericUpDown
    Friend WithEvents cmdApplyDSCAR As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents numDSCARSecs As System.Windows.Forms.NumericUpDown
    Friend WithEvents numDSCARMins As System.Windows.Forms.NumericUpDown
    Friend WithEvents numDSCARHours As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents DSC As System.Windows.Forms.TabPage
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents numDSCRunTimeInSecs As System.Windows.Forms.NumericUpDown
    Friend WithEvents cmdApplyDSC As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents numDSCSecs As System.Windows.Forms.NumericUpDown
    Friend WithEvents numDSCMins As System.Windows.Forms.NumericUpDown
    Friend WithEvents numDSCHours As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents LineLabels As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' DataGridView cells hold Object values, so text read from them may be Nothing for a cell that
    ''' was never filled.
    ''' </summary>
    Friend WithEvents sprLineLabels As System.Windows.Forms.DataGridView
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents BBTK As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents chkMic2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkMic1 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cboComPort As System.Windows.Forms.ComboBox
    Friend WithEvents cmdCheck As System.Windows.Forms.Button
    Friend WithEvents rtbReceived As System.Windows.Forms.RichTextBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents chkOpto4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOpto3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOpto2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkOpto1 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtSampleRate As System.Windows.Forms.TextBox
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents cmdSetSampleRate As System.Windows.Forms.Button
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents cmdApply As System.Windows.Forms.Button
    Friend WithEvents tabOptions As System.Windows.Forms.TabControl
    Friend WithEvents Lines As System.Windows.Forms.TabPage
    Friend WithEvents Label14 As System.Windows.Forms.Label
    ''' <summary>
    ''' These twenty combo boxes, numbered 0 to 19, are separate fields rather than an array, so any
    ''' code that addresses them by number must map each index to its field itself.
    ''' </summary>
    Friend WithEvents cboCustomDiv0 As System.Windows.Forms.ComboBox
    Friend WithEvents cboCustomDiv1 As System.Windows.Forms.ComboBox
    Friend WithEvents cboCustomDiv2 As System.Windows.Forms.ComboBox
    Friend WithEvents cboCustomDiv3 As System.Windows.Forms.ComboBox
    Friend WithEvents cboCustomDiv4 As System.Windows.Forms.ComboBox
    Friend WithEvents cboCustomDiv5 As System.Windows.Forms.ComboBox
    Friend WithEvents cboCustomDiv6 As System.Windows.Forms.ComboBox
    Friend WithEvents cboCustomDiv7 As System.Windows.Forms.ComboBox
    Friend WithEvents cboCustomDiv8 As System.Windows.Forms.ComboBox
    Friend WithEvents cboCustomDiv9 As System.Windows.Forms.ComboBox
    Friend WithEvents cboCustomDiv10 As System.Windows.Forms.ComboBox
    Friend WithEvents cboCustomDiv11 As System.Windows.Forms.ComboBox
    Friend WithEvents cboCustomDiv12 As System.Windows.Forms.ComboBox
    Friend WithEvents cboCustomDiv13 As System.Windows.Forms.ComboBox
    Friend WithEvents cboCustomDiv14 As System.Windows.Forms.ComboBox
    Friend WithEvents cboCustomDiv15 As System.Windows.Forms.ComboBox
    Friend WithEvents cboCustomDiv16 As System.Windows.Forms.ComboBox
    Friend WithEvents cboCustomDiv17 As System.Windows.Forms.ComboBox
    Friend WithEvents cboCustomDiv18 As System.Windows.Forms.ComboBox
    Friend WithEvents cboCustomDiv19 As System.Windows.Forms.ComboBox
    Friend WithEvents cmdLineApply As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents cboStartupMode As System.Windows.Forms.ComboBox
    Friend WithEvents cmdBBTK As System.Windows.Forms.Button
    Friend WithEvents lblCOMPortSpeed As System.Windows.Forms.Label
    Friend WithEvents cmdRescan As System.Windows.Forms.Button

    ''' <summary>
    ''' Class-level Dim is Private. This String starts as Nothing, so calling a member such as
    ''' Length on it before assignment throws NullReferenceException, while the &amp; operator
    ''' treats Nothing as an empty string.
    ''' </summary>
    Dim strBuffer As String
    ''' <summary>
    ''' Starts at 0, and Integer arithmetic on it throws OverflowException above 2147483647 under
    ''' VB's default checked arithmetic.
    ''' </summary>
    Dim intBytesReceived As Integer

    ''' <summary>
    ''' Starts as False until code on this form sets it.
    ''' </summary>
    Dim booLineComboBoxesShown As Boolean

    ''' <summary>
    ''' Like strBuffer, this String is Nothing until assigned, so string comparisons against it use
    ''' VB's rule that Nothing equals an empty string under the = operator.
    ''' </summary>
    Dim strStatupComparisionMode As String

    ''' <summary>
    ''' InitializeComponent runs first so that every control field is assigned before any other
    ''' constructor or event code reads it; without it the WithEvents fields stay Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
