' Works as the keyboard check screen: each key press is shown, counted and marked on an on-screen
' keyboard made of buttons. When the form is closing, any playing sound is stopped and the window
' handle is destroyed. On every KeyDown, the handler first shows the key's code in lblKey and
' turns panKeyboardActivity white. It then adds one to intKeyboardActivityCount, which the form
' holds between presses, and shows the total in lblKeyboardCount. Next, a Select Case paints the
' matching button lime. Last, the key is marked as handled and focus goes back to cmdFocus.
Partial Public Class frmSensorCheck
    Inherits System.Windows.Forms.Form

    '=========================================================================================================================================================================================================================================================================================================================
    'FORM CLOSING ROUTINES WHICH CLOSE THE APPLICATION WHEN THE USER CLICKS THE 'X' BUTTON'
    '=========================================================================================================================================================================================================================================================================================================================

    Private Sub frmSensorCheck_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'CLOSES ANY SOUNDS OR MUSIC'
        My.Computer.Audio.Stop()
        'DESTROYS THE FORM'
        Me.DestroyHandle()
        'CLOSES THE FORM'
        Me.Close()
    End Sub

    '=========================================================================================================================================================================================================================================================================================================================
    'KEY DOWN ROUTINE WHICH TURNS A KEY GREEN ONCE PRESSED'
    '=========================================================================================================================================================================================================================================================================================================================

    Private Sub frmSensorCheck_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        'CHANGES THE KEY DOWN ID LABEL TEXT BOX'
        lblKey.Text = e.KeyCode
        'UPDATE 23.03.11
        'CHANGES THE KEYBOARD ACTIVITY PANEL BACKCOLOR COLOUR TO WHITE'
        panKeyboardActivity.BackColor = Color.White

        'UPDATE 04.04.11'
        'INCREASES THE KEYBOARD ACTIVITY COUNT BY 1 UNIT'
        intKeyboardActivityCount = intKeyboardActivityCount + 1
        'ADDS THE NEW KEYBOARD COUNT TOTAL TO THE LABEL BOX'
        lblKeyboardCount.Text = intKeyboardActivityCount

        'THIS ROUTINE WORKS OUT WHICH KEY WAS PRESSED AND COLOURS THE CORRESPONDING KEY ON THE KEYBOARD GRAPHIC GREEN'
        Select Case e.KeyCode
            ' Each Case paints only the button that stands for that key. Nothing in this handler
            ' turns a button back, so a key stays green once pressed and the graphic builds up a
            ' record of every key tested. The four arrow keys map to Button93 to Button96.
            Case Keys.Left
                Button94.BackColor = Color.Lime
            Case Keys.Right
                Button96.BackColor = Color.Lime
            Case Keys.Up
                Button93.BackColor = Color.Lime
            Case Keys.Down
                Button95.BackColor = Color.Lime
            Case Keys.CapsLock
                Button82.BackColor = Color.Lime
            ' Top-row digits run Button28 (D1) through Button36 (D9). D0 maps to Button37 because
            ' zero sits at the right end of that row.
            Case Keys.D0
                Button37.BackColor = Color.Lime
            Case Keys.D1
                Button28.BackColor = Color.Lime
            Case Keys.D2
                Button29.BackColor = Color.Lime
            Case Keys.D3
                Button30.BackColor = Color.Lime
            Case Keys.D4
                Button31.BackColor = Color.Lime
            Case Keys.D5
                Button32.BackColor = Color.Lime
            Case Keys.D6
                Button33.BackColor = Color.Lime
            Case Keys.D7
                Button34.BackColor = Color.Lime
            Case Keys.D8
                Button35.BackColor = Color.Lime
            Case Keys.D9
                Button36.BackColor = Color.Lime
            ' Windows reports NumPad0 to NumPad9 only while Num Lock is on. With it off, the same
            ' physical keys arrive as Insert, End, Down, Next and similar codes, so those buttons
            ' light instead.
            Case Keys.NumPad0
                Button47.BackColor = Color.Lime
            Case Keys.NumPad1
                Button44.BackColor = Color.Lime
            Case Keys.NumPad2
                Button45.BackColor = Color.Lime
            Case Keys.NumPad3
                Button46.BackColor = Color.Lime
            Case Keys.NumPad4
                Button41.BackColor = Color.Lime
            Case Keys.NumPad5
                Button42.BackColor = Color.Lime
            Case Keys.NumPad6
                Button43.BackColor = Color.Lime
            Case Keys.NumPad7
                Button38.BackColor = Color.Lime
            Case Keys.NumPad8
                Button39.BackColor = Color.Lime
            Case Keys.NumPad9
                Button40.BackColor = Color.Lime
            ' Letters follow the QWERTY rows: Q to P are Button1 to Button10, A to L are Button11
            ' to Button19, and Z to M are Button20 to Button26. KeyCode is the same for upper and
            ' lower case because Shift is reported as a separate key.
            Case Keys.Q
                Button1.BackColor = Color.Lime
            Case Keys.W
                Button2.BackColor = Color.Lime
            Case Keys.E
                Button3.BackColor = Color.Lime
            Case Keys.R
                Button4.BackColor = Color.Lime
            Case Keys.T
                Button5.BackColor = Color.Lime
            Case Keys.Y
                Button6.BackColor = Color.Lime
            Case Keys.U
                Button7.BackColor = Color.Lime
            Case Keys.I
                Button8.BackColor = Color.Lime
            Case Keys.O
                Button9.BackColor = Color.Lime
            Case Keys.P
                Button10.BackColor = Color.Lime
            Case Keys.A
                Button11.BackColor = Color.Lime
            Case Keys.S
                Button12.BackColor = Color.Lime
            Case Keys.D
                Button13.BackColor = Color.Lime
            Case Keys.F
                Button14.BackColor = Color.Lime
            Case Keys.G
                Button15.BackColor = Color.Lime
            Case Keys.H
                Button16.BackColor = Color.Lime
            Case Keys.J
                Button17.BackColor = Color.Lime
            Case Keys.K
                Button18.BackColor = Color.Lime
            Case Keys.L
                Button19.BackColor = Color.Lime
            Case Keys.Z
                Button20.BackColor = Color.Lime
            Case Keys.X
                Button21.BackColor = Color.Lime
            Case Keys.C
                Button22.BackColor = Color.Lime
            Case Keys.V
                Button23.BackColor = Color.Lime
            Case Keys.B
                Button24.BackColor = Color.Lime
            Case Keys.N
                Button25.BackColor = Color.Lime
            Case Keys.M
                Button26.BackColor = Color.Lime
            ' The space bar maps to Button27, the next number after the last letter, M, at
            ' Button26.
            Case Keys.Space
                Button27.BackColor = Color.Lime
            ' The character produced by the Oem keys depends on the keyboard layout, so a button's
            ' label may not match the symbol typed on every keyboard.
            Case Keys.OemOpenBrackets
                Button48.BackColor = Color.Lime
            Case Keys.OemCloseBrackets
                Button49.BackColor = Color.Lime
            Case Keys.Back
                Button52.BackColor = Color.Lime
            Case Keys.OemMinus
                Button50.BackColor = Color.Lime
            Case Keys.Oemplus
                Button51.BackColor = Color.Lime
            Case Keys.OemSemicolon
                Button53.BackColor = Color.Lime
            Case Keys.Oemtilde
                Button54.BackColor = Color.Lime
            Case Keys.OemQuotes
                Button55.BackColor = Color.Lime
            Case Keys.Oemcomma
                Button56.BackColor = Color.Lime
            Case Keys.OemPeriod
                Button57.BackColor = Color.Lime
            Case Keys.OemQuestion
                Button58.BackColor = Color.Lime
            ' KeyCode gives ShiftKey for both Shift keys without saying which side was pressed, so
            ' both Shift buttons on the graphic are lit.
            Case Keys.ShiftKey
                Button59.BackColor = Color.Lime
                Button83.BackColor = Color.Lime
            ' Keys.Menu is the Alt key. As with Shift, left and right share one code, so both Alt
            ' buttons light together.
            Case Keys.Menu
                Button60.BackColor = Color.Lime
                Button86.BackColor = Color.Lime
            ' Unlike Shift, Alt and Ctrl, the two Windows keys have separate codes, so each one
            ' lights just its own button.
            Case Keys.RWin
                Button61.BackColor = Color.Lime
            Case Keys.Apps
                Button62.BackColor = Color.Lime
            ' Ctrl keys share one code, so both Control buttons light, as with Shift and Alt.
            Case Keys.ControlKey
                Button63.BackColor = Color.Lime
                Button84.BackColor = Color.Lime
            Case Keys.Escape
                Button65.BackColor = Color.Lime
            ' Function keys F1 to F12 map in order onto Button66 to Button77.
            Case Keys.F1
                Button66.BackColor = Color.Lime
            Case Keys.F2
                Button67.BackColor = Color.Lime
            Case Keys.F3
                Button68.BackColor = Color.Lime
            Case Keys.F4
                Button69.BackColor = Color.Lime
            Case Keys.F5
                Button70.BackColor = Color.Lime
            Case Keys.F6
                Button71.BackColor = Color.Lime
            Case Keys.F7
                Button72.BackColor = Color.Lime
            Case Keys.F8
                Button73.BackColor = Color.Lime
            Case Keys.F9
                Button74.BackColor = Color.Lime
            Case Keys.F10
                Button75.BackColor = Color.Lime
            Case Keys.F11
                Button76.BackColor = Color.Lime
            Case Keys.F12
                Button77.BackColor = Color.Lime
            Case Keys.Oem8
                Button64.BackColor = Color.Lime
            Case Keys.Tab
                Button81.BackColor = Color.Lime
            Case Keys.F9
                Button82.BackColor = Color.Lime
            Case Keys.LWin
                Button85.BackColor = Color.Lime
            Case Keys.Scroll
                Button79.BackColor = Color.Lime
            Case Keys.Pause
                Button80.BackColor = Color.Lime
            Case Keys.Insert
                Button87.BackColor = Color.Lime
            Case Keys.Home
                Button88.BackColor = Color.Lime
            ' Keys.Prior is Page Up and Keys.Next is Page Down. These names are the enum's own
            ' aliases for those keys.
            Case Keys.Prior
                Button89.BackColor = Color.Lime
            ' Keys.Decimal is the point key on the numeric keypad, and it is reported this way
            ' while Num Lock is on.
            Case Keys.Decimal
                Button103.BackColor = Color.Lime
            Case Keys.End
                Button91.BackColor = Color.Lime
            Case Keys.Next
                Button92.BackColor = Color.Lime
            ' Num Lock and the keypad operator keys, Divide to Add, take Button97 to Button101 in
            ' order.
            Case Keys.NumLock
                Button97.BackColor = Color.Lime
            Case Keys.Divide
                Button98.BackColor = Color.Lime
            Case Keys.Multiply
                Button99.BackColor = Color.Lime
            Case Keys.Subtract
                Button100.BackColor = Color.Lime
            Case Keys.Add
                Button101.BackColor = Color.Lime
            Case Keys.Delete
                Button90.BackColor = Color.Lime
            ' OemPipe is the backslash/pipe key. Its position on the keyboard varies with the
            ' layout.
            Case Keys.OemPipe
                Button105.BackColor = Color.Lime
        End Select
        ' A key with no matching Case, such as Enter, changes no button but has already been
        ' counted and shown above. Marking the event as handled tells WinForms that this form has
        ' consumed the key.
        e.Handled = True
        ' Focus goes back to cmdFocus after every key, so keyboard focus stays on the same control
        ' from one press to the next.
        cmdFocus.Focus()
    End Sub

End Class
