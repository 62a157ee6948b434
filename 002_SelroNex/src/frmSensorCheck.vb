' Declares the controls and fields of a Windows Forms window whose class is split across partial
' files, and handles its construction and disposal. Construction runs InitializeComponent, where
' the designer pattern creates and wires the declared controls, so every control field below is
' Nothing until that call returns. The WithEvents declarations let event handlers in any part of
' the partial class attach through Handles clauses. Disposal releases the components container
' first and then the base form, and the base step runs even if the first one throws.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmSensorCheck
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent must stay the first call, because any code placed before it that touches
    ''' a control field would find Nothing and raise a NullReferenceException.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally ensures the base form still disposes its window handle and child
        ' controls even when releasing the container throws.
        Try
            ' Managed objects are released only on explicit disposal (disposing is True). During
            ' finalization other managed objects may already be finalized, so they are left alone.
            ' The Nothing check covers the case where the container was never assigned.
            If disposing AndAlso components IsNot Nothing Then
                ' Disposing the container also disposes each component added to it, such as a
                ' timer created with the container as its owner, which stops its ticks.
                components.Dispose()
            End If
        Finally
            ' This runs last so the base Form tears down the handle after the owned resources are
            ' gone. Without it the handle would stay undisposed until finalization.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend lets other code in the same assembly reach these controls. WithEvents makes each
    ''' field a property, so assigning a new object detaches Handles-bound handlers from the old
    ''' instance and attaches them to the new one.
    ''' </summary>
    Friend WithEvents MSOnOffToolStripMenuItem9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MSOnOffToolStripMenuItem10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MSOnOffToolStripMenuItem11 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MSOnOffToolStripMenuItem12 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MSOnOffToolStripMenuItem13 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MSOnOffToolStripMenuItem14 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MSOnOffToolStripMenuItem15 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents StopToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A System.Windows.Forms.Timer raises Tick on the UI thread through the message loop. Its
    ''' handlers can therefore update controls directly, but a slow handler freezes the form and
    ''' delays later ticks.
    ''' </summary>
    Friend WithEvents tmrBitmapTest As System.Windows.Forms.Timer
    Friend WithEvents CustomTimingToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MicrophoneToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Play500mSStereoToneToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StopAllTonesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PlayLeftChannel500mSToneToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PlayRightChannel500mSToneToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Play500mSToneEvery1000mSToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CustomTimingToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PingPongLeftRightChannelsEvey1000mSToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CustomTimingToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' This is the same UI-thread Timer type as tmrBitmapTest. Each timer keeps its own Interval
    ''' and Enabled state, so several can tick at once, and stopping one leaves the others running.
    ''' </summary>
    Friend WithEvents tmrAudio As System.Windows.Forms.Timer
    Friend WithEvents tmrAudioPingPong As System.Windows.Forms.Timer
    ''' <summary>
    ''' Renaming any of these button fields means also renaming every Handles clause and designer
    ''' line that refers to it, or the project fails to compile.
    ''' </summary>
    Friend WithEvents Button27 As System.Windows.Forms.Button
    Friend WithEvents CountersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ResetCountersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents StopAllVisualsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CrossModalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MSToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tmrCrossModal As System.Windows.Forms.Timer
    Friend WithEvents CustomTimingToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StopToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Button47 As System.Windows.Forms.Button
    Friend WithEvents Button46 As System.Windows.Forms.Button
    Friend WithEvents Button45 As System.Windows.Forms.Button
    Friend WithEvents Button44 As System.Windows.Forms.Button
    Friend WithEvents Button43 As System.Windows.Forms.Button
    Friend WithEvents Button42 As System.Windows.Forms.Button
    Friend WithEvents Button41 As System.Windows.Forms.Button
    Friend WithEvents Button40 As System.Windows.Forms.Button
    Friend WithEvents Button39 As System.Windows.Forms.Button
    Friend WithEvents Button38 As System.Windows.Forms.Button
    Friend WithEvents Button37 As System.Windows.Forms.Button
    Friend WithEvents Button36 As System.Windows.Forms.Button
    Friend WithEvents Button35 As System.Windows.Forms.Button
    Friend WithEvents Button34 As System.Windows.Forms.Button
    Friend WithEvents Button33 As System.Windows.Forms.Button
    Friend WithEvents Button32 As System.Windows.Forms.Button
    Friend WithEvents Button31 As System.Windows.Forms.Button
    Friend WithEvents Button30 As System.Windows.Forms.Button
    Friend WithEvents Button29 As System.Windows.Forms.Button
    Friend WithEvents Button28 As System.Windows.Forms.Button
    Friend WithEvents Button52 As System.Windows.Forms.Button
    Friend WithEvents Button51 As System.Windows.Forms.Button
    Friend WithEvents Button50 As System.Windows.Forms.Button
    Friend WithEvents Button49 As System.Windows.Forms.Button
    Friend WithEvents Button48 As System.Windows.Forms.Button
    Friend WithEvents Button59 As System.Windows.Forms.Button
    Friend WithEvents Button58 As System.Windows.Forms.Button
    Friend WithEvents Button57 As System.Windows.Forms.Button
    Friend WithEvents Button56 As System.Windows.Forms.Button
    Friend WithEvents Button55 As System.Windows.Forms.Button
    Friend WithEvents Button54 As System.Windows.Forms.Button
    Friend WithEvents Button53 As System.Windows.Forms.Button
    Friend WithEvents Button63 As System.Windows.Forms.Button
    Friend WithEvents Button62 As System.Windows.Forms.Button
    Friend WithEvents Button61 As System.Windows.Forms.Button
    Friend WithEvents Button60 As System.Windows.Forms.Button
    Friend WithEvents Button80 As System.Windows.Forms.Button
    Friend WithEvents Button79 As System.Windows.Forms.Button
    Friend WithEvents Button78 As System.Windows.Forms.Button
    Friend WithEvents Button77 As System.Windows.Forms.Button
    Friend WithEvents Button76 As System.Windows.Forms.Button
    Friend WithEvents Button75 As System.Windows.Forms.Button
    Friend WithEvents Button74 As System.Windows.Forms.Button
    Friend WithEvents Button73 As System.Windows.Forms.Button
    Friend WithEvents Button72 As System.Windows.Forms.Button
    Friend WithEvents Button71 As System.Windows.Forms.Button
    Friend WithEvents Button70 As System.Windows.Forms.Button
    Friend WithEvents Button69 As System.Windows.Forms.Button
    Friend WithEvents Button68 As System.Windows.Forms.Button
    Friend WithEvents Button67 As System.Windows.Forms.Button
    Friend WithEvents Button66 As System.Windows.Forms.Button
    Friend WithEvents Button65 As System.Windows.Forms.Button
    Friend WithEvents Button64 As System.Windows.Forms.Button
    Friend WithEvents Button82 As System.Windows.Forms.Button
    Friend WithEvents Button81 As System.Windows.Forms.Button
    Friend WithEvents Button86 As System.Windows.Forms.Button
    Friend WithEvents Button85 As System.Windows.Forms.Button
    Friend WithEvents Button84 As System.Windows.Forms.Button
    Friend WithEvents Button83 As System.Windows.Forms.Button
    Friend WithEvents Button96 As System.Windows.Forms.Button
    Friend WithEvents Button95 As System.Windows.Forms.Button
    Friend WithEvents Button94 As System.Windows.Forms.Button
    Friend WithEvents Button93 As System.Windows.Forms.Button
    Friend WithEvents Button92 As System.Windows.Forms.Button
    Friend WithEvents Button91 As System.Windows.Forms.Button
    Friend WithEvents Button90 As System.Windows.Forms.Button
    Friend WithEvents Button89 As System.Windows.Forms.Button
    Friend WithEvents Button88 As System.Windows.Forms.Button
    Friend WithEvents Button87 As System.Windows.Forms.Button
    Friend WithEvents Button99 As System.Windows.Forms.Button
    Friend WithEvents Button98 As System.Windows.Forms.Button
    Friend WithEvents Button97 As System.Windows.Forms.Button
    Friend WithEvents Button103 As System.Windows.Forms.Button
    Friend WithEvents Button102 As System.Windows.Forms.Button
    Friend WithEvents Button101 As System.Windows.Forms.Button
    Friend WithEvents Button100 As System.Windows.Forms.Button
    Friend WithEvents Button104 As System.Windows.Forms.Button
    Friend WithEvents Button105 As System.Windows.Forms.Button
    Friend WithEvents cmdFocus As System.Windows.Forms.Button

    ''' <summary>
    ''' Class-level Integer fields start at 0 when the form is constructed and last as long as the
    ''' form instance. An Integer overflows past 2,147,483,647, and with Visual Basic's default
    ''' overflow checking an increment beyond that raises OverflowException.
    ''' </summary>
    Private intKeyboardActivityCount As Integer
    ''' <summary>
    ''' Private scope covers every file of the partial class, so any part of frmSensorCheck can read
    ''' or reset this value, but other classes cannot.
    ''' </summary>
    Private intMouseActivityCount As Integer

End Class
