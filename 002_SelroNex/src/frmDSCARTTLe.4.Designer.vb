Partial Class frmDSCARTTLe
    Inherits System.Windows.Forms.Form

    Friend WithEvents ledASC1 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledASC3 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledASC4 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledAud1 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledAud2 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents chkIndividualLine As System.Windows.Forms.CheckBox
    Friend WithEvents sprDSCAR As System.Windows.Forms.DataGridView
    Friend WithEvents cmdAbort As System.Windows.Forms.Button
    Friend WithEvents tmrDone As System.Windows.Forms.Timer
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents ledTTLe1A As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLe2A As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLe3A As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLe4A As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLe5A As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLe6A As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLe7A As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLe8A As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLe8B As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLe7B As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLe6B As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLe5B As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLe4B As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLe3B As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLe2B As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLe1B As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLe8C As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLe7C As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLe6C As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLe5C As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLe4C As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLe3C As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLe2C As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLe1C As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLeOut8 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLeOut7 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLeOut6 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLeOut5 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLeOut1 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLeOut4 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLeOut2 As NationalInstruments.UI.WindowsForms.Led
End Class
