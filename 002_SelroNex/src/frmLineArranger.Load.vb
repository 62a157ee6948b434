Partial Public Class frmLineArranger
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs when the form first loads. It saves the scope's twenty line labels in case the user
    ''' cancels, then copies them into the preview axis. Next it fills the twenty channel boxes and
    ''' writes each label into its box. The preview timer is enabled last, so it cannot start before
    ''' the preview and the boxes are filled. Snapshot slot N, preview division N and box N all pair
    ''' with scope division N, for N from 0 to 19.
    ''' </summary>
    Private Sub frmLineArranger_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load


        '' populating old labels with existing label values from Form1 scope incase cancel is pressed
        strCurrentLineLabels(0) = frmScopeNEW.yAxis.CustomDivisions(0).Text
        ' This snapshot is taken before anything else in this handler runs. Strings are immutable,
        ' so these saved values stay as they were when the form opened, even while the preview
        ' axis and the boxes are edited. Only code that writes strCurrentLineLabels again can
        ' change them.
        strCurrentLineLabels(1) = frmScopeNEW.yAxis.CustomDivisions(1).Text
        ' Slots 2 to 18 follow the same pattern as slots 0 and 1: slot N receives the Text of
        ' scope division N. The index appears twice on each line, once on each side. An edit that
        ' changed one index but not the other would store a label under the wrong line, and every
        ' later use of the snapshot would pair it with that wrong line.
        strCurrentLineLabels(2) = frmScopeNEW.yAxis.CustomDivisions(2).Text
        strCurrentLineLabels(3) = frmScopeNEW.yAxis.CustomDivisions(3).Text
        strCurrentLineLabels(4) = frmScopeNEW.yAxis.CustomDivisions(4).Text
        strCurrentLineLabels(5) = frmScopeNEW.yAxis.CustomDivisions(5).Text
        ' Slot indices are zero-based. Slot 5, for example, is the sixth of the twenty lines in
        ' index order, and it matches CustomDivisions(5) on both axes and the box cboCustomDiv5.
        strCurrentLineLabels(6) = frmScopeNEW.yAxis.CustomDivisions(6).Text
        strCurrentLineLabels(7) = frmScopeNEW.yAxis.CustomDivisions(7).Text
        strCurrentLineLabels(8) = frmScopeNEW.yAxis.CustomDivisions(8).Text
        strCurrentLineLabels(9) = frmScopeNEW.yAxis.CustomDivisions(9).Text
        ' Like every read in this group, the index on the scope side must name an existing
        ' division. The snapshot does not check the division count first; it relies on the scope
        ' already holding at least twenty.
        strCurrentLineLabels(10) = frmScopeNEW.yAxis.CustomDivisions(10).Text
        strCurrentLineLabels(11) = frmScopeNEW.yAxis.CustomDivisions(11).Text
        strCurrentLineLabels(12) = frmScopeNEW.yAxis.CustomDivisions(12).Text
        strCurrentLineLabels(13) = frmScopeNEW.yAxis.CustomDivisions(13).Text
        ' Only the Text of each division is saved. No other property of the scope divisions is
        ' copied, so the snapshot can supply labels again but carries nothing else about a
        ' division.
        strCurrentLineLabels(14) = frmScopeNEW.yAxis.CustomDivisions(14).Text
        strCurrentLineLabels(15) = frmScopeNEW.yAxis.CustomDivisions(15).Text
        strCurrentLineLabels(16) = frmScopeNEW.yAxis.CustomDivisions(16).Text
        strCurrentLineLabels(17) = frmScopeNEW.yAxis.CustomDivisions(17).Text
        ' If any read in this group raises an exception, nothing after it in this handler runs.
        ' Later slots stay as they were, the preview is not filled, the boxes get no lists or
        ' text, and the preview timer is never enabled.
        strCurrentLineLabels(18) = frmScopeNEW.yAxis.CustomDivisions(18).Text
        ' Index 19 is the last of the twenty lines. strCurrentLineLabels needs at least 20 slots
        ' (upper bound 19), and the scope axis must already hold at least 20 custom divisions
        ' before this form loads.
        strCurrentLineLabels(19) = frmScopeNEW.yAxis.CustomDivisions(19).Text


        ''' populating preview labels with existing label values from Form1 scope
        YAxis1.CustomDivisions(0).Text = frmScopeNEW.yAxis.CustomDivisions(0).Text
        ' The preview axis is filled straight from the scope, not from the snapshot, so the two
        ' start identical. Nothing in this handler writes back to the scope's axis; changes made
        ' in the dialog reach only the preview here.
        YAxis1.CustomDivisions(1).Text = frmScopeNEW.yAxis.CustomDivisions(1).Text
        ' Each write changes only the Text of a preview division. Any other property of the
        ' divisions on YAxis1 keeps whatever it held before the form loaded, so only the labels
        ' are brought into line with the scope here.
        YAxis1.CustomDivisions(2).Text = frmScopeNEW.yAxis.CustomDivisions(2).Text
        YAxis1.CustomDivisions(3).Text = frmScopeNEW.yAxis.CustomDivisions(3).Text
        YAxis1.CustomDivisions(4).Text = frmScopeNEW.yAxis.CustomDivisions(4).Text
        YAxis1.CustomDivisions(5).Text = frmScopeNEW.yAxis.CustomDivisions(5).Text
        YAxis1.CustomDivisions(6).Text = frmScopeNEW.yAxis.CustomDivisions(6).Text
        YAxis1.CustomDivisions(7).Text = frmScopeNEW.yAxis.CustomDivisions(7).Text
        YAxis1.CustomDivisions(8).Text = frmScopeNEW.yAxis.CustomDivisions(8).Text
        YAxis1.CustomDivisions(9).Text = frmScopeNEW.yAxis.CustomDivisions(9).Text
        ' Source and target share one index on every line. Preview division N therefore shows the
        ' label of scope division N, which is the same pairing the snapshot uses.
        YAxis1.CustomDivisions(10).Text = frmScopeNEW.yAxis.CustomDivisions(10).Text
        YAxis1.CustomDivisions(11).Text = frmScopeNEW.yAxis.CustomDivisions(11).Text
        YAxis1.CustomDivisions(12).Text = frmScopeNEW.yAxis.CustomDivisions(12).Text
        YAxis1.CustomDivisions(13).Text = frmScopeNEW.yAxis.CustomDivisions(13).Text
        YAxis1.CustomDivisions(14).Text = frmScopeNEW.yAxis.CustomDivisions(14).Text
        YAxis1.CustomDivisions(15).Text = frmScopeNEW.yAxis.CustomDivisions(15).Text
        YAxis1.CustomDivisions(16).Text = frmScopeNEW.yAxis.CustomDivisions(16).Text
        YAxis1.CustomDivisions(17).Text = frmScopeNEW.yAxis.CustomDivisions(17).Text
        ' The twenty preview writes run in index order from 0 to 19. No write depends on an
        ' earlier one, so their order among themselves does not matter. What matters is that all
        ' of them finish before the call that follows.
        YAxis1.CustomDivisions(18).Text = frmScopeNEW.yAxis.CustomDivisions(18).Text
        ' This code only sets the Text of existing divisions and never adds any. The preview axis
        ' YAxis1 must therefore already contain divisions 0 to 19, the same twenty-division rule
        ' as the snapshot.
        YAxis1.CustomDivisions(19).Text = frmScopeNEW.yAxis.CustomDivisions(19).Text

        ' Called once the preview axis holds the scope's labels and before any channel box has
        ' been filled. Moving it below the box setup changes the state it runs against.
        Call CheckLineLabelColour()

        ' The base list is added in a fixed order, and Add appends at the end, so each entry's
        ' index follows from that order. Sounder 1 and 2 take positions 0 and 1, and TTL out 1 and
        ' 2 take 2 and 3. Act close 1 to 4 take 4 to 7, and Mic 1 and 2 take 8 and 9. TTL in 1 and
        ' 2 take 10 and 11, Opto 1 to 4 take 12 to 15, and Keypad 1 to 4 take 16 to 19.
        cboCustomDiv0.Items.Add("Sounder 1")
        cboCustomDiv0.Items.Add("Sounder 2")
        cboCustomDiv0.Items.Add("TTL out 1")
        cboCustomDiv0.Items.Add("TTL out 2")
        ' These positions hold only while the box starts with an empty list and its Sorted
        ' property is off. A sorted box places entries alphabetically, so Act close 1 would come
        ' first. Any design-time items would push every entry here further down by their count.
        cboCustomDiv0.Items.Add("Act close 1")
        cboCustomDiv0.Items.Add("Act close 2")
        cboCustomDiv0.Items.Add("Act close 3")
        cboCustomDiv0.Items.Add("Act close 4")
        cboCustomDiv0.Items.Add("Mic 1")
        cboCustomDiv0.Items.Add("Mic 2")
        cboCustomDiv0.Items.Add("TTL in 1")
        cboCustomDiv0.Items.Add("TTL in 2")
        ' This handler never checks that a scope label matches one of these entries. A division
        ' whose text is not in the list is passed to its box as it is.
        cboCustomDiv0.Items.Add("Opto 1")
        cboCustomDiv0.Items.Add("Opto 2")
        cboCustomDiv0.Items.Add("Opto 3")
        cboCustomDiv0.Items.Add("Opto 4")
        ' Keypad 4 is the twentieth and last base entry, at position 19. When the interface test
        ' below fails, every box's list ends here.
        cboCustomDiv0.Items.Add("Keypad 1")
        cboCustomDiv0.Items.Add("Keypad 2")
        cboCustomDiv0.Items.Add("Keypad 3")
        cboCustomDiv0.Items.Add("Keypad 4")
        ' The sixteen extra channels are added only when the interface type equals "BBTKv2ELITE".
        ' In that case a box holds 36 entries; for any other value, including Nothing, it keeps
        ' the base 20.
        If strInterfaceType = "BBTKv2ELITE" Then
            ' The eight extra outputs take positions 20 to 27, directly after the base list.
            cboCustomDiv0.Items.Add("TTLe out 1")
            ' With the extra channels present, TTLe out 1 sits at position 20, so TTLe out k sits
            ' at 19 + k. TTLe out 8 therefore sits at 27.
            cboCustomDiv0.Items.Add("TTLe out 2")
            cboCustomDiv0.Items.Add("TTLe out 3")
            cboCustomDiv0.Items.Add("TTLe out 4")
            cboCustomDiv0.Items.Add("TTLe out 5")
            cboCustomDiv0.Items.Add("TTLe out 6")
            cboCustomDiv0.Items.Add("TTLe out 7")
            ' When the branch is taken for box 0, its count goes from 20 to 28 after the outputs
            ' and from 28 to 36 after the inputs. When the branch is skipped, the count stays at
            ' 20 and positions 20 to 35 do not exist in this box.
            cboCustomDiv0.Items.Add("TTLe out 8")
            ' The eight extra inputs take positions 28 to 35, so "TTLe in 8" is always the last
            ' entry when present.
            cboCustomDiv0.Items.Add("TTLe in 1")
            ' TTLe in k sits at 27 + k, so TTLe in 1 is at 28 and TTLe in 8 is at 35. The box's
            ' Items.Count then reads 36, against 20 when the block is skipped.
            cboCustomDiv0.Items.Add("TTLe in 2")
            cboCustomDiv0.Items.Add("TTLe in 3")
            cboCustomDiv0.Items.Add("TTLe in 4")
            cboCustomDiv0.Items.Add("TTLe in 5")
            cboCustomDiv0.Items.Add("TTLe in 6")
            cboCustomDiv0.Items.Add("TTLe in 7")
            cboCustomDiv0.Items.Add("TTLe in 8")

        End If


        ' Box 1 receives exactly the same twenty base entries in the same order as box 0, so a
        ' position taken from one box names the same channel in any other box. A new channel added
        ' to one block must be added at the same place in all twenty blocks to keep that true.
        cboCustomDiv1.Items.Add("Sounder 1")
        cboCustomDiv1.Items.Add("Sounder 2")
        cboCustomDiv1.Items.Add("TTL out 1")
        cboCustomDiv1.Items.Add("TTL out 2")
        cboCustomDiv1.Items.Add("Act close 1")
        cboCustomDiv1.Items.Add("Act close 2")
        cboCustomDiv1.Items.Add("Act close 3")
        cboCustomDiv1.Items.Add("Act close 4")
        cboCustomDiv1.Items.Add("Mic 1")
        cboCustomDiv1.Items.Add("Mic 2")
        cboCustomDiv1.Items.Add("TTL in 1")
        cboCustomDiv1.Items.Add("TTL in 2")
        cboCustomDiv1.Items.Add("Opto 1")
        cboCustomDiv1.Items.Add("Opto 2")
        cboCustomDiv1.Items.Add("Opto 3")
        cboCustomDiv1.Items.Add("Opto 4")
        cboCustomDiv1.Items.Add("Keypad 1")
        cboCustomDiv1.Items.Add("Keypad 2")
        cboCustomDiv1.Items.Add("Keypad 3")
        cboCustomDiv1.Items.Add("Keypad 4")
        ' The interface type is read again for each box, but nothing in this handler assigns it.
        ' As a result, all twenty boxes end up with the same 20 or 36 entries.
        If strInterfaceType = "BBTKv2ELITE" Then
            ' Inside the branch the sixteen extra entries again follow the base list directly. Box
            ' 1 reaches 36 entries with the same positions 20 to 35 as box 0.
            cboCustomDiv1.Items.Add("TTLe out 1")
            cboCustomDiv1.Items.Add("TTLe out 2")
            cboCustomDiv1.Items.Add("TTLe out 3")
            cboCustomDiv1.Items.Add("TTLe out 4")
            cboCustomDiv1.Items.Add("TTLe out 5")
            cboCustomDiv1.Items.Add("TTLe out 6")
            cboCustomDiv1.Items.Add("TTLe out 7")
            cboCustomDiv1.Items.Add("TTLe out 8")
            ' Outputs still come before inputs in box 1, so TTLe in 1 is at 28 here as well.
            ' Keeping this order in every box is what lets one position mean one channel across
            ' all twenty boxes.
            cboCustomDiv1.Items.Add("TTLe in 1")
            cboCustomDiv1.Items.Add("TTLe in 2")
            cboCustomDiv1.Items.Add("TTLe in 3")
            cboCustomDiv1.Items.Add("TTLe in 4")
            cboCustomDiv1.Items.Add("TTLe in 5")
            cboCustomDiv1.Items.Add("TTLe in 6")
            cboCustomDiv1.Items.Add("TTLe in 7")
            cboCustomDiv1.Items.Add("TTLe in 8")
        End If


        ' Every box block has the same shape: twenty unconditional adds followed by sixteen
        ' conditional ones. From block to block, only the box receiving the entries changes. For N
        ' from 0 to 19, box N is the one thing that differs between the blocks.
        cboCustomDiv2.Items.Add("Sounder 1")
        cboCustomDiv2.Items.Add("Sounder 2")
        cboCustomDiv2.Items.Add("TTL out 1")
        cboCustomDiv2.Items.Add("TTL out 2")
        cboCustomDiv2.Items.Add("Act close 1")
        cboCustomDiv2.Items.Add("Act close 2")
        cboCustomDiv2.Items.Add("Act close 3")
        cboCustomDiv2.Items.Add("Act close 4")
        cboCustomDiv2.Items.Add("Mic 1")
        cboCustomDiv2.Items.Add("Mic 2")
        cboCustomDiv2.Items.Add("TTL in 1")
        cboCustomDiv2.Items.Add("TTL in 2")
        cboCustomDiv2.Items.Add("Opto 1")
        cboCustomDiv2.Items.Add("Opto 2")
        cboCustomDiv2.Items.Add("Opto 3")
        cboCustomDiv2.Items.Add("Opto 4")
        cboCustomDiv2.Items.Add("Keypad 1")
        cboCustomDiv2.Items.Add("Keypad 2")
        cboCustomDiv2.Items.Add("Keypad 3")
        cboCustomDiv2.Items.Add("Keypad 4")
        ' The comparison is a whole-string equality. A value with extra spaces or other text
        ' around it does not match, and the box keeps its base list. Case sensitivity follows the
        ' project's Option Compare setting. Under the default binary setting, a value that differs
        ' only in letter case also fails to match.
        If strInterfaceType = "BBTKv2ELITE" Then
            cboCustomDiv2.Items.Add("TTLe out 1")
            cboCustomDiv2.Items.Add("TTLe out 2")
            cboCustomDiv2.Items.Add("TTLe out 3")
            cboCustomDiv2.Items.Add("TTLe out 4")
            cboCustomDiv2.Items.Add("TTLe out 5")
            cboCustomDiv2.Items.Add("TTLe out 6")
            cboCustomDiv2.Items.Add("TTLe out 7")
            cboCustomDiv2.Items.Add("TTLe out 8")
            cboCustomDiv2.Items.Add("TTLe in 1")
            cboCustomDiv2.Items.Add("TTLe in 2")
            cboCustomDiv2.Items.Add("TTLe in 3")
            cboCustomDiv2.Items.Add("TTLe in 4")
            cboCustomDiv2.Items.Add("TTLe in 5")
            cboCustomDiv2.Items.Add("TTLe in 6")
            cboCustomDiv2.Items.Add("TTLe in 7")
            cboCustomDiv2.Items.Add("TTLe in 8")
        End If


        ' Items.Add does not reject a string already in the list. Each box gets each label once
        ' here only because each block runs once per load. Running a block a second time on the
        ' same box would append a second copy of every entry, starting at position 20 or 36.
        cboCustomDiv3.Items.Add("Sounder 1")
        cboCustomDiv3.Items.Add("Sounder 2")
        cboCustomDiv3.Items.Add("TTL out 1")
        cboCustomDiv3.Items.Add("TTL out 2")
        cboCustomDiv3.Items.Add("Act close 1")
        cboCustomDiv3.Items.Add("Act close 2")
        cboCustomDiv3.Items.Add("Act close 3")
        cboCustomDiv3.Items.Add("Act close 4")
        cboCustomDiv3.Items.Add("Mic 1")
        cboCustomDiv3.Items.Add("Mic 2")
        cboCustomDiv3.Items.Add("TTL in 1")
        cboCustomDiv3.Items.Add("TTL in 2")
        cboCustomDiv3.Items.Add("Opto 1")
        cboCustomDiv3.Items.Add("Opto 2")
        cboCustomDiv3.Items.Add("Opto 3")
        cboCustomDiv3.Items.Add("Opto 4")
        cboCustomDiv3.Items.Add("Keypad 1")
        cboCustomDiv3.Items.Add("Keypad 2")
        cboCustomDiv3.Items.Add("Keypad 3")
        cboCustomDiv3.Items.Add("Keypad 4")
        If strInterfaceType = "BBTKv2ELITE" Then
            cboCustomDiv3.Items.Add("TTLe out 1")
            cboCustomDiv3.Items.Add("TTLe out 2")
            cboCustomDiv3.Items.Add("TTLe out 3")
            cboCustomDiv3.Items.Add("TTLe out 4")
            cboCustomDiv3.Items.Add("TTLe out 5")
            cboCustomDiv3.Items.Add("TTLe out 6")
            cboCustomDiv3.Items.Add("TTLe out 7")
            cboCustomDiv3.Items.Add("TTLe out 8")
            cboCustomDiv3.Items.Add("TTLe in 1")
            cboCustomDiv3.Items.Add("TTLe in 2")
            cboCustomDiv3.Items.Add("TTLe in 3")
            cboCustomDiv3.Items.Add("TTLe in 4")
            cboCustomDiv3.Items.Add("TTLe in 5")
            cboCustomDiv3.Items.Add("TTLe in 6")
            cboCustomDiv3.Items.Add("TTLe in 7")
            cboCustomDiv3.Items.Add("TTLe in 8")
        End If


        ' For the base lists, the handler makes 400 Add calls across all twenty boxes (20 boxes
        ' times 20 entries). It makes 320 more (20 times 16) when the extra channels are included,
        ' for 720 in total.
        cboCustomDiv4.Items.Add("Sounder 1")
        cboCustomDiv4.Items.Add("Sounder 2")
        cboCustomDiv4.Items.Add("TTL out 1")
        cboCustomDiv4.Items.Add("TTL out 2")
        cboCustomDiv4.Items.Add("Act close 1")
        cboCustomDiv4.Items.Add("Act close 2")
        cboCustomDiv4.Items.Add("Act close 3")
        cboCustomDiv4.Items.Add("Act close 4")
        cboCustomDiv4.Items.Add("Mic 1")
        cboCustomDiv4.Items.Add("Mic 2")
        cboCustomDiv4.Items.Add("TTL in 1")
        cboCustomDiv4.Items.Add("TTL in 2")
        cboCustomDiv4.Items.Add("Opto 1")
        cboCustomDiv4.Items.Add("Opto 2")
        cboCustomDiv4.Items.Add("Opto 3")
        cboCustomDiv4.Items.Add("Opto 4")
        cboCustomDiv4.Items.Add("Keypad 1")
        cboCustomDiv4.Items.Add("Keypad 2")
        cboCustomDiv4.Items.Add("Keypad 3")
        cboCustomDiv4.Items.Add("Keypad 4")
        If strInterfaceType = "BBTKv2ELITE" Then
            cboCustomDiv4.Items.Add("TTLe out 1")
            cboCustomDiv4.Items.Add("TTLe out 2")
            cboCustomDiv4.Items.Add("TTLe out 3")
            cboCustomDiv4.Items.Add("TTLe out 4")
            cboCustomDiv4.Items.Add("TTLe out 5")
            cboCustomDiv4.Items.Add("TTLe out 6")
            cboCustomDiv4.Items.Add("TTLe out 7")
            cboCustomDiv4.Items.Add("TTLe out 8")
            cboCustomDiv4.Items.Add("TTLe in 1")
            cboCustomDiv4.Items.Add("TTLe in 2")
            cboCustomDiv4.Items.Add("TTLe in 3")
            cboCustomDiv4.Items.Add("TTLe in 4")
            cboCustomDiv4.Items.Add("TTLe in 5")
            cboCustomDiv4.Items.Add("TTLe in 6")
            cboCustomDiv4.Items.Add("TTLe in 7")
            cboCustomDiv4.Items.Add("TTLe in 8")
        End If


        ' The number of channels per box and the number of lines are unrelated. Each of the twenty
        ' lines chooses from the same list of 20 or 36 channels, and nothing in this handler stops
        ' two lines from naming the same channel.
        cboCustomDiv5.Items.Add("Sounder 1")
        cboCustomDiv5.Items.Add("Sounder 2")
        cboCustomDiv5.Items.Add("TTL out 1")
        cboCustomDiv5.Items.Add("TTL out 2")
        cboCustomDiv5.Items.Add("Act close 1")
        cboCustomDiv5.Items.Add("Act close 2")
        cboCustomDiv5.Items.Add("Act close 3")
        cboCustomDiv5.Items.Add("Act close 4")
        cboCustomDiv5.Items.Add("Mic 1")
        cboCustomDiv5.Items.Add("Mic 2")
        cboCustomDiv5.Items.Add("TTL in 1")
        cboCustomDiv5.Items.Add("TTL in 2")
        cboCustomDiv5.Items.Add("Opto 1")
        cboCustomDiv5.Items.Add("Opto 2")
        cboCustomDiv5.Items.Add("Opto 3")
        cboCustomDiv5.Items.Add("Opto 4")
        cboCustomDiv5.Items.Add("Keypad 1")
        cboCustomDiv5.Items.Add("Keypad 2")
        cboCustomDiv5.Items.Add("Keypad 3")
        cboCustomDiv5.Items.Add("Keypad 4")
        If strInterfaceType = "BBTKv2ELITE" Then
            cboCustomDiv5.Items.Add("TTLe out 1")
            cboCustomDiv5.Items.Add("TTLe out 2")
            cboCustomDiv5.Items.Add("TTLe out 3")
            cboCustomDiv5.Items.Add("TTLe out 4")
            cboCustomDiv5.Items.Add("TTLe out 5")
            cboCustomDiv5.Items.Add("TTLe out 6")
            cboCustomDiv5.Items.Add("TTLe out 7")
            cboCustomDiv5.Items.Add("TTLe out 8")
            cboCustomDiv5.Items.Add("TTLe in 1")
            cboCustomDiv5.Items.Add("TTLe in 2")
            cboCustomDiv5.Items.Add("TTLe in 3")
            cboCustomDiv5.Items.Add("TTLe in 4")
            cboCustomDiv5.Items.Add("TTLe in 5")
            cboCustomDiv5.Items.Add("TTLe in 6")
            cboCustomDiv5.Items.Add("TTLe in 7")
            cboCustomDiv5.Items.Add("TTLe in 8")
        End If


        ' Each remaining block repeats the lists above for the next box. Every label string and
        ' its order match box 0 exactly, so only the box name on each line differs.
        cboCustomDiv6.Items.Add("Sounder 1")
        cboCustomDiv6.Items.Add("Sounder 2")
        cboCustomDiv6.Items.Add("TTL out 1")
        cboCustomDiv6.Items.Add("TTL out 2")
        cboCustomDiv6.Items.Add("Act close 1")
        cboCustomDiv6.Items.Add("Act close 2")
        cboCustomDiv6.Items.Add("Act close 3")
        cboCustomDiv6.Items.Add("Act close 4")
        cboCustomDiv6.Items.Add("Mic 1")
        cboCustomDiv6.Items.Add("Mic 2")
        cboCustomDiv6.Items.Add("TTL in 1")
        cboCustomDiv6.Items.Add("TTL in 2")
        cboCustomDiv6.Items.Add("Opto 1")
        cboCustomDiv6.Items.Add("Opto 2")
        cboCustomDiv6.Items.Add("Opto 3")
        cboCustomDiv6.Items.Add("Opto 4")
        cboCustomDiv6.Items.Add("Keypad 1")
        cboCustomDiv6.Items.Add("Keypad 2")
        cboCustomDiv6.Items.Add("Keypad 3")
        cboCustomDiv6.Items.Add("Keypad 4")
        If strInterfaceType = "BBTKv2ELITE" Then
            cboCustomDiv6.Items.Add("TTLe out 1")
            cboCustomDiv6.Items.Add("TTLe out 2")
            cboCustomDiv6.Items.Add("TTLe out 3")
            cboCustomDiv6.Items.Add("TTLe out 4")
            cboCustomDiv6.Items.Add("TTLe out 5")
            cboCustomDiv6.Items.Add("TTLe out 6")
            cboCustomDiv6.Items.Add("TTLe out 7")
            cboCustomDiv6.Items.Add("TTLe out 8")
            cboCustomDiv6.Items.Add("TTLe in 1")
            cboCustomDiv6.Items.Add("TTLe in 2")
            cboCustomDiv6.Items.Add("TTLe in 3")
            cboCustomDiv6.Items.Add("TTLe in 4")
            cboCustomDiv6.Items.Add("TTLe in 5")
            cboCustomDiv6.Items.Add("TTLe in 6")
            cboCustomDiv6.Items.Add("TTLe in 7")
            cboCustomDiv6.Items.Add("TTLe in 8")
        End If


        ' Filling a list sets no selected index here. The text each box shows comes only from the
        ' step after all twenty lists are done.
        cboCustomDiv7.Items.Add("Sounder 1")
        cboCustomDiv7.Items.Add("Sounder 2")
        cboCustomDiv7.Items.Add("TTL out 1")
        cboCustomDiv7.Items.Add("TTL out 2")
        cboCustomDiv7.Items.Add("Act close 1")
        cboCustomDiv7.Items.Add("Act close 2")
        cboCustomDiv7.Items.Add("Act close 3")
        cboCustomDiv7.Items.Add("Act close 4")
        cboCustomDiv7.Items.Add("Mic 1")
        cboCustomDiv7.Items.Add("Mic 2")
        cboCustomDiv7.Items.Add("TTL in 1")
        cboCustomDiv7.Items.Add("TTL in 2")
        cboCustomDiv7.Items.Add("Opto 1")
        cboCustomDiv7.Items.Add("Opto 2")
        cboCustomDiv7.Items.Add("Opto 3")
        cboCustomDiv7.Items.Add("Opto 4")
        cboCustomDiv7.Items.Add("Keypad 1")
        cboCustomDiv7.Items.Add("Keypad 2")
        cboCustomDiv7.Items.Add("Keypad 3")
        cboCustomDiv7.Items.Add("Keypad 4")
        If strInterfaceType = "BBTKv2ELITE" Then
            cboCustomDiv7.Items.Add("TTLe out 1")
            cboCustomDiv7.Items.Add("TTLe out 2")
            cboCustomDiv7.Items.Add("TTLe out 3")
            cboCustomDiv7.Items.Add("TTLe out 4")
            cboCustomDiv7.Items.Add("TTLe out 5")
            cboCustomDiv7.Items.Add("TTLe out 6")
            cboCustomDiv7.Items.Add("TTLe out 7")
            cboCustomDiv7.Items.Add("TTLe out 8")
            cboCustomDiv7.Items.Add("TTLe in 1")
            cboCustomDiv7.Items.Add("TTLe in 2")
            cboCustomDiv7.Items.Add("TTLe in 3")
            cboCustomDiv7.Items.Add("TTLe in 4")
            cboCustomDiv7.Items.Add("TTLe in 5")
            cboCustomDiv7.Items.Add("TTLe in 6")
            cboCustomDiv7.Items.Add("TTLe in 7")
            cboCustomDiv7.Items.Add("TTLe in 8")
        End If


        ' Box 8 pairs with scope division 8 and preview division 8. The number in the box name is
        ' the only thing that ties a list to its line.
        cboCustomDiv8.Items.Add("Sounder 1")
        cboCustomDiv8.Items.Add("Sounder 2")
        cboCustomDiv8.Items.Add("TTL out 1")
        cboCustomDiv8.Items.Add("TTL out 2")
        cboCustomDiv8.Items.Add("Act close 1")
        cboCustomDiv8.Items.Add("Act close 2")
        cboCustomDiv8.Items.Add("Act close 3")
        cboCustomDiv8.Items.Add("Act close 4")
        cboCustomDiv8.Items.Add("Mic 1")
        cboCustomDiv8.Items.Add("Mic 2")
        cboCustomDiv8.Items.Add("TTL in 1")
        cboCustomDiv8.Items.Add("TTL in 2")
        cboCustomDiv8.Items.Add("Opto 1")
        cboCustomDiv8.Items.Add("Opto 2")
        cboCustomDiv8.Items.Add("Opto 3")
        cboCustomDiv8.Items.Add("Opto 4")
        cboCustomDiv8.Items.Add("Keypad 1")
        cboCustomDiv8.Items.Add("Keypad 2")
        cboCustomDiv8.Items.Add("Keypad 3")
        cboCustomDiv8.Items.Add("Keypad 4")
        If strInterfaceType = "BBTKv2ELITE" Then
            cboCustomDiv8.Items.Add("TTLe out 1")
            cboCustomDiv8.Items.Add("TTLe out 2")
            cboCustomDiv8.Items.Add("TTLe out 3")
            cboCustomDiv8.Items.Add("TTLe out 4")
            cboCustomDiv8.Items.Add("TTLe out 5")
            cboCustomDiv8.Items.Add("TTLe out 6")
            cboCustomDiv8.Items.Add("TTLe out 7")
            cboCustomDiv8.Items.Add("TTLe out 8")
            cboCustomDiv8.Items.Add("TTLe in 1")
            cboCustomDiv8.Items.Add("TTLe in 2")
            cboCustomDiv8.Items.Add("TTLe in 3")
            cboCustomDiv8.Items.Add("TTLe in 4")
            cboCustomDiv8.Items.Add("TTLe in 5")
            cboCustomDiv8.Items.Add("TTLe in 6")
            cboCustomDiv8.Items.Add("TTLe in 7")
            cboCustomDiv8.Items.Add("TTLe in 8")
        End If


        ' Box 9 ends the single-digit names. The blocks for boxes 10 to 19 use two-digit names but
        ' are otherwise identical. A search for a box by name must match the whole name, because
        ' cboCustomDiv1 is also the start of cboCustomDiv10 to cboCustomDiv19.
        cboCustomDiv9.Items.Add("Sounder 1")
        cboCustomDiv9.Items.Add("Sounder 2")
        cboCustomDiv9.Items.Add("TTL out 1")
        cboCustomDiv9.Items.Add("TTL out 2")
        cboCustomDiv9.Items.Add("Act close 1")
        cboCustomDiv9.Items.Add("Act close 2")
        cboCustomDiv9.Items.Add("Act close 3")
        cboCustomDiv9.Items.Add("Act close 4")
        cboCustomDiv9.Items.Add("Mic 1")
        cboCustomDiv9.Items.Add("Mic 2")
        cboCustomDiv9.Items.Add("TTL in 1")
        cboCustomDiv9.Items.Add("TTL in 2")
        cboCustomDiv9.Items.Add("Opto 1")
        cboCustomDiv9.Items.Add("Opto 2")
        cboCustomDiv9.Items.Add("Opto 3")
        cboCustomDiv9.Items.Add("Opto 4")
        cboCustomDiv9.Items.Add("Keypad 1")
        cboCustomDiv9.Items.Add("Keypad 2")
        cboCustomDiv9.Items.Add("Keypad 3")
        cboCustomDiv9.Items.Add("Keypad 4")
        If strInterfaceType = "BBTKv2ELITE" Then
            cboCustomDiv9.Items.Add("TTLe out 1")
            cboCustomDiv9.Items.Add("TTLe out 2")
            cboCustomDiv9.Items.Add("TTLe out 3")
            cboCustomDiv9.Items.Add("TTLe out 4")
            cboCustomDiv9.Items.Add("TTLe out 5")
            cboCustomDiv9.Items.Add("TTLe out 6")
            cboCustomDiv9.Items.Add("TTLe out 7")
            cboCustomDiv9.Items.Add("TTLe out 8")
            cboCustomDiv9.Items.Add("TTLe in 1")
            cboCustomDiv9.Items.Add("TTLe in 2")
            cboCustomDiv9.Items.Add("TTLe in 3")
            cboCustomDiv9.Items.Add("TTLe in 4")
            cboCustomDiv9.Items.Add("TTLe in 5")
            cboCustomDiv9.Items.Add("TTLe in 6")
            cboCustomDiv9.Items.Add("TTLe in 7")
            cboCustomDiv9.Items.Add("TTLe in 8")
        End If


        ' Box 10 and every later box follow the same order of entries. Position 12, for example,
        ' means Opto 1 in box 10 just as it does in box 0.
        cboCustomDiv10.Items.Add("Sounder 1")
        cboCustomDiv10.Items.Add("Sounder 2")
        cboCustomDiv10.Items.Add("TTL out 1")
        cboCustomDiv10.Items.Add("TTL out 2")
        cboCustomDiv10.Items.Add("Act close 1")
        cboCustomDiv10.Items.Add("Act close 2")
        cboCustomDiv10.Items.Add("Act close 3")
        cboCustomDiv10.Items.Add("Act close 4")
        cboCustomDiv10.Items.Add("Mic 1")
        cboCustomDiv10.Items.Add("Mic 2")
        cboCustomDiv10.Items.Add("TTL in 1")
        cboCustomDiv10.Items.Add("TTL in 2")
        cboCustomDiv10.Items.Add("Opto 1")
        cboCustomDiv10.Items.Add("Opto 2")
        cboCustomDiv10.Items.Add("Opto 3")
        cboCustomDiv10.Items.Add("Opto 4")
        cboCustomDiv10.Items.Add("Keypad 1")
        cboCustomDiv10.Items.Add("Keypad 2")
        cboCustomDiv10.Items.Add("Keypad 3")
        cboCustomDiv10.Items.Add("Keypad 4")
        If strInterfaceType = "BBTKv2ELITE" Then
            cboCustomDiv10.Items.Add("TTLe out 1")
            cboCustomDiv10.Items.Add("TTLe out 2")
            cboCustomDiv10.Items.Add("TTLe out 3")
            cboCustomDiv10.Items.Add("TTLe out 4")
            cboCustomDiv10.Items.Add("TTLe out 5")
            cboCustomDiv10.Items.Add("TTLe out 6")
            cboCustomDiv10.Items.Add("TTLe out 7")
            cboCustomDiv10.Items.Add("TTLe out 8")
            cboCustomDiv10.Items.Add("TTLe in 1")
            cboCustomDiv10.Items.Add("TTLe in 2")
            cboCustomDiv10.Items.Add("TTLe in 3")
            cboCustomDiv10.Items.Add("TTLe in 4")
            cboCustomDiv10.Items.Add("TTLe in 5")
            cboCustomDiv10.Items.Add("TTLe in 6")
            cboCustomDiv10.Items.Add("TTLe in 7")
            cboCustomDiv10.Items.Add("TTLe in 8")
        End If

        ' No block reads another box, so the twenty blocks would build the same lists in any
        ' order. Only the order of the Add calls within a block fixes the positions.
        cboCustomDiv11.Items.Add("Sounder 1")
        cboCustomDiv11.Items.Add("Sounder 2")
        cboCustomDiv11.Items.Add("TTL out 1")
        cboCustomDiv11.Items.Add("TTL out 2")
        cboCustomDiv11.Items.Add("Act close 1")
        cboCustomDiv11.Items.Add("Act close 2")
        cboCustomDiv11.Items.Add("Act close 3")
        cboCustomDiv11.Items.Add("Act close 4")
        cboCustomDiv11.Items.Add("Mic 1")
        cboCustomDiv11.Items.Add("Mic 2")
        cboCustomDiv11.Items.Add("TTL in 1")
        cboCustomDiv11.Items.Add("TTL in 2")
        cboCustomDiv11.Items.Add("Opto 1")
        cboCustomDiv11.Items.Add("Opto 2")
        cboCustomDiv11.Items.Add("Opto 3")
        cboCustomDiv11.Items.Add("Opto 4")
        cboCustomDiv11.Items.Add("Keypad 1")
        cboCustomDiv11.Items.Add("Keypad 2")
        cboCustomDiv11.Items.Add("Keypad 3")
        cboCustomDiv11.Items.Add("Keypad 4")
        If strInterfaceType = "BBTKv2ELITE" Then
            cboCustomDiv11.Items.Add("TTLe out 1")
            cboCustomDiv11.Items.Add("TTLe out 2")
            cboCustomDiv11.Items.Add("TTLe out 3")
            cboCustomDiv11.Items.Add("TTLe out 4")
            cboCustomDiv11.Items.Add("TTLe out 5")
            cboCustomDiv11.Items.Add("TTLe out 6")
            cboCustomDiv11.Items.Add("TTLe out 7")
            cboCustomDiv11.Items.Add("TTLe out 8")
            cboCustomDiv11.Items.Add("TTLe in 1")
            cboCustomDiv11.Items.Add("TTLe in 2")
            cboCustomDiv11.Items.Add("TTLe in 3")
            cboCustomDiv11.Items.Add("TTLe in 4")
            cboCustomDiv11.Items.Add("TTLe in 5")
            cboCustomDiv11.Items.Add("TTLe in 6")
            cboCustomDiv11.Items.Add("TTLe in 7")
            cboCustomDiv11.Items.Add("TTLe in 8")
        End If


        ' If the extra channels are present in one box, they are present in all of them. A
        ' position above 19 is therefore valid in every box or in none. Position 35 exists in box
        ' 12 exactly when it exists in box 0.
        cboCustomDiv12.Items.Add("Sounder 1")
        cboCustomDiv12.Items.Add("Sounder 2")
        cboCustomDiv12.Items.Add("TTL out 1")
        cboCustomDiv12.Items.Add("TTL out 2")
        cboCustomDiv12.Items.Add("Act close 1")
        cboCustomDiv12.Items.Add("Act close 2")
        cboCustomDiv12.Items.Add("Act close 3")
        cboCustomDiv12.Items.Add("Act close 4")
        cboCustomDiv12.Items.Add("Mic 1")
        cboCustomDiv12.Items.Add("Mic 2")
        cboCustomDiv12.Items.Add("TTL in 1")
        cboCustomDiv12.Items.Add("TTL in 2")
        cboCustomDiv12.Items.Add("Opto 1")
        cboCustomDiv12.Items.Add("Opto 2")
        cboCustomDiv12.Items.Add("Opto 3")
        cboCustomDiv12.Items.Add("Opto 4")
        cboCustomDiv12.Items.Add("Keypad 1")
        cboCustomDiv12.Items.Add("Keypad 2")
        cboCustomDiv12.Items.Add("Keypad 3")
        cboCustomDiv12.Items.Add("Keypad 4")
        If strInterfaceType = "BBTKv2ELITE" Then
            cboCustomDiv12.Items.Add("TTLe out 1")
            cboCustomDiv12.Items.Add("TTLe out 2")
            cboCustomDiv12.Items.Add("TTLe out 3")
            cboCustomDiv12.Items.Add("TTLe out 4")
            cboCustomDiv12.Items.Add("TTLe out 5")
            cboCustomDiv12.Items.Add("TTLe out 6")
            cboCustomDiv12.Items.Add("TTLe out 7")
            cboCustomDiv12.Items.Add("TTLe out 8")
            cboCustomDiv12.Items.Add("TTLe in 1")
            cboCustomDiv12.Items.Add("TTLe in 2")
            cboCustomDiv12.Items.Add("TTLe in 3")
            cboCustomDiv12.Items.Add("TTLe in 4")
            cboCustomDiv12.Items.Add("TTLe in 5")
            cboCustomDiv12.Items.Add("TTLe in 6")
            cboCustomDiv12.Items.Add("TTLe in 7")
            cboCustomDiv12.Items.Add("TTLe in 8")
        End If


        ' In box 13, as in every box, position 16 is Keypad 1. When the extra channels are
        ' present, position 29 is TTLe in 2.
        cboCustomDiv13.Items.Add("Sounder 1")
        cboCustomDiv13.Items.Add("Sounder 2")
        cboCustomDiv13.Items.Add("TTL out 1")
        cboCustomDiv13.Items.Add("TTL out 2")
        cboCustomDiv13.Items.Add("Act close 1")
        cboCustomDiv13.Items.Add("Act close 2")
        cboCustomDiv13.Items.Add("Act close 3")
        cboCustomDiv13.Items.Add("Act close 4")
        cboCustomDiv13.Items.Add("Mic 1")
        cboCustomDiv13.Items.Add("Mic 2")
        cboCustomDiv13.Items.Add("TTL in 1")
        cboCustomDiv13.Items.Add("TTL in 2")
        cboCustomDiv13.Items.Add("Opto 1")
        cboCustomDiv13.Items.Add("Opto 2")
        cboCustomDiv13.Items.Add("Opto 3")
        cboCustomDiv13.Items.Add("Opto 4")
        cboCustomDiv13.Items.Add("Keypad 1")
        cboCustomDiv13.Items.Add("Keypad 2")
        cboCustomDiv13.Items.Add("Keypad 3")
        cboCustomDiv13.Items.Add("Keypad 4")
        If strInterfaceType = "BBTKv2ELITE" Then
            cboCustomDiv13.Items.Add("TTLe out 1")
            cboCustomDiv13.Items.Add("TTLe out 2")
            cboCustomDiv13.Items.Add("TTLe out 3")
            cboCustomDiv13.Items.Add("TTLe out 4")
            cboCustomDiv13.Items.Add("TTLe out 5")
            cboCustomDiv13.Items.Add("TTLe out 6")
            cboCustomDiv13.Items.Add("TTLe out 7")
            cboCustomDiv13.Items.Add("TTLe out 8")
            cboCustomDiv13.Items.Add("TTLe in 1")
            cboCustomDiv13.Items.Add("TTLe in 2")
            cboCustomDiv13.Items.Add("TTLe in 3")
            cboCustomDiv13.Items.Add("TTLe in 4")
            cboCustomDiv13.Items.Add("TTLe in 5")
            cboCustomDiv13.Items.Add("TTLe in 6")
            cboCustomDiv13.Items.Add("TTLe in 7")
            cboCustomDiv13.Items.Add("TTLe in 8")
        End If


        ' The entries use the same spelling in every block, spaces and letter case included. A
        ' label spelled differently in one block would make that box's list differ from the
        ' others, even though its count stayed the same.
        cboCustomDiv14.Items.Add("Sounder 1")
        cboCustomDiv14.Items.Add("Sounder 2")
        cboCustomDiv14.Items.Add("TTL out 1")
        cboCustomDiv14.Items.Add("TTL out 2")
        cboCustomDiv14.Items.Add("Act close 1")
        cboCustomDiv14.Items.Add("Act close 2")
        cboCustomDiv14.Items.Add("Act close 3")
        cboCustomDiv14.Items.Add("Act close 4")
        cboCustomDiv14.Items.Add("Mic 1")
        cboCustomDiv14.Items.Add("Mic 2")
        cboCustomDiv14.Items.Add("TTL in 1")
        cboCustomDiv14.Items.Add("TTL in 2")
        cboCustomDiv14.Items.Add("Opto 1")
        cboCustomDiv14.Items.Add("Opto 2")
        cboCustomDiv14.Items.Add("Opto 3")
        cboCustomDiv14.Items.Add("Opto 4")
        cboCustomDiv14.Items.Add("Keypad 1")
        cboCustomDiv14.Items.Add("Keypad 2")
        cboCustomDiv14.Items.Add("Keypad 3")
        cboCustomDiv14.Items.Add("Keypad 4")
        If strInterfaceType = "BBTKv2ELITE" Then
            cboCustomDiv14.Items.Add("TTLe out 1")
            cboCustomDiv14.Items.Add("TTLe out 2")
            cboCustomDiv14.Items.Add("TTLe out 3")
            cboCustomDiv14.Items.Add("TTLe out 4")
            cboCustomDiv14.Items.Add("TTLe out 5")
            cboCustomDiv14.Items.Add("TTLe out 6")
            cboCustomDiv14.Items.Add("TTLe out 7")
            cboCustomDiv14.Items.Add("TTLe out 8")
            cboCustomDiv14.Items.Add("TTLe in 1")
            cboCustomDiv14.Items.Add("TTLe in 2")
            cboCustomDiv14.Items.Add("TTLe in 3")
            cboCustomDiv14.Items.Add("TTLe in 4")
            cboCustomDiv14.Items.Add("TTLe in 5")
            cboCustomDiv14.Items.Add("TTLe in 6")
            cboCustomDiv14.Items.Add("TTLe in 7")
            cboCustomDiv14.Items.Add("TTLe in 8")
        End If

        ' Box 15 gets the same 20 base entries. Here, as elsewhere, positions 12 to 15 hold Opto 1
        ' to Opto 4.
        cboCustomDiv15.Items.Add("Sounder 1")
        cboCustomDiv15.Items.Add("Sounder 2")
        cboCustomDiv15.Items.Add("TTL out 1")
        cboCustomDiv15.Items.Add("TTL out 2")
        cboCustomDiv15.Items.Add("Act close 1")
        cboCustomDiv15.Items.Add("Act close 2")
        cboCustomDiv15.Items.Add("Act close 3")
        cboCustomDiv15.Items.Add("Act close 4")
        cboCustomDiv15.Items.Add("Mic 1")
        cboCustomDiv15.Items.Add("Mic 2")
        cboCustomDiv15.Items.Add("TTL in 1")
        cboCustomDiv15.Items.Add("TTL in 2")
        cboCustomDiv15.Items.Add("Opto 1")
        cboCustomDiv15.Items.Add("Opto 2")
        cboCustomDiv15.Items.Add("Opto 3")
        cboCustomDiv15.Items.Add("Opto 4")
        cboCustomDiv15.Items.Add("Keypad 1")
        cboCustomDiv15.Items.Add("Keypad 2")
        cboCustomDiv15.Items.Add("Keypad 3")
        cboCustomDiv15.Items.Add("Keypad 4")
        If strInterfaceType = "BBTKv2ELITE" Then
            cboCustomDiv15.Items.Add("TTLe out 1")
            cboCustomDiv15.Items.Add("TTLe out 2")
            cboCustomDiv15.Items.Add("TTLe out 3")
            cboCustomDiv15.Items.Add("TTLe out 4")
            cboCustomDiv15.Items.Add("TTLe out 5")
            cboCustomDiv15.Items.Add("TTLe out 6")
            cboCustomDiv15.Items.Add("TTLe out 7")
            cboCustomDiv15.Items.Add("TTLe out 8")
            cboCustomDiv15.Items.Add("TTLe in 1")
            cboCustomDiv15.Items.Add("TTLe in 2")
            cboCustomDiv15.Items.Add("TTLe in 3")
            cboCustomDiv15.Items.Add("TTLe in 4")
            cboCustomDiv15.Items.Add("TTLe in 5")
            cboCustomDiv15.Items.Add("TTLe in 6")
            cboCustomDiv15.Items.Add("TTLe in 7")
            cboCustomDiv15.Items.Add("TTLe in 8")
        End If


        ' Box 16 starts the last four blocks. Like every other box, it holds Keypad 1 to 4 at
        ' positions 16 to 19, the end of the base list.
        cboCustomDiv16.Items.Add("Sounder 1")
        cboCustomDiv16.Items.Add("Sounder 2")
        cboCustomDiv16.Items.Add("TTL out 1")
        cboCustomDiv16.Items.Add("TTL out 2")
        cboCustomDiv16.Items.Add("Act close 1")
        cboCustomDiv16.Items.Add("Act close 2")
        cboCustomDiv16.Items.Add("Act close 3")
        cboCustomDiv16.Items.Add("Act close 4")
        cboCustomDiv16.Items.Add("Mic 1")
        cboCustomDiv16.Items.Add("Mic 2")
        cboCustomDiv16.Items.Add("TTL in 1")
        cboCustomDiv16.Items.Add("TTL in 2")
        cboCustomDiv16.Items.Add("Opto 1")
        cboCustomDiv16.Items.Add("Opto 2")
        cboCustomDiv16.Items.Add("Opto 3")
        cboCustomDiv16.Items.Add("Opto 4")
        cboCustomDiv16.Items.Add("Keypad 1")
        cboCustomDiv16.Items.Add("Keypad 2")
        cboCustomDiv16.Items.Add("Keypad 3")
        cboCustomDiv16.Items.Add("Keypad 4")
        If strInterfaceType = "BBTKv2ELITE" Then
            cboCustomDiv16.Items.Add("TTLe out 1")
            cboCustomDiv16.Items.Add("TTLe out 2")
            cboCustomDiv16.Items.Add("TTLe out 3")
            cboCustomDiv16.Items.Add("TTLe out 4")
            cboCustomDiv16.Items.Add("TTLe out 5")
            cboCustomDiv16.Items.Add("TTLe out 6")
            cboCustomDiv16.Items.Add("TTLe out 7")
            cboCustomDiv16.Items.Add("TTLe out 8")
            cboCustomDiv16.Items.Add("TTLe in 1")
            cboCustomDiv16.Items.Add("TTLe in 2")
            cboCustomDiv16.Items.Add("TTLe in 3")
            cboCustomDiv16.Items.Add("TTLe in 4")
            cboCustomDiv16.Items.Add("TTLe in 5")
            cboCustomDiv16.Items.Add("TTLe in 6")
            cboCustomDiv16.Items.Add("TTLe in 7")
            cboCustomDiv16.Items.Add("TTLe in 8")
        End If


        ' Box 17's list, like every other, is complete before any box receives text. No text is
        ' written into a box while lists are still being built.
        cboCustomDiv17.Items.Add("Sounder 1")
        cboCustomDiv17.Items.Add("Sounder 2")
        cboCustomDiv17.Items.Add("TTL out 1")
        cboCustomDiv17.Items.Add("TTL out 2")
        cboCustomDiv17.Items.Add("Act close 1")
        cboCustomDiv17.Items.Add("Act close 2")
        cboCustomDiv17.Items.Add("Act close 3")
        cboCustomDiv17.Items.Add("Act close 4")
        cboCustomDiv17.Items.Add("Mic 1")
        cboCustomDiv17.Items.Add("Mic 2")
        cboCustomDiv17.Items.Add("TTL in 1")
        cboCustomDiv17.Items.Add("TTL in 2")
        cboCustomDiv17.Items.Add("Opto 1")
        cboCustomDiv17.Items.Add("Opto 2")
        cboCustomDiv17.Items.Add("Opto 3")
        cboCustomDiv17.Items.Add("Opto 4")
        cboCustomDiv17.Items.Add("Keypad 1")
        cboCustomDiv17.Items.Add("Keypad 2")
        cboCustomDiv17.Items.Add("Keypad 3")
        cboCustomDiv17.Items.Add("Keypad 4")
        If strInterfaceType = "BBTKv2ELITE" Then
            cboCustomDiv17.Items.Add("TTLe out 1")
            cboCustomDiv17.Items.Add("TTLe out 2")
            cboCustomDiv17.Items.Add("TTLe out 3")
            cboCustomDiv17.Items.Add("TTLe out 4")
            cboCustomDiv17.Items.Add("TTLe out 5")
            cboCustomDiv17.Items.Add("TTLe out 6")
            cboCustomDiv17.Items.Add("TTLe out 7")
            cboCustomDiv17.Items.Add("TTLe out 8")
            cboCustomDiv17.Items.Add("TTLe in 1")
            cboCustomDiv17.Items.Add("TTLe in 2")
            cboCustomDiv17.Items.Add("TTLe in 3")
            cboCustomDiv17.Items.Add("TTLe in 4")
            cboCustomDiv17.Items.Add("TTLe in 5")
            cboCustomDiv17.Items.Add("TTLe in 6")
            cboCustomDiv17.Items.Add("TTLe in 7")
            cboCustomDiv17.Items.Add("TTLe in 8")
        End If


        ' Box 18 is filled the same way. An exception in any of these Add calls would stop the
        ' handler before box 19 is filled and before any box gets its text.
        cboCustomDiv18.Items.Add("Sounder 1")
        cboCustomDiv18.Items.Add("Sounder 2")
        cboCustomDiv18.Items.Add("TTL out 1")
        cboCustomDiv18.Items.Add("TTL out 2")
        cboCustomDiv18.Items.Add("Act close 1")
        cboCustomDiv18.Items.Add("Act close 2")
        cboCustomDiv18.Items.Add("Act close 3")
        cboCustomDiv18.Items.Add("Act close 4")
        cboCustomDiv18.Items.Add("Mic 1")
        cboCustomDiv18.Items.Add("Mic 2")
        cboCustomDiv18.Items.Add("TTL in 1")
        cboCustomDiv18.Items.Add("TTL in 2")
        cboCustomDiv18.Items.Add("Opto 1")
        cboCustomDiv18.Items.Add("Opto 2")
        cboCustomDiv18.Items.Add("Opto 3")
        cboCustomDiv18.Items.Add("Opto 4")
        cboCustomDiv18.Items.Add("Keypad 1")
        cboCustomDiv18.Items.Add("Keypad 2")
        cboCustomDiv18.Items.Add("Keypad 3")
        cboCustomDiv18.Items.Add("Keypad 4")
        If strInterfaceType = "BBTKv2ELITE" Then
            cboCustomDiv18.Items.Add("TTLe out 1")
            cboCustomDiv18.Items.Add("TTLe out 2")
            cboCustomDiv18.Items.Add("TTLe out 3")
            cboCustomDiv18.Items.Add("TTLe out 4")
            cboCustomDiv18.Items.Add("TTLe out 5")
            cboCustomDiv18.Items.Add("TTLe out 6")
            cboCustomDiv18.Items.Add("TTLe out 7")
            cboCustomDiv18.Items.Add("TTLe out 8")
            cboCustomDiv18.Items.Add("TTLe in 1")
            cboCustomDiv18.Items.Add("TTLe in 2")
            cboCustomDiv18.Items.Add("TTLe in 3")
            cboCustomDiv18.Items.Add("TTLe in 4")
            cboCustomDiv18.Items.Add("TTLe in 5")
            cboCustomDiv18.Items.Add("TTLe in 6")
            cboCustomDiv18.Items.Add("TTLe in 7")
            cboCustomDiv18.Items.Add("TTLe in 8")
        End If


        ' Box 19 is the last line's box. Once this block ends, all twenty lists are complete,
        ' before any box gets its text.
        cboCustomDiv19.Items.Add("Sounder 1")
        ' Box 19 receives the same list as every other box, so the last line offers the same
        ' channels as the first.
        cboCustomDiv19.Items.Add("Sounder 2")
        cboCustomDiv19.Items.Add("TTL out 1")
        cboCustomDiv19.Items.Add("TTL out 2")
        cboCustomDiv19.Items.Add("Act close 1")
        cboCustomDiv19.Items.Add("Act close 2")
        cboCustomDiv19.Items.Add("Act close 3")
        cboCustomDiv19.Items.Add("Act close 4")
        cboCustomDiv19.Items.Add("Mic 1")
        cboCustomDiv19.Items.Add("Mic 2")
        cboCustomDiv19.Items.Add("TTL in 1")
        cboCustomDiv19.Items.Add("TTL in 2")
        cboCustomDiv19.Items.Add("Opto 1")
        cboCustomDiv19.Items.Add("Opto 2")
        cboCustomDiv19.Items.Add("Opto 3")
        cboCustomDiv19.Items.Add("Opto 4")
        cboCustomDiv19.Items.Add("Keypad 1")
        cboCustomDiv19.Items.Add("Keypad 2")
        cboCustomDiv19.Items.Add("Keypad 3")
        cboCustomDiv19.Items.Add("Keypad 4")
        ' This is the last interface test in the handler. After it, every box holds the same
        ' count: 20 entries for all of them or 36 for all of them.
        If strInterfaceType = "BBTKv2ELITE" Then
            cboCustomDiv19.Items.Add("TTLe out 1")
            cboCustomDiv19.Items.Add("TTLe out 2")
            cboCustomDiv19.Items.Add("TTLe out 3")
            cboCustomDiv19.Items.Add("TTLe out 4")
            cboCustomDiv19.Items.Add("TTLe out 5")
            cboCustomDiv19.Items.Add("TTLe out 6")
            cboCustomDiv19.Items.Add("TTLe out 7")
            cboCustomDiv19.Items.Add("TTLe out 8")
            ' These are the last sixteen Add calls in the handler. They bring box 19 to 36 entries
            ' and complete the 720 calls counted for the case with the extra channels.
            cboCustomDiv19.Items.Add("TTLe in 1")
            cboCustomDiv19.Items.Add("TTLe in 2")
            cboCustomDiv19.Items.Add("TTLe in 3")
            cboCustomDiv19.Items.Add("TTLe in 4")
            cboCustomDiv19.Items.Add("TTLe in 5")
            cboCustomDiv19.Items.Add("TTLe in 6")
            cboCustomDiv19.Items.Add("TTLe in 7")
            cboCustomDiv19.Items.Add("TTLe in 8")
        End If

        '' show existing channels
        cboCustomDiv0.SelectedText = frmScopeNEW.yAxis.CustomDivisions(0).Text
        ' Box N takes the text of scope division N, and the pairing rests on the number alone.
        ' Renaming or reordering boxes must keep box N matched with division N. The label is
        ' written as the box's selected text rather than looked up in its item list, so no list
        ' position is chosen here.
        cboCustomDiv1.SelectedText = frmScopeNEW.yAxis.CustomDivisions(1).Text
        ' The remaining boxes take their text in the same index order as the scope divisions. Each
        ' read goes back to the scope itself, not to the snapshot or the preview.
        cboCustomDiv2.SelectedText = frmScopeNEW.yAxis.CustomDivisions(2).Text
        cboCustomDiv3.SelectedText = frmScopeNEW.yAxis.CustomDivisions(3).Text
        cboCustomDiv4.SelectedText = frmScopeNEW.yAxis.CustomDivisions(4).Text
        cboCustomDiv5.SelectedText = frmScopeNEW.yAxis.CustomDivisions(5).Text
        cboCustomDiv6.SelectedText = frmScopeNEW.yAxis.CustomDivisions(6).Text
        cboCustomDiv7.SelectedText = frmScopeNEW.yAxis.CustomDivisions(7).Text
        cboCustomDiv8.SelectedText = frmScopeNEW.yAxis.CustomDivisions(8).Text
        ' If a scope division's text is empty, the box receives empty text for that line. The
        ' handler does not substitute a default or pick the first list entry.
        cboCustomDiv9.SelectedText = frmScopeNEW.yAxis.CustomDivisions(9).Text
        cboCustomDiv10.SelectedText = frmScopeNEW.yAxis.CustomDivisions(10).Text
        cboCustomDiv11.SelectedText = frmScopeNEW.yAxis.CustomDivisions(11).Text
        cboCustomDiv12.SelectedText = frmScopeNEW.yAxis.CustomDivisions(12).Text
        cboCustomDiv13.SelectedText = frmScopeNEW.yAxis.CustomDivisions(13).Text
        ' Box 14 takes division 14's text. These twenty text writes touch only the boxes and leave
        ' the scope axis, the preview axis and the snapshot as they were.
        cboCustomDiv14.SelectedText = frmScopeNEW.yAxis.CustomDivisions(14).Text
        cboCustomDiv15.SelectedText = frmScopeNEW.yAxis.CustomDivisions(15).Text
        cboCustomDiv16.SelectedText = frmScopeNEW.yAxis.CustomDivisions(16).Text
        cboCustomDiv17.SelectedText = frmScopeNEW.yAxis.CustomDivisions(17).Text
        ' Nothing here checks that the label is one of the box's items. Without the extra
        ' channels, a scope label of TTLe out 3 is still written to the box, even though its list
        ' stops at Keypad 4.
        cboCustomDiv18.SelectedText = frmScopeNEW.yAxis.CustomDivisions(18).Text
        ' This is the last of the twenty lines. The preview timer is enabled right after it, once
        ' every box has its text.
        cboCustomDiv19.SelectedText = frmScopeNEW.yAxis.CustomDivisions(19).Text


        '' reconfigure live scope preview
        tmrScopePreview.Enabled = True


    End Sub

End Class
