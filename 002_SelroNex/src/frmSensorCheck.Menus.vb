' Runs a sensor-check screen that lets an operator confirm keyboard, mouse, light-sensor, image
' and audio responses by recolouring panels, swapping pictures and playing wave files. Menu clicks
' set a Windows Forms timer's Interval and enable it. Each Tick flips a two-state flag kept in a
' control's Tag and redraws or plays the matching stimulus, and the Stop items disable timers and
' restore black panels. panLeftSpeaker.Tag is state shared by the three audio-related timers:
' "On"/"Off" for tmrAudio and "L"/"R" for tmrAudioPingPong and tmrCrossModal, so each start
' handler seeds it before enabling its timer.
Imports System.IO
Imports System.Drawing.Drawing2D

Partial Public Class frmSensorCheck
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Clears every keyboard highlight when any key is released, not only the key that set it, so
    ''' at most one key press shows at a time.
    ''' </summary>
    Private Sub frmSensorCheck_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp


        ' Black is the idle state of the keyboard activity panel.
        panKeyboardActivity.BackColor = Color.Black

        ' Each on-screen key button is reset by name, so a button added to the key layout must
        ' also be listed here or any highlight given to it is never cleared.
        Button28.BackColor = Control.DefaultBackColor
        Button29.BackColor = Control.DefaultBackColor
        Button30.BackColor = Control.DefaultBackColor
        Button31.BackColor = Control.DefaultBackColor
        Button32.BackColor = Control.DefaultBackColor
        Button33.BackColor = Control.DefaultBackColor
        Button34.BackColor = Control.DefaultBackColor
        Button35.BackColor = Control.DefaultBackColor
        Button36.BackColor = Control.DefaultBackColor
        Button37.BackColor = Control.DefaultBackColor

        Button1.BackColor = Control.DefaultBackColor
        Button2.BackColor = Control.DefaultBackColor
        Button3.BackColor = Control.DefaultBackColor
        Button4.BackColor = Control.DefaultBackColor
        Button5.BackColor = Control.DefaultBackColor
        Button6.BackColor = Control.DefaultBackColor
        Button7.BackColor = Control.DefaultBackColor
        Button8.BackColor = Control.DefaultBackColor
        Button9.BackColor = Control.DefaultBackColor
        Button10.BackColor = Control.DefaultBackColor

        Button11.BackColor = Control.DefaultBackColor
        Button12.BackColor = Control.DefaultBackColor
        Button13.BackColor = Control.DefaultBackColor
        Button14.BackColor = Control.DefaultBackColor
        Button15.BackColor = Control.DefaultBackColor
        Button16.BackColor = Control.DefaultBackColor
        Button17.BackColor = Control.DefaultBackColor
        Button18.BackColor = Control.DefaultBackColor
        Button19.BackColor = Control.DefaultBackColor

        Button20.BackColor = Control.DefaultBackColor
        Button21.BackColor = Control.DefaultBackColor
        Button22.BackColor = Control.DefaultBackColor
        Button23.BackColor = Control.DefaultBackColor
        Button24.BackColor = Control.DefaultBackColor
        Button25.BackColor = Control.DefaultBackColor
        Button26.BackColor = Control.DefaultBackColor
        Button27.BackColor = Control.DefaultBackColor

        Button38.BackColor = Control.DefaultBackColor
        Button39.BackColor = Control.DefaultBackColor
        Button40.BackColor = Control.DefaultBackColor
        Button41.BackColor = Control.DefaultBackColor
        Button42.BackColor = Control.DefaultBackColor
        Button43.BackColor = Control.DefaultBackColor
        Button44.BackColor = Control.DefaultBackColor
        Button45.BackColor = Control.DefaultBackColor
        Button46.BackColor = Control.DefaultBackColor
        Button47.BackColor = Control.DefaultBackColor
        Button48.BackColor = Control.DefaultBackColor

        Button49.BackColor = Control.DefaultBackColor

        Button52.BackColor = Control.DefaultBackColor
        Button50.BackColor = Control.DefaultBackColor
        Button51.BackColor = Control.DefaultBackColor
        Button53.BackColor = Control.DefaultBackColor
        Button54.BackColor = Control.DefaultBackColor
        Button55.BackColor = Control.DefaultBackColor
        Button56.BackColor = Control.DefaultBackColor
        Button57.BackColor = Control.DefaultBackColor
        Button58.BackColor = Control.DefaultBackColor
        Button59.BackColor = Control.DefaultBackColor
        Button60.BackColor = Control.DefaultBackColor


        Button61.BackColor = Control.DefaultBackColor
        Button62.BackColor = Control.DefaultBackColor
        Button63.BackColor = Control.DefaultBackColor

        Button65.BackColor = Control.DefaultBackColor
        Button66.BackColor = Control.DefaultBackColor
        Button67.BackColor = Control.DefaultBackColor
        Button68.BackColor = Control.DefaultBackColor
        Button69.BackColor = Control.DefaultBackColor
        Button70.BackColor = Control.DefaultBackColor
        Button71.BackColor = Control.DefaultBackColor
        Button72.BackColor = Control.DefaultBackColor
        Button73.BackColor = Control.DefaultBackColor
        Button74.BackColor = Control.DefaultBackColor
        Button75.BackColor = Control.DefaultBackColor
        Button76.BackColor = Control.DefaultBackColor
        Button77.BackColor = Control.DefaultBackColor
        Button64.BackColor = Control.DefaultBackColor

        Button81.BackColor = Control.DefaultBackColor
        Button82.BackColor = Control.DefaultBackColor
        Button83.BackColor = Control.DefaultBackColor
        Button84.BackColor = Control.DefaultBackColor
        Button85.BackColor = Control.DefaultBackColor
        Button86.BackColor = Control.DefaultBackColor

        Button78.BackColor = Control.DefaultBackColor
        Button79.BackColor = Control.DefaultBackColor
        Button80.BackColor = Control.DefaultBackColor

        Button87.BackColor = Control.DefaultBackColor
        Button88.BackColor = Control.DefaultBackColor
        Button89.BackColor = Control.DefaultBackColor
        Button90.BackColor = Control.DefaultBackColor
        Button91.BackColor = Control.DefaultBackColor
        Button92.BackColor = Control.DefaultBackColor

        Button93.BackColor = Control.DefaultBackColor
        Button94.BackColor = Control.DefaultBackColor
        Button95.BackColor = Control.DefaultBackColor
        Button96.BackColor = Control.DefaultBackColor
        Button97.BackColor = Control.DefaultBackColor
        Button98.BackColor = Control.DefaultBackColor
        Button99.BackColor = Control.DefaultBackColor
        Button100.BackColor = Control.DefaultBackColor
        Button101.BackColor = Control.DefaultBackColor
        Button102.BackColor = Control.DefaultBackColor
        Button103.BackColor = Control.DefaultBackColor
        Button104.BackColor = Control.DefaultBackColor
        Button105.BackColor = Control.DefaultBackColor

    End Sub

    ''' <summary>
    ''' Sets up keyboard routing and mouse counting once when the form loads; the mouse wiring
    ''' covers only controls that exist at this point.
    ''' </summary>
    Private Sub frmSensorCheck_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' With KeyPreview on, the form's KeyUp fires even while a child control has focus; without
        ' it, releasing a key while cmdFocus is focused would not reach frmSensorCheck_KeyUp.
        Me.KeyPreview = True

        ' Giving cmdFocus the focus sends key presses to cmdFocus_KeyDown, where the arrow keys
        ' are highlighted.
        cmdFocus.Focus()

        ' Mouse events are raised on the control under the pointer, not on the form, so the form
        ' gets its own handler here and every descendant gets one through MouseDownSetting.
        AddHandler Me.MouseDown, AddressOf Me.MouseDownHandling
        ' Must run only once: a second call would attach the handler again and each click would
        ' then add 2 to the count.
        Call MouseDownSetting(Me)

        AddHandler Me.MouseUp, AddressOf Me.MouseUpHandling
        Call MouseUpSetting(Me)

    End Sub
    ''' <summary>
    ''' Walks the control tree depth-first and attaches MouseDownHandling to every child, grandchild
    ''' and deeper control, so a press anywhere on the form is counted once.
    ''' </summary>
    Private Sub MouseDownSetting(ByVal parentCtr As Control)
        Dim childCtr As Control
        For Each childCtr In parentCtr.Controls
            AddHandler childCtr.MouseDown, AddressOf Me.MouseDownHandling
            MouseDownSetting(childCtr)
        Next
    End Sub
    ''' <summary>
    ''' Counts every mouse button press and turns the mouse activity panel white until
    ''' MouseUpHandling sets it back to black; for example, three clicks show 3 until the counters
    ''' are reset.
    ''' </summary>
    Private Sub MouseDownHandling(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        intMouseActivityCount = intMouseActivityCount + 1
        ' The Integer count is converted implicitly to the label's text.
        lblMouseCount.Text = intMouseActivityCount
        panMouseActivity.BackColor = Color.White
    End Sub

    ''' <summary>
    ''' Mirrors MouseDownSetting so the release is seen by whichever control received the press,
    ''' keeping the panel from staying white.
    ''' </summary>
    Private Sub MouseUpSetting(ByVal parentCtr As Control)
        Dim childCtr As Control
        For Each childCtr In parentCtr.Controls
            AddHandler childCtr.MouseUp, AddressOf Me.MouseUpHandling
            MouseUpSetting(childCtr)
        Next
    End Sub
    Private Sub MouseUpHandling(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        panMouseActivity.BackColor = Color.Black
    End Sub

    ''' <summary>
    ''' Alternates panOpto between black and white on each tick, so one full black-to-white-to-black
    ''' cycle takes two intervals; at Interval 5 the block is white for 5 ms and black for 5 ms, 10
    ''' ms in all. Ticks arrive through the UI message loop, so a busy UI thread delays them.
    ''' </summary>
    Private Sub tmrOptoTest_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrOptoTest.Tick

        If panOpto.BackColor = Color.Black Then
            panOpto.BackColor = Color.White
        Else
            panOpto.BackColor = Color.Black
        End If

    End Sub


    Private Sub MSToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MSToolStripMenuItem.Click

        ' Interval is set before enabling so the first tick already uses the chosen rate; the same
        ' pattern repeats in every opto start item below.
        tmrOptoTest.Interval = 5
        tmrOptoTest.Enabled = True

    End Sub

    Private Sub MSOnOffToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MSOnOffToolStripMenuItem.Click

        tmrOptoTest.Interval = 10
        tmrOptoTest.Enabled = True

    End Sub

    Private Sub StopToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StopToolStripMenuItem.Click

        ' Forcing black after disabling keeps the block from being left white when the timer
        ' stopped on a white phase.
        tmrOptoTest.Enabled = False
        panOpto.BackColor = Color.Black

    End Sub

    ''' <summary>
    ''' Does not stop tmrOptoTest, so while the flicker runs the next tick turns the block white
    ''' again; the same holds for the show item below.
    ''' </summary>
    Private Sub HideWhiteBlockToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HideWhiteBlockToolStripMenuItem.Click

        panOpto.BackColor = Color.Black

    End Sub
    Private Sub ShowWhiteBlockToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowWhiteBlockToolStripMenuItem.Click

        panOpto.BackColor = Color.White

    End Sub

    Private Sub MSOnOffToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MSOnOffToolStripMenuItem1.Click
        tmrOptoTest.Interval = 25
        tmrOptoTest.Enabled = True
    End Sub

    Private Sub MSOnOffToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MSOnOffToolStripMenuItem2.Click
        tmrOptoTest.Interval = 50
        tmrOptoTest.Enabled = True
    End Sub

    Private Sub MSOnOffToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MSOnOffToolStripMenuItem3.Click
        tmrOptoTest.Interval = 100
        tmrOptoTest.Enabled = True
    End Sub

    Private Sub MSOnOffToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MSOnOffToolStripMenuItem4.Click
        tmrOptoTest.Interval = 250
        tmrOptoTest.Enabled = True
    End Sub

    Private Sub MSOnOffToolStripMenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MSOnOffToolStripMenuItem5.Click
        tmrOptoTest.Interval = 500
        tmrOptoTest.Enabled = True
    End Sub

    Private Sub MSOnOffToolStripMenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MSOnOffToolStripMenuItem6.Click
        tmrOptoTest.Interval = 1000
        tmrOptoTest.Enabled = True
    End Sub

    Private Sub MSOnOffToolStripMenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MSOnOffToolStripMenuItem7.Click
        tmrOptoTest.Interval = 2500
        tmrOptoTest.Enabled = True
    End Sub

    ''' <summary>
    ''' Starts the picture flicker at 5 ms; every bitmap start item resets the display to picImage1
    ''' with Tag "1" so each run begins on the same frame.
    ''' </summary>
    Private Sub MSOnOffToolStripMenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MSOnOffToolStripMenuItem8.Click

        tmrBitmapTest.Interval = 5

        picStimulus.Image = picImage1.Image
        picStimulus.Tag = "1"
        picStimulus.Visible = True
        tmrBitmapTest.Enabled = True

    End Sub

    Private Sub StopToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StopToolStripMenuItem1.Click

        ' The picture box is hidden but keeps its last image, which stays until a start item
        ' replaces it.
        tmrBitmapTest.Enabled = False

        picStimulus.Visible = False

    End Sub

    ''' <summary>
    ''' Swaps picStimulus between the two stored images, using its Tag as the frame marker: Tag "1"
    ''' shows picImage2 and sets "2", any other value shows picImage1 and sets "1". The Tag
    ''' comparison against a string relies on late binding.
    ''' </summary>
    Private Sub tmrBitmapTest_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrBitmapTest.Tick
        If picStimulus.Tag = "1" Then

            picStimulus.Image = picImage2.Image
            picStimulus.Tag = "2"

        Else

            picStimulus.Image = picImage1.Image
            picStimulus.Tag = "1"

        End If
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        tmrBitmapTest.Interval = 10


        picStimulus.Image = picImage1.Image
        picStimulus.Tag = "1"
        picStimulus.Visible = True
        tmrBitmapTest.Enabled = True
    End Sub

    Private Sub MSOnOffToolStripMenuItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MSOnOffToolStripMenuItem9.Click
        tmrBitmapTest.Interval = 25


        picStimulus.Image = picImage1.Image
        picStimulus.Tag = "1"
        picStimulus.Visible = True
        tmrBitmapTest.Enabled = True
    End Sub

    Private Sub MSOnOffToolStripMenuItem10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MSOnOffToolStripMenuItem10.Click
        tmrBitmapTest.Interval = 50


        picStimulus.Image = picImage1.Image
        picStimulus.Tag = "1"
        picStimulus.Visible = True
        tmrBitmapTest.Enabled = True
    End Sub

    Private Sub MSOnOffToolStripMenuItem11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MSOnOffToolStripMenuItem11.Click
        tmrBitmapTest.Interval = 100


        picStimulus.Image = picImage1.Image
        picStimulus.Tag = "1"
        picStimulus.Visible = True
        tmrBitmapTest.Enabled = True
    End Sub

    Private Sub MSOnOffToolStripMenuItem12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MSOnOffToolStripMenuItem12.Click
        tmrBitmapTest.Interval = 250


        picStimulus.Image = picImage1.Image
        picStimulus.Tag = "1"
        picStimulus.Visible = True
        tmrBitmapTest.Enabled = True
    End Sub

    Private Sub MSOnOffToolStripMenuItem13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MSOnOffToolStripMenuItem13.Click
        tmrBitmapTest.Interval = 500


        picStimulus.Image = picImage1.Image
        picStimulus.Tag = "1"
        picStimulus.Visible = True
        tmrBitmapTest.Enabled = True
    End Sub

    Private Sub MSOnOffToolStripMenuItem14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MSOnOffToolStripMenuItem14.Click
        tmrBitmapTest.Interval = 1000


        picStimulus.Image = picImage1.Image
        picStimulus.Tag = "1"
        picStimulus.Visible = True
        tmrBitmapTest.Enabled = True
    End Sub

    Private Sub MSOnOffToolStripMenuItem15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MSOnOffToolStripMenuItem15.Click
        tmrBitmapTest.Interval = 2500


        picStimulus.Image = picImage1.Image
        picStimulus.Tag = "1"
        picStimulus.Visible = True
        tmrBitmapTest.Enabled = True
    End Sub

    Private Sub Play500mSStereoToneToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Play500mSStereoToneToolStripMenuItem.Click

        ' WaitToComplete blocks the UI thread until the sound ends, so timer ticks, key and mouse
        ' events wait until playback finishes.
        My.Computer.Audio.Play(Application.StartupPath & "\System\250ms.wav", AudioPlayMode.WaitToComplete)

    End Sub

    ''' <summary>
    ''' Stops every timer that drives sound and forces both speaker panels black so none is left
    ''' white from a tone phase.
    ''' </summary>
    Private Sub StopAllTonesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StopAllTonesToolStripMenuItem.Click
        tmrAudio.Enabled = False
        tmrAudioPingPong.Enabled = False
        tmrCrossModal.Enabled = False
        ' My.Computer.Audio plays one sound at a time; stopping it ends any background tone
        ' started by the timers.
        My.Computer.Audio.Stop()
        panLeftSpeaker.BackColor = Color.Black
        panRightSpeaker.BackColor = Color.Black
    End Sub

    Private Sub PlayLeftChannel500mSToneToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlayLeftChannel500mSToneToolStripMenuItem.Click
        ' Stops any current sound first so the left tone starts at once; Background returns
        ' immediately and leaves the UI responsive.
        My.Computer.Audio.Stop()
        My.Computer.Audio.Play(Application.StartupPath & "\System\L250ms.wav", AudioPlayMode.Background)
    End Sub

    Private Sub PlayRightChannel500mSToneToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlayRightChannel500mSToneToolStripMenuItem.Click
        My.Computer.Audio.Stop()
        My.Computer.Audio.Play(Application.StartupPath & "\System\R250ms.wav", AudioPlayMode.Background)
    End Sub

    ''' <summary>
    ''' Seeds the Tag with "On" so the first tick plays the tone. At Interval 500 the tone and white
    ''' panels start at 500 ms, go black at 1000 ms and repeat, giving one tone every 1000 ms.
    ''' </summary>
    Private Sub Play500mSToneEvery1000mSToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Play500mSToneEvery1000mSToolStripMenuItem.Click
        panLeftSpeaker.Tag = "On"
        tmrAudio.Interval = 500
        tmrAudio.Enabled = True
    End Sub


    ''' <summary>
    ''' Alternates a tone phase and a silent phase through panLeftSpeaker.Tag; any value other than
    ''' "On", including values left by the ping-pong or cross-modal timers, is treated as the silent
    ''' phase.
    ''' </summary>
    Private Sub tmrAudio_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrAudio.Tick
        If panLeftSpeaker.Tag = "On" Then

            panLeftSpeaker.Tag = "Off"
            panLeftSpeaker.BackColor = Color.White
            panRightSpeaker.BackColor = Color.White
            ' Both speaker panels turn white together because the file plays on both channels.
            My.Computer.Audio.Play(Application.StartupPath & "\System\250ms.wav", AudioPlayMode.Background)
        Else
            panLeftSpeaker.Tag = "On"
            panLeftSpeaker.BackColor = Color.Black
            panRightSpeaker.BackColor = Color.Black

        End If
    End Sub


    ''' <summary>
    ''' Seeds "L" so the first tick takes the Else branch and plays the left channel; at Interval
    ''' 500 the left tone sounds at 500 ms, the right at 1000 ms, the left at 1500 ms, so each side
    ''' repeats every 1000 ms.
    ''' </summary>
    Private Sub PingPongLeftRightChannelsEvey1000mSToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PingPongLeftRightChannelsEvey1000mSToolStripMenuItem.Click
        panLeftSpeaker.Tag = "L"
        tmrAudioPingPong.Interval = 500
        tmrAudioPingPong.Enabled = True
    End Sub

    ''' <summary>
    ''' The Tag holds the side to play on the next tick: "R" plays the right file and sets "L", any
    ''' other value plays the left file and sets "R". The lit panel always matches the channel just
    ''' started.
    ''' </summary>
    Private Sub tmrAudioPingPong_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrAudioPingPong.Tick
        If panLeftSpeaker.Tag = "R" Then

            panLeftSpeaker.Tag = "L"
            panLeftSpeaker.BackColor = Color.Black
            panRightSpeaker.BackColor = Color.White
            My.Computer.Audio.Play(Application.StartupPath & "\System\R250ms.wav", AudioPlayMode.Background)
        Else
            panLeftSpeaker.Tag = "R"
            panLeftSpeaker.BackColor = Color.White
            panRightSpeaker.BackColor = Color.Black
            My.Computer.Audio.Play(Application.StartupPath & "\System\L250ms.wav", AudioPlayMode.Background)
        End If
    End Sub

    Private Sub CloseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseToolStripMenuItem.Click
        Me.DestroyHandle()
        Close()


    End Sub

    ''' <summary>
    ''' Resets both the counter field and its label so the next mouse press shows 1.
    ''' </summary>
    Private Sub ResetCountersToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetCountersToolStripMenuItem.Click
        lblKeyboardCount.Text = "0"
        intMouseActivityCount = 0
        lblMouseCount.Text = "0"
    End Sub

    ''' <summary>
    ''' Stops the three timers that change visuals, including tmrCrossModal, whose tones therefore
    ''' also stop; a tone already playing is not stopped here.
    ''' </summary>
    Private Sub StopAllVisualsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StopAllVisualsToolStripMenuItem.Click
        tmrOptoTest.Enabled = False
        tmrCrossModal.Enabled = False
        tmrBitmapTest.Enabled = False
        panOpto.BackColor = Color.Black
        ' Clearing the image and leaving the box visible shows an empty picture area rather than
        ' hiding it as the bitmap stop item does.
        picStimulus.Image = Nothing
        picStimulus.Visible = True
    End Sub

    ''' <summary>
    ''' Starts the ping-pong tones at an entered rate in milliseconds.
    ''' </summary>
    Private Sub CustomTimingToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustomTimingToolStripMenuItem3.Click
        Dim response As Integer
        ' Non-numeric text, an empty reply from a cancelled InputBox, and zero or negative numbers
        ' all leave the timers unchanged; Timer.Interval rejects values below 1 with an
        ' ArgumentOutOfRangeException, so this check keeps such input from reaching it.
        If Not Integer.TryParse(InputBox("Enter duty cycle in milliseconds.", "Delay", ""), response) OrElse response <= 0 Then Exit Sub
        panLeftSpeaker.Tag = "L"
        tmrAudioPingPong.Interval = response
        tmrAudioPingPong.Enabled = True
    End Sub

    ''' <summary>
    ''' Same guard as the ping-pong custom timing, then restarts the tone cycle with "On" so the
    ''' first tick plays.
    ''' </summary>
    Private Sub CustomTimingToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustomTimingToolStripMenuItem2.Click
        Dim response As Integer
        If Not Integer.TryParse(InputBox("Enter duty cycle in milliseconds.", "Delay", ""), response) OrElse response <= 0 Then Exit Sub
        panLeftSpeaker.Tag = "On"

        tmrAudio.Interval = response
        tmrAudio.Enabled = True

    End Sub

    ''' <summary>
    ''' Presents the first cross-modal pair immediately: picImage1, left panel white and the left
    ''' tone. Tag "R" makes the first tick switch to picImage2 with the right tone, so the pairs
    ''' alternate every 1000 ms.
    ''' </summary>
    Private Sub MSToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MSToolStripMenuItem1.Click
        tmrCrossModal.Interval = 1000
        picStimulus.Image = picImage1.Image
        picStimulus.Tag = "1"
        panLeftSpeaker.Tag = "R"
        picStimulus.Visible = True
        panLeftSpeaker.BackColor = Color.White
        My.Computer.Audio.Play(Application.StartupPath & "\System\L250ms.wav", AudioPlayMode.Background)
        tmrCrossModal.Enabled = True
    End Sub

    ''' <summary>
    ''' Keeps each image paired with one channel: picImage2 shows with the right tone and picImage1
    ''' with the left. The same Tag values as the ping-pong timer are used, so starting either mode
    ''' reseeds the side the other will use.
    ''' </summary>
    Private Sub tmrCrossModal_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrCrossModal.Tick
        If panLeftSpeaker.Tag = "R" Then
            picStimulus.Image = picImage2.Image

            panLeftSpeaker.Tag = "L"
            panLeftSpeaker.BackColor = Color.Black
            panRightSpeaker.BackColor = Color.White
            My.Computer.Audio.Play(Application.StartupPath & "\System\R250ms.wav", AudioPlayMode.Background)
        Else
            picStimulus.Image = picImage1.Image
            panLeftSpeaker.Tag = "R"
            panLeftSpeaker.BackColor = Color.White
            panRightSpeaker.BackColor = Color.Black
            My.Computer.Audio.Play(Application.StartupPath & "\System\L250ms.wav", AudioPlayMode.Background)
        End If
    End Sub


    ''' <summary>
    ''' Same start sequence as the 1000 ms cross-modal item, with the interval taken from the
    ''' checked input.
    ''' </summary>
    Private Sub CustomTimingToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustomTimingToolStripMenuItem4.Click
        Dim response As Integer
        If Not Integer.TryParse(InputBox("Enter duty cycle in milliseconds.", "Delay", ""), response) OrElse response <= 0 Then Exit Sub
        tmrCrossModal.Interval = response
        picStimulus.Image = picImage1.Image
        picStimulus.Tag = "1"
        panLeftSpeaker.Tag = "R"
        picStimulus.Visible = True
        panLeftSpeaker.BackColor = Color.White
        My.Computer.Audio.Play(Application.StartupPath & "\System\L250ms.wav", AudioPlayMode.Background)
        tmrCrossModal.Enabled = True
    End Sub

    ''' <summary>
    ''' Stops the cross-modal run and its sound, clears the picture and darkens the opto and speaker
    ''' panels so the screen returns to its idle look.
    ''' </summary>
    Private Sub StopToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StopToolStripMenuItem2.Click
        tmrCrossModal.Enabled = False
        My.Computer.Audio.Stop()
        panOpto.BackColor = Color.Black

        picStimulus.Image = Nothing
        picStimulus.Visible = True
        panLeftSpeaker.BackColor = Color.Black
        panRightSpeaker.BackColor = Color.Black

    End Sub

    Private Sub frmSensorCheck_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
    End Sub

    ''' <summary>
    ''' The help address is stored in strBrowserHelpURL before frmDocumentation is shown, so the
    ''' form opens after the new value is set.
    ''' </summary>
    Private Sub IndexToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndexToolStripMenuItem.Click
        ' The path is built from the application's startup folder, so the guide must sit in a
        ' Documentation folder beside the executable.
        strBrowserHelpURL = ("file:\\" & Application.StartupPath & "\Documentation\userguide.pdf")
        frmDocumentation.Show()
    End Sub


    Private Sub SearchToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchToolStripMenuItem.Click
        strBrowserHelpURL = ("http://www.vendor-site.example")
        frmDocumentation.Show()
    End Sub

    Private Sub VideoHelpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VideoHelpToolStripMenuItem.Click
        strVideoHelpURL = "analyse.mp4"
    End Sub


    Private Sub cmdFocus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFocus.Click

    End Sub

    ''' <summary>
    ''' Lights the on-screen arrow key that matches the pressed arrow; other keys are ignored here,
    ''' and frmSensorCheck_KeyUp returns the button to its default colour on release.
    ''' </summary>
    Private Sub cmdFocus_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmdFocus.KeyDown

        Select Case e.KeyCode

            Case Keys.Left
                Button94.BackColor = Color.Lime

            Case Keys.Right
                Button96.BackColor = Color.Lime

            Case Keys.Up
                Button93.BackColor = Color.Lime

            Case Keys.Down
                Button95.BackColor = Color.Lime

        End Select

    End Sub

    ''' <summary>
    ''' Starts the picture flicker at an entered rate, using the same input guard and frame reset as
    ''' the fixed-rate bitmap items.
    ''' </summary>
    Private Sub CustomTimingToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustomTimingToolStripMenuItem1.Click
        Dim response As Integer
        If Not Integer.TryParse(InputBox("Enter duty cycle in milliseconds.", "Delay", ""), response) OrElse response <= 0 Then Exit Sub
        tmrBitmapTest.Interval = response
        picStimulus.Image = picImage1.Image
        picStimulus.Tag = "1"
        picStimulus.Visible = True
        tmrBitmapTest.Enabled = True
    End Sub

    ''' <summary>
    ''' Starts the opto flicker at an entered rate; the block keeps its current colour and flips on
    ''' the first tick.
    ''' </summary>
    Private Sub CustomTimingToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustomTimingToolStripMenuItem.Click
        Dim response As Integer
        If Not Integer.TryParse(InputBox("Enter duty cycle in milliseconds.", "Delay", ""), response) OrElse response <= 0 Then Exit Sub
        tmrOptoTest.Interval = response

        tmrOptoTest.Enabled = True
    End Sub

End Class
