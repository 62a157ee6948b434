' Shared program state lives in this module's public fields, and its procedures fill, reset and
' use that state for the forms. LoadConfigSettings reads the executable's appSettings into the
' configuration fields, builds the 36-row scope line tables and sets frmMain's correction menu
' ticks. LoadConfigSettings_mJALROTEC rewrites the descriptions and the first 20 scope rows from
' other keys, and SaveConfigSettings writes one key back. Clear_Variables copies the configuration
' descriptions into the RTL fields, so it gives real text only after a loader has run.
' ReadSettingsFile fills strFileCache and intFileLineCount, which FileSectionData then searches;
' MainProgressBar steps frmMain's bar in fives, and TextPrint spreads a string over printed pages.
Imports System.Configuration
Imports System.Drawing.Printing

Module Module1

    Public strShortRTLFilename, strRTLFilename, strDSCARFilename As String
    Public strShortDSCARFilename As String
    Public strEGFilename, strShortEGFilename As String
    Public strDSCFilename, strShortDSCFilename As String
    Public strEGPTFilename, strShortEGPTFilename As String
    Public strDSREFilename, strshortDSREFilename As String
    Public strFileSection, strFileData, strCOMPort, strBaudRate As String
    Public strMessageTitle, strMessage As String
    Public strJALROTECMode, strStartupJALROTECMode, strInterfaceType, strLastIterfaceType, strLastFileJALROTECMode As String
    Public intPCDate, intConfigSTMAudioIn1, intConfigSTMAudioIn2, intConfigSTMAudioOut1, intConfigSTMAudioOut2 As Integer
    ''' <summary>
    ''' intARMDate starts at the same value that LoadConfigSettings later gives intPCDate.
    ''' </summary>
    Public intARMDate As Integer = 20160301
    Public intConfigSTMOpto1, intConfigSTMOpto2, intConfigSTMOpto3, intConfigSTMOpto4 As Integer
    Public intSTMAudioIn1, intSTMAudioIn2, intSTMAudioOut1, intSTMAudioOut2, intSTMOpto1, intSTMOpto2, intSTMOpto3, intSTMOpto4 As Integer
    Public intFileLineCount As Integer
    Public optDefaultDSCTimeLimit, optDefaultDSCARTimeLimit, intConfigOpto1RefreshBlock As Integer
    Public intConfigOpto2RefreshBlock, intConfigOpto3RefreshBlock, intConfigOpto4RefreshBlock As Integer
    Public strConfigKeypad4Description, strConfigKeypad3Description, strConfigKeypad2Description, strConfigKeypad1Description As String
    Public strConfigOpto4Description, strConfigOpto3Description, strConfigOpto2Description, strConfigOpto1Description As String
    Public strConfigTTLIn2Description, strConfigTTLIn1Description, strConfigAudIn2Description, strConfigAudIn1Description As String
    Public strConfigASC4Description, strConfigASC3Description, strConfigASC2Description, strConfigASC1Description As String
    Public strConfigTTLOut2Description, strConfigTTLOut1Description, strConfigAudOut2Description, strConfigAudOut1Description As String
    Public strSmoothingCorrectionPortValue As String
    ''' <summary>
    ''' These are declared As Object, so they hold boxed integers and any arithmetic on them is
    ''' resolved at run time.
    ''' </summary>
    Public intMaxEvents As Object = 200
    Public intEGMaxEvents As Object = 100
    Public booCursorMeasure, booGraphCursor As Boolean
    Public lngLastCaptureRuntime, lngLastSamplesTaken, lngLastEventsDetected, lngEventsLoaded As Long
    Public dblLastSoakRate As Double
    Public intTotalNoOfAnalysisLines, intRTLSTMAudioOut2, intRTLSTMAudioOut1, intRTLSTMAudioIn1, intRTLSTMAudioIn2, intRTLSTMOpto1 As Integer
    Public intRTLPCDate, intRTLARMDate, intRTLSTMOpto2, intRTLSTMOpto3, intRTLSTMOpto4 As Integer
    Public strRTLKeypad4Description, strRTLKeypad3Description, strRTLKeypad2Description, strRTLKeypad1Description As String
    Public strRTLOpto4Description, strRTLOpto3Description, strRTLOpto2Description, strRTLOpto1Description As String
    Public strRTLTTLIn2Description, strRTLTTLIn1Description, strRTLAudIn2Description, strRTLAudIn1Description As String
    Public strRTLASC4Description, strRTLASC3Description, strRTLASC2Description, strRTLASC1Description As String
    Public strRTLTTLOut2Description, strRTLTTLOut1Description, strRTLAudOut2Description, strRTLAudOut1Description As String
    ''' <summary>
    ''' strScopeLabelDefaults has 21 slots (0 to 20); both config loaders fill slots 0 to 19 from
    ''' keys numbered 1 to 20, so slot 20 is left alone.
    ''' </summary>
    Public strLineLabels(20), strScopeLabelDefaults(20), strLastCaptureDate, strLastCaptureTime As String
    ''' <summary>
    ''' These 37-slot tables are indexed by scope row 1 to 36, and neither loader writes slot 0.
    ''' </summary>
    Public strScopeLineINIConfig(36), strScopeLineLabelConfig(36), strScopeLineDescriptionConfig(36) As String
    ''' <summary>
    ''' Column onsets rise by three per scope row, that is (row - 1) * 3, so row 1 is 0, row 12 is
    ''' 33 and row 36 is 105.
    ''' </summary>
    Public intScopeLineSpreadsheetColOnset(36), intGraphDataSampleStart As Integer
    Public intAudioBlockingCorrection As Integer = 20
    Public intOptoBlockingCorrection As Integer = 20
    Public intDataPointCount, intGraphDataMax As Integer
    ''' <summary>
    ''' LoadConfigSettings replaces these -1 start values; a key missing from the file makes them 0
    ''' there.
    ''' </summary>
    Public intConfigAudio1Correction As Integer = -1
    Public intConfigAudio2Correction As Integer = -1
    Public intProgressPercentage As Integer
    Public intProgressPercentageLastVal As Integer = 0
    Public lngProgressValue, lngProgressOutOf As Long
    Public lngGraphHistoryCapacity As Long = 2000000
    Public intScopeViewMins As Integer = 5
    Public intScopePageViews As Integer = 1
    Public intMaxChangesPerScopeLine As Integer = 360000
    ''' <summary>
    ''' strFileCache has 1001 slots and ReadSettingsFile fills them from slot 1 with a trailing
    ''' Nothing, so a file of more than 999 lines runs past the end and throws
    ''' IndexOutOfRangeException.
    ''' </summary>
    Public strFileCache(1000) As String
    Public booAutomaticUpdateCheck As Boolean
    Public booFirstRun As Boolean = True
    Public booDataPresentOnLine As Boolean = True
    Public booRTLAudio1CorrectionOn, booRTLAudio2CorrectionOn As Boolean
    Public booRTLOpto1CorrectionOn, booRTLOpto2CorrectionOn, booRTLOpto3CorrectionOn, booRTLOpto4CorrectionOn As Boolean
    Public booAudio1CorrectionOn As Boolean = True
    Public booAudio2CorrectionOn As Boolean = True
    Public booOpto1CorrectionOn, booOpto2CorrectionOn, booOpto3CorrectionOn, booOpto4CorrectionOn As Boolean
    Public booShowEmptyLineOnScope As Boolean = True
    Public intLineCounter As Long
    Public intLineCounterTTLe As Long
    Public intDataPointCounter(36), intDataPointCounterPreview(36) As Integer
    Public lngTotalRunTime As Long
    Public strRawData(262200), strRawDataTTLe(262200), strBuffer As String
    Public dblXData(10000), dblYData(10000), dblYGraphData(10000) As Double
    Public booCOMPortOrJALROTECConnected As Boolean = False
    Public strGraphColumnHeader As String
    Public strVideoHelpURL, strBrowserHelpURL As String
    Public strJALROTECUser, strJALROTECOrg, strJALROTECSerial, strJALROTECUpdateServer As String
    Public ts As System.TimeSpan
    Public totHrs As Integer
    Public H, M, S, HMSmS, mS As String
    Public intMinScopeValue, intMaxScopeValue As Long

    ''' <summary>
    ''' Prints strText page after page: OnBeginPrint makes sure a font exists, and each OnPrintPage
    ''' call draws as much of the unprinted text as fits inside the margins and sets HasMorePages
    ''' until the whole string is done, with intCurrentChar carrying the position between pages.
    ''' </summary>
    Public Class TextPrint
        Inherits Printing.PrintDocument

        ''' <summary>
        ''' Stays Nothing until the Font property is set or OnBeginPrint supplies 12-point Times New
        ''' Roman.
        ''' </summary>
        Dim fntPrintFont As Font

        ''' <summary>
        ''' The print position starts at 0, so the first page begins with the first character of the
        ''' given text.
        ''' </summary>
        Public Sub New(ByVal Text As String)
            strText = Text
        End Sub

        Private strText As String
        ''' <summary>
        ''' Count of characters already printed; OnPrintPage advances it and sets it back to 0 after
        ''' the last page, so the same document can be printed again from the start.
        ''' </summary>
        Private intCurrentChar As Integer

        ''' <summary>
        ''' Setting Text during a print job does not reset intCurrentChar, so the next page carries
        ''' on from the old position inside the new string.
        ''' </summary>
        Public Property Text() As String
            Get
                Return strText
            End Get
            Set(ByVal Value As String)
                strText = Value
            End Set
        End Property

        ''' <summary>
        ''' Calling the base first keeps the BeginPrint event raised; the default font is set only
        ''' when none was given, so a font assigned before printing is kept.
        ''' </summary>
        Protected Overrides Sub OnBeginPrint(ByVal ev As System.Drawing.Printing.PrintEventArgs)
            MyBase.OnBeginPrint(ev)
            If fntPrintFont Is Nothing Then
                fntPrintFont = New Font("Times New Roman", 12)
            End If
        End Sub

        ''' <summary>
        ''' The same font serves both for measuring and for drawing in OnPrintPage, so both always
        ''' agree on how much text fits.
        ''' </summary>
        Public Property Font() As Font
            Get
                Return fntPrintFont
            End Get
            Set(ByVal Value As Font)
                fntPrintFont = Value
            End Set
        End Property

        ''' <summary>
        ''' One call per page: the printable rectangle is worked out, the remaining text is measured
        ''' and drawn into it, and HasMorePages tells the print controller whether to call again.
        ''' </summary>
        Protected Overrides Sub OnPrintPage(ByVal ev As System.Drawing.Printing.PrintPageEventArgs)
            MyBase.OnPrintPage(ev)

            Dim intLineCount As Integer
            Dim intPageLength As Integer
            Dim intPageWidth As Integer
            Dim intLeftMargin As Integer
            Dim intTopMargin As Integer
            Dim intFlipDimensions As Integer
            Dim intCharsFit As Integer
            Dim intLinesFit As Integer


            ' PaperSize and Margins are in hundredths of an inch, so a Letter sheet (850 by 1100)
            ' with margins of 100 on every side leaves an area 650 wide and 900 long.
            With DefaultPageSettings
                intPageLength = .PaperSize.Height - .Margins.Top - .Margins.Bottom
                intPageWidth = .PaperSize.Width - .Margins.Left - .Margins.Right
                intLeftMargin = .Margins.Left
                intTopMargin = .Margins.Top
            End With
            ' PaperSize keeps its portrait sizes in landscape, so width and length are swapped to
            ' match the turned page while the margins are used as given; in the example above the
            ' area becomes 900 wide and 650 long.
            If DefaultPageSettings.Landscape Then
                intFlipDimensions = intPageLength
                intPageLength = intPageWidth
                intPageWidth = intFlipDimensions
            End If
            intLinesFit = intPageLength / Font.Height


            ' The drawing rectangle starts at the top-left margin and has the same size that is
            ' passed to MeasureString, so the drawn text and the measured count cover the same
            ' characters.
            Dim rtfBound As New RectangleF(intLeftMargin, intTopMargin, intPageWidth, intPageLength)

            ' LineLimit keeps measuring and drawing to whole lines, so a line that would be cut
            ' off at the bottom is neither drawn nor counted in intCharsFit and starts the next
            ' page instead.
            Dim rtfFormat As New StringFormat(StringFormatFlags.LineLimit)
            ' Mid counts from 1, so the text for this page starts at position intCurrentChar + 1.
            ' MeasureString puts into intCharsFit how many characters of the remaining
            ' text fit the page area, and that count moves intCurrentChar on for the next page.
            ev.Graphics.MeasureString(Mid(strText, intCurrentChar + 1), Font, New SizeF(intPageWidth, intPageLength), rtfFormat, intCharsFit, intLineCount)
            ev.Graphics.DrawString(Mid(strText, intCurrentChar + 1), Font, Brushes.Black, rtfBound, rtfFormat)
            ' intCharsFit counts characters of the remaining text, so adding it moves the position
            ' to the first character not yet printed.
            intCurrentChar = intCurrentChar + intCharsFit

            ' Example: a 5000-character text with 2300 characters fitting per page prints pages
            ' ending at 2300, 4600 and 5000, and the third call finds 5000 is not below 5000 and
            ' ends the job; an empty text prints one blank page.
            If intCurrentChar < strText.Length Then
                ev.HasMorePages = True
            Else
                ev.HasMorePages = False
                intCurrentChar = 0
            End If
        End Sub

    End Class

    ''' <summary>
    ''' Finds the first cached line equal to strFileSection and leaves the line after it in
    ''' strFileData, so a cache holding "A", "B", "C" searched for "B" gives "C". Without a match
    ''' strFileData stays "". ReadSettingsFile must have filled the cache first, and the parameter
    ''' hides the module field of the same name, which is left unchanged.
    ''' </summary>
    Sub FileSectionData(ByVal strFileSection As String)
        strFileData = ""
        ' The search runs over slots 1 to intFileLineCount, which includes the trailing Nothing
        ' slot, so a match on the last real line puts Nothing into strFileData.
        For intLg = 1 To intFileLineCount
            If strFileCache(intLg) = strFileSection Then
                strFileData = strFileCache(intLg + 1)
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Each line goes into strFileCache from slot 1, and intFileLineCount ends one above the real
    ''' line count because the closing Nothing from ReadLine is stored too: a three-line file fills
    ''' slots 1 to 3, puts Nothing in slot 4 and leaves the count at 4, while an empty file leaves
    ''' Nothing in slot 1 and a count of 1.
    ''' </summary>
    Sub ReadSettingsFile(ByVal strFileName As String)
        'Loads the settings file into cache
        Dim objReader As New System.IO.StreamReader(strFileName)
        intFileLineCount = 0
        ' This local strBuffer hides the module field of the same name, which this method leaves
        ' unchanged.
        Dim strBuffer As String = objReader.ReadLine()
        intFileLineCount = intFileLineCount + 1
        strFileCache(intFileLineCount) = strBuffer
        Do While strBuffer IsNot Nothing
            strBuffer = objReader.ReadLine()
            intFileLineCount = intFileLineCount + 1
            strFileCache(intFileLineCount) = strBuffer
        Loop
        objReader.Close()
        objReader.Dispose()
    End Sub

    ''' <summary>
    ''' The parameters have no type, so they arrive as Object and the division is late-bound; they
    ''' also hide the module fields lngProgressValue and lngProgressOutOf, which stay unchanged.
    ''' </summary>
    Sub MainProgressBar(ByVal lngProgressValue, ByVal lngProgressOutOf)
        'Check there is no divide by zeros in this code
        If lngProgressValue <> 0 And lngProgressOutOf <> 0 Then

            'Calculate the percentage as an whole number
            intProgressPercentage = Int(lngProgressValue / lngProgressOutOf * 100)

            ' Example: 37 of 200 gives 18.5, Int makes it 18 and the bar goes to 20. The test is
            ' for a different value rather than a larger one, so a lower percentage also redraws,
            ' and a percentage above 100 is skipped. A zero value never gets this far.
            ' intProgressPercentageLastVal is not reset here, so a new run whose first percentage
            ' equals the last one from the previous run does nothing until the value changes.
            If intProgressPercentageLastVal <> intProgressPercentage And intProgressPercentage <= 100 Then
                'Only recalculate the progress bar value (and update screen) if it will increase the progress 
                'bar value. This is because the progress bar percentage is rounded up to multiples of five: e.g. 15%, 20%, 25% and does
                'not update on every percentage. Without this code every single percentage change will cause a screen refresh
                'even when the progress bar value is not changing. Check the progress bar is between 0% and 100%

                'Assign the percentage to the correct bar value. Each value is divisable by 5: e.g. 15%, 20%, 25%
                Select Case intProgressPercentage
                    ' Each band of five maps up to its top value, so a percentage that rounds down
                    ' to 0, such as 1 of 1000, still shows 5 on the bar.
                    Case 0 To 5
                        frmMain.prgProgressBar.Value = 5
                    Case 6 To 10
                        frmMain.prgProgressBar.Value = 10
                    Case 11 To 15
                        frmMain.prgProgressBar.Value = 15
                    Case 16 To 20
                        frmMain.prgProgressBar.Value = 20
                    Case 21 To 25
                        frmMain.prgProgressBar.Value = 25
                    Case 26 To 30
                        frmMain.prgProgressBar.Value = 30
                    Case 31 To 35
                        frmMain.prgProgressBar.Value = 35
                    Case 36 To 40
                        frmMain.prgProgressBar.Value = 40
                    Case 41 To 45
                        frmMain.prgProgressBar.Value = 45
                    Case 46 To 50
                        frmMain.prgProgressBar.Value = 50
                    Case 51 To 55
                        frmMain.prgProgressBar.Value = 55
                    Case 56 To 60
                        frmMain.prgProgressBar.Value = 60
                    Case 61 To 65
                        frmMain.prgProgressBar.Value = 65
                    Case 66 To 70
                        frmMain.prgProgressBar.Value = 70
                    Case 71 To 75
                        frmMain.prgProgressBar.Value = 75
                    Case 76 To 80
                        frmMain.prgProgressBar.Value = 80
                    Case 81 To 85
                        frmMain.prgProgressBar.Value = 85
                    Case 86 To 90
                        frmMain.prgProgressBar.Value = 90
                    Case 91 To 95
                        frmMain.prgProgressBar.Value = 95
                    Case 96 To 100
                        frmMain.prgProgressBar.Value = 100
                End Select

                'Save the new percentage for future reference. This is so the next time the code is run it 
                'checks it the progress bar value has increased, and if it has not it will not perform code 
                'and refresh the screen.
                intProgressPercentageLastVal = intProgressPercentage


                'Update the progress bar
                frmMain.prgProgressBar.Invalidate()
                ' DoEvents lets the form repaint during long work on the UI thread, and it can
                ' also run other queued event handlers before this method returns.
                Application.DoEvents()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Values go into the module fields by implicit conversion: a missing key gives Nothing, which
    ''' becomes 0 in an Integer field, and non-numeric text in a numeric setting throws
    ''' InvalidCastException. The plain fields are filled first, then the 36 scope rows, and
    ''' frmMain's menu ticks are set last from the same numbers.
    ''' </summary>
    Sub LoadConfigSettings()
        ' The values are read from the config file as it is now, so what Options saved in this run
        ' is read back (ConfigurationManager.AppSettings keeps what was read first where
        ' RefreshSection does nothing, as under Mono).
        Dim objAppSettings As New Specialized.NameValueCollection
        ' Copying into a NameValueCollection means a missing key later reads as Nothing, rather
        ' than giving no element to take a Value from.
        For Each objSetting As KeyValueConfigurationElement In ConfigurationManager.OpenExeConfiguration(ConfigurationUserLevel.None).AppSettings.Settings
            objAppSettings(objSetting.Key) = objSetting.Value
        Next
        'Set PC version
        intPCDate = 20160301

        'Load configuration
        strJALROTECUser = objAppSettings("JALROTECUser")
        strJALROTECOrg = objAppSettings("JALROTECOrg")
        strJALROTECSerial = objAppSettings("JALROTECSerial")
        strJALROTECUpdateServer = objAppSettings("JALROTECUpdateServer")
        ' StartupMode fills three fields at once, and strLastIterfaceType starts out equal to
        ' strInterfaceType.
        strJALROTECMode = objAppSettings("StartupMode")
        strStartupJALROTECMode = objAppSettings("StartupMode")
        strInterfaceType = objAppSettings("StartupMode")
        strLastIterfaceType = strInterfaceType
        strCOMPort = objAppSettings("JALROTECSerialPort")
        strBaudRate = objAppSettings("JALROTECBaudRate")
        ' These fields are Integers, so the time limits from the file are converted to whole
        ' numbers.
        optDefaultDSCTimeLimit = objAppSettings("DSCTimeLimit")
        optDefaultDSCARTimeLimit = objAppSettings("DSCARTimeLimit")
        intConfigSTMAudioIn1 = objAppSettings("STMAudioIn1")
        intConfigSTMAudioIn2 = objAppSettings("STMAudioIn2")
        intConfigSTMAudioOut1 = objAppSettings("STMAudioOut1")
        intConfigSTMAudioOut2 = objAppSettings("STMAudioOut2")
        intConfigSTMOpto1 = objAppSettings("STMOpto1")
        intConfigSTMOpto2 = objAppSettings("STMOpto2")
        intConfigSTMOpto3 = objAppSettings("STMOpto3")
        intConfigSTMOpto4 = objAppSettings("STMOpto4")
        intConfigOpto1RefreshBlock = objAppSettings("Opto1RefreshBlock")
        intConfigOpto2RefreshBlock = objAppSettings("Opto2RefreshBlock")
        intConfigOpto3RefreshBlock = objAppSettings("Opto3RefreshBlock")
        intConfigOpto4RefreshBlock = objAppSettings("Opto4RefreshBlock")
        intConfigAudio1Correction = objAppSettings("AudioIn1Smoothing")
        intConfigAudio2Correction = objAppSettings("AudioIn2Smoothing")
        ' Key ScopeLine1 lands in slot 0 and ScopeLine20 in slot 19.
        For i = 1 To 20
            strScopeLabelDefaults(i - 1) = objAppSettings("ScopeLine" & i)
        Next
        strConfigKeypad4Description = objAppSettings("Keypad4Description")
        strConfigKeypad3Description = objAppSettings("Keypad3Description")
        strConfigKeypad2Description = objAppSettings("Keypad2Description")
        strConfigKeypad1Description = objAppSettings("Keypad1Description")
        strConfigOpto4Description = objAppSettings("Opto4Description")
        strConfigOpto3Description = objAppSettings("Opto3Description")
        strConfigOpto2Description = objAppSettings("Opto2Description")
        strConfigOpto1Description = objAppSettings("Opto1Description")
        strConfigTTLIn2Description = objAppSettings("TTLIn2Description")
        strConfigTTLIn1Description = objAppSettings("TTLIn1Description")
        strConfigAudIn2Description = objAppSettings("AudIn2Description")
        strConfigAudIn1Description = objAppSettings("AudIn1Description")
        strConfigASC4Description = objAppSettings("ASC4Description")
        strConfigASC3Description = objAppSettings("ASC3Description")
        strConfigASC2Description = objAppSettings("ASC2Description")
        strConfigASC1Description = objAppSettings("ASC1Description")
        strConfigTTLOut2Description = objAppSettings("TTLOut2Description")
        strConfigTTLOut1Description = objAppSettings("TTLOut1Description")
        strConfigAudOut2Description = objAppSettings("AudOut2Description")
        strConfigAudOut1Description = objAppSettings("AudOut1Description")

        'Scope configuration settings
        strScopeLineINIConfig(1) = "[Keypad4Description]"
        strScopeLineLabelConfig(1) = "Keypad 4"
        strScopeLineDescriptionConfig(1) = objAppSettings("Keypad4Description")
        intScopeLineSpreadsheetColOnset(1) = 0

        strScopeLineINIConfig(2) = "[Keypad3Description]"
        strScopeLineLabelConfig(2) = "Keypad 3"
        strScopeLineDescriptionConfig(2) = objAppSettings("Keypad3Description")
        intScopeLineSpreadsheetColOnset(2) = 3

        strScopeLineINIConfig(3) = "[Keypad2Description]"
        strScopeLineLabelConfig(3) = "Keypad 2"
        strScopeLineDescriptionConfig(3) = objAppSettings("Keypad2Description")
        intScopeLineSpreadsheetColOnset(3) = 6

        strScopeLineINIConfig(4) = "[Keypad1Description]"
        strScopeLineLabelConfig(4) = "Keypad 1"
        strScopeLineDescriptionConfig(4) = objAppSettings("Keypad1Description")
        intScopeLineSpreadsheetColOnset(4) = 9

        strScopeLineINIConfig(5) = "[Opto4Description]"
        strScopeLineLabelConfig(5) = "Opto 4"
        strScopeLineDescriptionConfig(5) = objAppSettings("Opto4Description")
        intScopeLineSpreadsheetColOnset(5) = 12

        strScopeLineINIConfig(6) = "[Opto3Description]"
        strScopeLineLabelConfig(6) = "Opto 3"
        strScopeLineDescriptionConfig(6) = objAppSettings("Opto3Description")
        intScopeLineSpreadsheetColOnset(6) = 15

        strScopeLineINIConfig(7) = "[Opto2Description]"
        strScopeLineLabelConfig(7) = "Opto 2"
        strScopeLineDescriptionConfig(7) = objAppSettings("Opto2Description")
        intScopeLineSpreadsheetColOnset(7) = 18

        strScopeLineINIConfig(8) = "[Opto1Description]"
        strScopeLineLabelConfig(8) = "Opto 1"
        strScopeLineDescriptionConfig(8) = objAppSettings("Opto1Description")
        intScopeLineSpreadsheetColOnset(8) = 21

        strScopeLineINIConfig(9) = "[TTLIn2Description]"
        strScopeLineLabelConfig(9) = "TTL in 2"
        strScopeLineDescriptionConfig(9) = objAppSettings("TTLIn2Description")
        intScopeLineSpreadsheetColOnset(9) = 24

        strScopeLineINIConfig(10) = "[TTLIn1Description]"
        strScopeLineLabelConfig(10) = "TTL in 1"
        strScopeLineDescriptionConfig(10) = objAppSettings("TTLIn1Description")
        intScopeLineSpreadsheetColOnset(10) = 27

        strScopeLineINIConfig(11) = "[AudIn2Description]"
        strScopeLineLabelConfig(11) = "Mic 2"
        strScopeLineDescriptionConfig(11) = objAppSettings("AudIn2Description")
        intScopeLineSpreadsheetColOnset(11) = 30

        strScopeLineINIConfig(12) = "[AudIn1Description]"
        strScopeLineLabelConfig(12) = "Mic 1"
        strScopeLineDescriptionConfig(12) = objAppSettings("AudIn1Description")
        intScopeLineSpreadsheetColOnset(12) = 33

        strScopeLineINIConfig(13) = "[ASC4Description]"
        strScopeLineLabelConfig(13) = "Act close 4"
        strScopeLineDescriptionConfig(13) = objAppSettings("ASC4Description")
        intScopeLineSpreadsheetColOnset(13) = 36

        strScopeLineINIConfig(14) = "[ASC3Description]"
        strScopeLineLabelConfig(14) = "Act close 3"
        strScopeLineDescriptionConfig(14) = objAppSettings("ASC3Description")
        intScopeLineSpreadsheetColOnset(14) = 39

        strScopeLineINIConfig(15) = "[ASC2Description]"
        strScopeLineLabelConfig(15) = "Act close 2"
        strScopeLineDescriptionConfig(15) = objAppSettings("ASC2Description")
        intScopeLineSpreadsheetColOnset(15) = 42

        strScopeLineINIConfig(16) = "[ASC1Description]"
        strScopeLineLabelConfig(16) = "Act close 1"
        strScopeLineDescriptionConfig(16) = objAppSettings("ASC1Description")
        intScopeLineSpreadsheetColOnset(16) = 45

        strScopeLineINIConfig(17) = "[TTLOut2Description]"
        strScopeLineLabelConfig(17) = "TTL out 2"
        strScopeLineDescriptionConfig(17) = objAppSettings("TTLOut2Description")
        intScopeLineSpreadsheetColOnset(17) = 48

        strScopeLineINIConfig(18) = "[TTLOut1Description]"
        strScopeLineLabelConfig(18) = "TTL out 1"
        strScopeLineDescriptionConfig(18) = objAppSettings("TTLOut1Description")
        intScopeLineSpreadsheetColOnset(18) = 51

        strScopeLineINIConfig(19) = "[AudOut2Description]"
        strScopeLineLabelConfig(19) = "Sounder 2"
        strScopeLineDescriptionConfig(19) = objAppSettings("AudOut2Description")
        intScopeLineSpreadsheetColOnset(19) = 54

        strScopeLineINIConfig(20) = "[AudOut1Description]"
        strScopeLineLabelConfig(20) = "Sounder 1"
        strScopeLineDescriptionConfig(20) = objAppSettings("AudOut1Description")
        intScopeLineSpreadsheetColOnset(20) = 57

        ' Rows 21 to 36 read TTLe keys that have no description field of their own;
        ' LoadConfigSettings_mJALROTEC does not touch them, so they keep what is set here.
        strScopeLineINIConfig(21) = "[TTLeIn8Description]"
        strScopeLineLabelConfig(21) = "TTLe in 8"
        strScopeLineDescriptionConfig(21) = objAppSettings("TTLeIn8Description")
        intScopeLineSpreadsheetColOnset(21) = 60

        strScopeLineINIConfig(22) = "[TTLeIn7Description]"
        strScopeLineLabelConfig(22) = "TTLe in 7"
        strScopeLineDescriptionConfig(22) = objAppSettings("TTLeIn7Description")
        intScopeLineSpreadsheetColOnset(22) = 63

        strScopeLineINIConfig(23) = "[TTLeIn6Description]"
        strScopeLineLabelConfig(23) = "TTLe in 6"
        strScopeLineDescriptionConfig(23) = objAppSettings("TTLeIn6Description")
        intScopeLineSpreadsheetColOnset(23) = 66

        strScopeLineINIConfig(24) = "[TTLeIn5Description]"
        strScopeLineLabelConfig(24) = "TTLe in 5"
        strScopeLineDescriptionConfig(24) = objAppSettings("TTLeIn5Description")
        intScopeLineSpreadsheetColOnset(24) = 69

        strScopeLineINIConfig(25) = "[TTLeIn4Description]"
        strScopeLineLabelConfig(25) = "TTLe in 4"
        strScopeLineDescriptionConfig(25) = objAppSettings("TTLeIn4Description")
        intScopeLineSpreadsheetColOnset(25) = 72

        strScopeLineINIConfig(26) = "[TTLeIn3Description]"
        strScopeLineLabelConfig(26) = "TTLe in 3"
        strScopeLineDescriptionConfig(26) = objAppSettings("TTLeIn3Description")
        intScopeLineSpreadsheetColOnset(26) = 75

        strScopeLineINIConfig(27) = "[TTLeIn2Description]"
        strScopeLineLabelConfig(27) = "TTLe in 2"
        strScopeLineDescriptionConfig(27) = objAppSettings("TTLeIn2Description")
        intScopeLineSpreadsheetColOnset(27) = 78

        strScopeLineINIConfig(28) = "[TTLeIn1Description]"
        strScopeLineLabelConfig(28) = "TTLe in 1"
        strScopeLineDescriptionConfig(28) = objAppSettings("TTLeIn1Description")
        intScopeLineSpreadsheetColOnset(28) = 81

        strScopeLineINIConfig(29) = "[TTLeOut8Description]"
        strScopeLineLabelConfig(29) = "TTLe out 8"
        strScopeLineDescriptionConfig(29) = objAppSettings("TTLeOut8Description")
        intScopeLineSpreadsheetColOnset(29) = 84

        strScopeLineINIConfig(30) = "[TTLeOut7Description]"
        strScopeLineLabelConfig(30) = "TTLe out 7"
        strScopeLineDescriptionConfig(30) = objAppSettings("TTLeOut7Description")
        intScopeLineSpreadsheetColOnset(30) = 87

        strScopeLineINIConfig(31) = "[TTLeOut6Description]"
        strScopeLineLabelConfig(31) = "TTLe out 6"
        strScopeLineDescriptionConfig(31) = objAppSettings("TTLeOut6Description")
        intScopeLineSpreadsheetColOnset(31) = 90

        strScopeLineINIConfig(32) = "[TTLeOut5Description]"
        strScopeLineLabelConfig(32) = "TTLe out 5"
        strScopeLineDescriptionConfig(32) = objAppSettings("TTLeOut5Description")
        intScopeLineSpreadsheetColOnset(32) = 93

        strScopeLineINIConfig(33) = "[TTLeOut4Description]"
        strScopeLineLabelConfig(33) = "TTLe out 4"
        strScopeLineDescriptionConfig(33) = objAppSettings("TTLeOut4Description")
        intScopeLineSpreadsheetColOnset(33) = 96

        strScopeLineINIConfig(34) = "[TTLeOut3Description]"
        strScopeLineLabelConfig(34) = "TTLe out 3"
        strScopeLineDescriptionConfig(34) = objAppSettings("TTLeOut3Description")
        intScopeLineSpreadsheetColOnset(34) = 99

        strScopeLineINIConfig(35) = "[TTLeOut2Description]"
        strScopeLineLabelConfig(35) = "TTLe out 2"
        strScopeLineDescriptionConfig(35) = objAppSettings("TTLeOut2Description")
        intScopeLineSpreadsheetColOnset(35) = 102

        strScopeLineINIConfig(36) = "[TTLeOut1Description]"
        strScopeLineLabelConfig(36) = "TTLe out 1"
        strScopeLineDescriptionConfig(36) = objAppSettings("TTLeOut1Description")
        intScopeLineSpreadsheetColOnset(36) = 105


        ' Checked takes the Integer as a Boolean, so any non-zero value ticks the item, and 0 or a
        ' missing key clears it.
        frmMain.BlockOpto1ToolStripMenuItem.Checked = intConfigOpto1RefreshBlock
        frmMain.BlockOpto2ToolStripMenuItem.Checked = intConfigOpto2RefreshBlock
        frmMain.BlockOpto3ToolStripMenuItem.Checked = intConfigOpto3RefreshBlock
        frmMain.BlockOpto4ToolStripMenuItem.Checked = intConfigOpto4RefreshBlock

        ' The same conversion applies here: any non-zero setting turns the correction on.
        booOpto1CorrectionOn = intConfigOpto1RefreshBlock
        booOpto2CorrectionOn = intConfigOpto2RefreshBlock
        booOpto3CorrectionOn = intConfigOpto3RefreshBlock
        booOpto4CorrectionOn = intConfigOpto4RefreshBlock

        ' The all-optos item needs each value to be exactly 1, so with values 1, 1, 1 and 2 every
        ' single opto item is ticked but this one is not; it is also never cleared here, so a tick
        ' from an earlier call stays.
        If intConfigOpto1RefreshBlock = 1 And intConfigOpto2RefreshBlock = 1 And intConfigOpto3RefreshBlock = 1 And intConfigOpto4RefreshBlock = 1 Then
            frmMain.RefreshesBlockedOnAllOptosToolStripMenuItem.Checked = True
        End If


        ' The RTL flags start from the same settings as the working flags, so both sets match
        ' right after loading.
        booRTLOpto1CorrectionOn = intConfigOpto1RefreshBlock
        booRTLOpto2CorrectionOn = intConfigOpto2RefreshBlock
        booRTLOpto3CorrectionOn = intConfigOpto3RefreshBlock
        booRTLOpto4CorrectionOn = intConfigOpto4RefreshBlock

        ' These settings replace the -1 defaults, so a missing key makes them 0, unticks the item
        ' and turns the correction flags below off.
        frmMain.Mic1ToolStripMenuItem.Checked = intConfigAudio1Correction
        frmMain.Mic2ToolStripMenuItem.Checked = intConfigAudio2Correction

        ' As with the optos, the both-mics item needs both values to be exactly 1 and is only ever
        ' ticked here, never cleared.
        If intConfigAudio1Correction = 1 And intConfigAudio2Correction = 1 Then
            frmMain.BothMicsToolStripMenuItem.Checked = True
        End If

        booAudio1CorrectionOn = intConfigAudio1Correction
        booAudio2CorrectionOn = intConfigAudio2Correction
        booRTLAudio1CorrectionOn = intConfigAudio1Correction
        booRTLAudio2CorrectionOn = intConfigAudio2Correction
    End Sub

    ''' <summary>
    ''' Unlike LoadConfigSettings, this reads ConfigurationManager.AppSettings, the cached section,
    ''' which sees keys saved by SaveConfigSettings because that method refreshes the section. It
    ''' replaces the 20 description fields and scope rows 1 to 20 from other keys, for example the
    ''' Keypad 4 field takes "Button 8 Description" and the TTLIn fields take the Opto keys. A
    ''' missing key leaves Nothing, and rows 21 to 36, the numeric settings and the menu ticks stay
    ''' as they were.
    ''' </summary>
    Sub LoadConfigSettings_mJALROTEC()
        'Load mJALROTEC configuration

        'Configuration file is only used to retreive a description for line labels by defult. If the label has been customised by the user this remains after refresh
        strConfigKeypad4Description = ConfigurationManager.AppSettings("Button 8 Description")
        strConfigKeypad3Description = ConfigurationManager.AppSettings("Button 7 Description")
        strConfigKeypad2Description = ConfigurationManager.AppSettings("Button 6 Description")
        strConfigKeypad1Description = ConfigurationManager.AppSettings("Button 5 Description")
        strConfigOpto4Description = ConfigurationManager.AppSettings("Button 4 Description")
        strConfigOpto3Description = ConfigurationManager.AppSettings("Button 3 Description")
        strConfigOpto2Description = ConfigurationManager.AppSettings("Button 2 Description")
        strConfigOpto1Description = ConfigurationManager.AppSettings("Button 1 Description")
        strConfigTTLIn2Description = ConfigurationManager.AppSettings("Opto 2 Description")
        strConfigTTLIn1Description = ConfigurationManager.AppSettings("Opto 1 Description")
        strConfigAudIn2Description = ConfigurationManager.AppSettings("Aud In 2 Description")
        strConfigAudIn1Description = ConfigurationManager.AppSettings("Aud In 1 Description")
        strConfigASC4Description = ConfigurationManager.AppSettings("TTL In 4 Description")
        strConfigASC3Description = ConfigurationManager.AppSettings("TTL In 3 Description")
        strConfigASC2Description = ConfigurationManager.AppSettings("TTL In 2 Description")
        strConfigASC1Description = ConfigurationManager.AppSettings("TTL In 1 Description")
        strConfigTTLOut2Description = ConfigurationManager.AppSettings("TTL Out 4 Description")
        strConfigTTLOut1Description = ConfigurationManager.AppSettings("TTL Out 3 Description")
        strConfigAudOut2Description = ConfigurationManager.AppSettings("TTL Out 2 Description")
        strConfigAudOut1Description = ConfigurationManager.AppSettings("TTL Out 1 Description")

        'Scope configuration settings
        strScopeLineINIConfig(1) = "[Button 8 Description]"
        strScopeLineLabelConfig(1) = "Button 8"
        strScopeLineDescriptionConfig(1) = ConfigurationManager.AppSettings("Button 8 Description")
        intScopeLineSpreadsheetColOnset(1) = 0

        strScopeLineINIConfig(2) = "[Button 7 Description]"
        strScopeLineLabelConfig(2) = "Button 7"
        strScopeLineDescriptionConfig(2) = ConfigurationManager.AppSettings("Button 7 Description")
        intScopeLineSpreadsheetColOnset(2) = 3

        strScopeLineINIConfig(3) = "[Button 6 Description]"
        strScopeLineLabelConfig(3) = "Button 6"
        strScopeLineDescriptionConfig(3) = ConfigurationManager.AppSettings("Button 6 Description")
        intScopeLineSpreadsheetColOnset(3) = 6

        strScopeLineINIConfig(4) = "[Button 5 Description]"
        strScopeLineLabelConfig(4) = "Button 5"
        strScopeLineDescriptionConfig(4) = ConfigurationManager.AppSettings("Button 5 Description")
        intScopeLineSpreadsheetColOnset(4) = 9

        strScopeLineINIConfig(5) = "[Button 4 Description]"
        strScopeLineLabelConfig(5) = "Button 4"
        strScopeLineDescriptionConfig(5) = ConfigurationManager.AppSettings("Button 4 Description")
        intScopeLineSpreadsheetColOnset(5) = 12

        strScopeLineINIConfig(6) = "[Button 3 Description]"
        strScopeLineLabelConfig(6) = "Button 3"
        strScopeLineDescriptionConfig(6) = ConfigurationManager.AppSettings("Button 3 Description")
        intScopeLineSpreadsheetColOnset(6) = 15

        strScopeLineINIConfig(7) = "[Button 2 Description]"
        strScopeLineLabelConfig(7) = "Button 2"
        strScopeLineDescriptionConfig(7) = ConfigurationManager.AppSettings("Button 2 Description")
        intScopeLineSpreadsheetColOnset(7) = 18

        strScopeLineINIConfig(8) = "[Button 1 Description]"
        strScopeLineLabelConfig(8) = "Button 1"
        strScopeLineDescriptionConfig(8) = ConfigurationManager.AppSettings("Button 1 Description")
        intScopeLineSpreadsheetColOnset(8) = 21

        strScopeLineINIConfig(9) = "[Opto 2 Description]"
        strScopeLineLabelConfig(9) = "Opto 2"
        strScopeLineDescriptionConfig(9) = ConfigurationManager.AppSettings("Opto 2 Description")
        intScopeLineSpreadsheetColOnset(9) = 24

        strScopeLineINIConfig(10) = "[Opto 1 Description]"
        strScopeLineLabelConfig(10) = "Opto 1"
        strScopeLineDescriptionConfig(10) = ConfigurationManager.AppSettings("Opto 1 Description")
        intScopeLineSpreadsheetColOnset(10) = 27

        strScopeLineINIConfig(11) = "[Aud In 2 Description]"
        strScopeLineLabelConfig(11) = "Mic 2"
        strScopeLineDescriptionConfig(11) = ConfigurationManager.AppSettings("Aud In 2 Description")
        intScopeLineSpreadsheetColOnset(11) = 30

        strScopeLineINIConfig(12) = "[Aud In 1 Description]"
        strScopeLineLabelConfig(12) = "Mic 1"
        strScopeLineDescriptionConfig(12) = ConfigurationManager.AppSettings("Aud In 1 Description")
        intScopeLineSpreadsheetColOnset(12) = 33

        strScopeLineINIConfig(13) = "[TTL In 4 Description]"
        strScopeLineLabelConfig(13) = "TTL in 4"
        strScopeLineDescriptionConfig(13) = ConfigurationManager.AppSettings("TTL In 4 Description")
        intScopeLineSpreadsheetColOnset(13) = 36

        strScopeLineINIConfig(14) = "[TTL In 3 Description]"
        strScopeLineLabelConfig(14) = "TTL in 3"
        strScopeLineDescriptionConfig(14) = ConfigurationManager.AppSettings("TTL In 3 Description")
        intScopeLineSpreadsheetColOnset(14) = 39

        strScopeLineINIConfig(15) = "[TTL In 2 Description]"
        strScopeLineLabelConfig(15) = "TTL in 2"
        strScopeLineDescriptionConfig(15) = ConfigurationManager.AppSettings("TTL In 2 Description")
        intScopeLineSpreadsheetColOnset(15) = 42

        strScopeLineINIConfig(16) = "[TTL In 1 Description]"
        strScopeLineLabelConfig(16) = "TTL in 1"
        strScopeLineDescriptionConfig(16) = ConfigurationManager.AppSettings("TTL In 1 Description")
        intScopeLineSpreadsheetColOnset(16) = 45

        ' Rows 17 to 20 get the fixed label "N/A" but still read a description from their TTL Out
        ' keys.
        strScopeLineINIConfig(17) = "[TTL Out 4 Description]"
        strScopeLineLabelConfig(17) = "N/A"
        strScopeLineDescriptionConfig(17) = ConfigurationManager.AppSettings("TTL Out 4 Description")
        intScopeLineSpreadsheetColOnset(17) = 48

        strScopeLineINIConfig(18) = "[TTL Out 3 Description]"
        strScopeLineLabelConfig(18) = "N/A"
        strScopeLineDescriptionConfig(18) = ConfigurationManager.AppSettings("TTL Out 3 Description")
        intScopeLineSpreadsheetColOnset(18) = 51

        strScopeLineINIConfig(19) = "[TTL Out 2 Description]"
        strScopeLineLabelConfig(19) = "N/A"
        strScopeLineDescriptionConfig(19) = ConfigurationManager.AppSettings("TTL Out 2 Description")
        intScopeLineSpreadsheetColOnset(19) = 54

        strScopeLineINIConfig(20) = "[TTL Out 1 Description]"
        strScopeLineLabelConfig(20) = "N/A"
        strScopeLineDescriptionConfig(20) = ConfigurationManager.AppSettings("TTL Out 1 Description")
        intScopeLineSpreadsheetColOnset(20) = 57

        ' Defaults come from mJALROTECScopeLine1 to 20 here instead of ScopeLine1 to 20, again into
        ' slots 0 to 19.
        For i = 1 To 20
            strScopeLabelDefaults(i - 1) = ConfigurationManager.AppSettings("mJALROTECScopeLine" & i)
        Next

    End Sub

    ''' <summary>
    ''' Replaces one appSettings key in the executable's config file and saves the whole file.
    ''' Remove does nothing for a key not yet present, and removing before Add keeps one entry
    ''' holding only the new value. If the file cannot be written, Save throws and the setting is
    ''' not stored.
    ''' </summary>
    Sub SaveConfigSettings(ByVal strSetting As String, ByVal strValue As String)
        Dim objConfig As Configuration = ConfigurationManager.OpenExeConfiguration(ConfigurationUserLevel.None)
        Dim objAppSettings As AppSettingsSection = objConfig.AppSettings
        objAppSettings.Settings.Remove(strSetting)
        objAppSettings.Settings.Add(strSetting, strValue)
        objConfig.Save(ConfigurationSaveMode.Full)
        ' Refreshing makes the next ConfigurationManager.AppSettings read load the saved file,
        ' which LoadConfigSettings_mJALROTEC relies on; LoadConfigSettings opens the file directly
        ' instead.
        ConfigurationManager.RefreshSection("appSettings")
    End Sub

    ''' <summary>
    ''' Waits interval milliseconds while still handling window messages through DoEvents, so the UI
    ''' keeps painting while the loop keeps the CPU busy. An interval of 0 or less returns at once,
    ''' and handlers run during the wait can re-enter the code that called Wait.
    ''' </summary>
    Sub Wait(ByVal interval As Integer)
        Dim sw As New Stopwatch
        sw.Start()
        Do While sw.ElapsedMilliseconds < interval
            Application.DoEvents()
        Loop
        sw.Stop()
    End Sub

    ''' <summary>
    ''' The RTL descriptions are reset to the current config descriptions. They hold real text only
    ''' after LoadConfigSettings or LoadConfigSettings_mJALROTEC has run; before that they become
    ''' Nothing.
    ''' </summary>
    Sub Clear_Variables()
        'Reset extracted file variables
        intTotalNoOfAnalysisLines = 0
        intRTLPCDate = 0
        intRTLARMDate = 0
        strLastCaptureDate = ""
        strLastCaptureTime = ""
        lngLastCaptureRuntime = 0
        lngLastEventsDetected = 0
        lngLastSamplesTaken = 0
        dblLastSoakRate = 0
        intRTLSTMAudioIn1 = 0
        intRTLSTMAudioIn2 = 0
        intRTLSTMAudioOut1 = 0
        intRTLSTMAudioOut2 = 0
        intRTLSTMOpto1 = 0
        intRTLSTMOpto2 = 0
        intRTLSTMOpto3 = 0
        intRTLSTMOpto4 = 0
        ' Only the DSCAR and EG file names are cleared here; the RTL, DSC, EGPT and DSRE names
        ' keep their values.
        strShortDSCARFilename = ""
        strDSCARFilename = ""
        strShortEGFilename = ""
        strEGFilename = ""

        ' Each RTL description takes the matching config description as it is at this moment, so a
        ' loader run later does not change the RTL copies until Clear_Variables runs again.
        strRTLKeypad4Description = strConfigKeypad4Description
        strRTLKeypad3Description = strConfigKeypad3Description
        strRTLKeypad2Description = strConfigKeypad2Description
        strRTLKeypad1Description = strConfigKeypad1Description
        strRTLOpto4Description = strConfigOpto4Description
        strRTLOpto3Description = strConfigOpto3Description
        strRTLOpto2Description = strConfigOpto2Description
        strRTLOpto1Description = strConfigOpto1Description
        strRTLTTLIn2Description = strConfigTTLIn2Description
        strRTLTTLIn1Description = strConfigTTLIn1Description
        strRTLAudIn2Description = strConfigAudIn2Description
        strRTLAudIn1Description = strConfigAudIn1Description
        strRTLASC4Description = strConfigASC4Description
        strRTLASC3Description = strConfigASC3Description
        strRTLASC2Description = strConfigASC2Description
        strRTLASC1Description = strConfigASC1Description
        strRTLTTLOut2Description = strConfigTTLOut2Description
        strRTLTTLOut1Description = strConfigTTLOut1Description
        strRTLAudOut2Description = strConfigAudOut2Description
        strRTLAudOut1Description = strConfigAudOut1Description

    End Sub

    ''' <summary>
    ''' Turns on every module button and menu item on frmMain that is listed below, then hides the
    ''' active-module menu entry and its separator.
    ''' </summary>
    Sub EnableModuleButtons()
        frmMain.DSCToolStripButton.Enabled = True
        frmMain.EGToolStripButton.Enabled = True
        frmMain.DSCARToolStripButton.Enabled = True
        frmMain.EGPTToolStripButton.Enabled = True
        frmMain.DSREToolStripButton.Enabled = True
        frmMain.STMToolStripButton.Enabled = True
        frmMain.DigitalStimulusCaptureDSCToolStripMenuItem.Enabled = True
        frmMain.EventGenerationEGToolStripMenuItem.Enabled = True
        frmMain.DigitalStimulusCaptureAndResponseDSCARToolStripMenuItem.Enabled = True
        frmMain.EventGenerationPulseTrainEGPTToolStripMenuItem.Enabled = True
        frmMain.DigitalStimulusResponseEchoDSREToolStripMenuItem.Enabled = True
        frmMain.InputLineCheckToolStripMenuItem.Enabled = True
        frmMain.tbbOutputLineCheck.Enabled = True
        frmMain.SensorThresholdManagerToolStripMenuItem.Enabled = True

        'Remove active module information
        frmMain.ActiveModuleToolStripMenuItem.Visible = False
        frmMain.ActiveModuleSeperator.Visible = False
    End Sub

End Module
