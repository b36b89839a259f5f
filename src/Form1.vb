''' <summary>
''' Runs a stopwatch and a countdown in one window and draws the time as digit pictures, from hours
''' down to milliseconds. The mode flags choose the timer or countdown path for the start, pause and
''' stop handlers, which the picture buttons and the Space and Escape keys share. In timer mode
''' RenderTimer redraws the elapsed time from Environment.TickCount, and PauseCache carries time
''' across pauses. In countdown mode Form2 supplies the length, CountdownTimer fires once when time
''' is up, and RenderCountdown redraws the time left, with RenderCache holding it across a pause.
''' Every redraw goes through Vykresli, which splits the time into digits for the Display* pictures.
''' </summary>
Public Class Form1

    ''' <summary>
    ''' ModeTimer and ModeCountdown are set as a pair, one True and one False, and they choose which
    ''' branch the start, pause and stop code takes.
    ''' </summary>
    Private ModeTimer As Boolean
    Private ModeCountdown As Boolean
    ''' <summary>
    ''' True only between a pause and the next resume or stop of an active measurement.
    ''' </summary>
    Private ModePause As Boolean
    ''' <summary>
    ''' True from a start until a stop or a finished countdown, and it locks the mode buttons and
    ''' arms the close prompt.
    ''' </summary>
    Private ModeRun As Boolean
    ''' <summary>
    ''' Milliseconds the stopwatch had already run before its last pause, reset to 0 at each start.
    ''' </summary>
    Private PauseCache As Integer
    ''' <summary>
    ''' Milliseconds left in the countdown at its last redraw, used as the new interval on resume.
    ''' </summary>
    Private RenderCache As Integer
    Private TimeActual As TimeSpan
    ''' <summary>
    ''' Environment.TickCount at the last start or resume, and the base every tick measures from.
    ''' </summary>
    Private StartMS As Integer
    Private StopMS As Integer

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        ' RenderTimer_Tick and RenderCountdown_Tick have no Handles clause, so these lines are the
        ' only link between them and their timers.
        AddHandler RenderTimer.Tick, AddressOf RenderTimer_Tick
        AddHandler RenderCountdown.Tick, AddressOf RenderCountdown_Tick
    End Sub

#Region "Vykresleni"
    ''' <summary>
    ''' Each part is zero padded and cut into single characters, so 3723045 ms becomes 1 h, 2 min, 3
    ''' s and 45 ms, which gives "01", "02", "03" and "045". Only the first two characters of the
    ''' hours are used, and Hod as a Byte can take only 0 to 255.
    ''' </summary>
    Private Sub Vykresli(ByVal Hod As Byte, ByVal Min As Int16, ByVal Sec As Integer, ByVal Milisec As Integer)
        DisplayHod1(Hod.ToString("00").Substring(0, 1))
        DisplayHod2(Hod.ToString("00").Substring(1, 1))

        DisplayMin1(Min.ToString("00").Substring(0, 1))
        DisplayMin2(Min.ToString("00").Substring(1, 1))

        DisplaySec1(Sec.ToString("00").Substring(0, 1))
        DisplaySec2(Sec.ToString("00").Substring(1, 1))

        DisplayMiliSec1(Milisec.ToString("000").Substring(0, 1))
        DisplayMiliSec2(Milisec.ToString("000").Substring(1, 1))
        DisplayMiliSec3(Milisec.ToString("000").Substring(2, 1))
    End Sub
#Region "Vykresleni ColorButtonu"
    ''' <summary>
    ''' Each Display* switch follows this rule: True shows the highlight image and False clears the
    ''' picture.
    ''' </summary>
    Private Sub DisplayTimer(ByVal vstup As Boolean)
        ' False clears the picture and True sets the highlight image, the same rule each Display
        ' switch follows.
        If vstup = False Then
            PicTimer.Image = Nothing
        Else
            PicTimer.Image = My.Resources.TimerButt
        End If
    End Sub
    Private Sub DisplayCountdown(ByVal vstup As Boolean)
        If vstup = False Then
            PicCountdown.Image = Nothing
        Else
            PicCountdown.Image = My.Resources.CountdownButt
        End If
    End Sub
    Private Sub DisplayStart(ByVal vstup As Boolean)
        If vstup = False Then
            PicStart.Image = Nothing
        Else
            PicStart.Image = My.Resources.StartButt
        End If
    End Sub
    Private Sub DisplayStop(ByVal vstup As Boolean)
        If vstup = False Then
            PicStop.Image = Nothing
        Else
            PicStop.Image = My.Resources.StopButt
        End If
    End Sub
    Private Sub DisplayPause(ByVal vstup As Boolean)
        If vstup = False Then
            PicPause.Image = Nothing
        Else
            PicPause.Image = My.Resources.PauseButt
        End If
    End Sub
#End Region

    Private Sub DisplayTecka(ByVal vstup As Boolean)
        If vstup = False Then
            PicTecka.Image = Nothing
        Else
            PicTecka.Image = My.Resources.Tecka
        End If
    End Sub
    ''' <summary>
    ''' The two colon pictures are always set together.
    ''' </summary>
    Private Sub DisplayDvojtecka(ByVal vstup As Boolean)
        If vstup = False Then
            PicDvojtecky1.Image = Nothing
            PicDvojtecky2.Image = Nothing
        Else
            PicDvojtecky1.Image = My.Resources.Dvojtecka
            PicDvojtecky2.Image = My.Resources.Dvojtecka
        End If
    End Sub

#Region "Vykresleni slide"
    Private Sub DisplayHod1(ByVal vstup As String)
        Select Case vstup
            Case "1" : Me.PicHod1.Image = My.Resources.BigDigit1
            Case "2" : Me.PicHod1.Image = My.Resources.BigDigit2
            Case "3" : Me.PicHod1.Image = My.Resources.BigDigit3
            Case "4" : Me.PicHod1.Image = My.Resources.BigDigit4
            Case "5" : Me.PicHod1.Image = My.Resources.BigDigit5
            Case "6" : Me.PicHod1.Image = My.Resources.BigDigit6
            Case "7" : Me.PicHod1.Image = My.Resources.BigDigit7
            Case "8" : Me.PicHod1.Image = My.Resources.BigDigit8
            Case "9" : Me.PicHod1.Image = My.Resources.BigDigit9
            ' A leading hour zero leaves this picture empty instead of drawing 0, unlike every
            ' other digit.
            Case Else : Me.PicHod1.Image = Nothing
        End Select
    End Sub
    Private Sub DisplayHod2(ByVal vstup As String)
        Select Case vstup
            Case "1" : Me.PicHod2.Image = My.Resources.BigDigit1
            Case "2" : Me.PicHod2.Image = My.Resources.BigDigit2
            Case "3" : Me.PicHod2.Image = My.Resources.BigDigit3
            Case "4" : Me.PicHod2.Image = My.Resources.BigDigit4
            Case "5" : Me.PicHod2.Image = My.Resources.BigDigit5
            Case "6" : Me.PicHod2.Image = My.Resources.BigDigit6
            Case "7" : Me.PicHod2.Image = My.Resources.BigDigit7
            Case "8" : Me.PicHod2.Image = My.Resources.BigDigit8
            Case "9" : Me.PicHod2.Image = My.Resources.BigDigit9
            Case Else : Me.PicHod2.Image = My.Resources.BigDigit0
        End Select
    End Sub
    ''' <summary>
    ''' The tens of minutes only reach 5, so only 1 to 5 are matched and anything else draws 0, as
    ''' in DisplaySec1.
    ''' </summary>
    Private Sub DisplayMin1(ByVal vstup As String)
        Select Case vstup
            Case "1" : Me.PicMin1.Image = My.Resources.BigDigit1
            Case "2" : Me.PicMin1.Image = My.Resources.BigDigit2
            Case "3" : Me.PicMin1.Image = My.Resources.BigDigit3
            Case "4" : Me.PicMin1.Image = My.Resources.BigDigit4
            Case "5" : Me.PicMin1.Image = My.Resources.BigDigit5
            Case Else : Me.PicMin1.Image = My.Resources.BigDigit0
        End Select
    End Sub
    Private Sub DisplayMin2(ByVal vstup As String)
        Select Case vstup
            Case "1" : Me.PicMin2.Image = My.Resources.BigDigit1
            Case "2" : Me.PicMin2.Image = My.Resources.BigDigit2
            Case "3" : Me.PicMin2.Image = My.Resources.BigDigit3
            Case "4" : Me.PicMin2.Image = My.Resources.BigDigit4
            Case "5" : Me.PicMin2.Image = My.Resources.BigDigit5
            Case "6" : Me.PicMin2.Image = My.Resources.BigDigit6
            Case "7" : Me.PicMin2.Image = My.Resources.BigDigit7
            Case "8" : Me.PicMin2.Image = My.Resources.BigDigit8
            Case "9" : Me.PicMin2.Image = My.Resources.BigDigit9
            Case Else : Me.PicMin2.Image = My.Resources.BigDigit0
        End Select
    End Sub
    Private Sub DisplaySec1(ByVal vstup As String)
        Select Case vstup
            Case "1" : Me.PicSec1.Image = My.Resources.BigDigit1
            Case "2" : Me.PicSec1.Image = My.Resources.BigDigit2
            Case "3" : Me.PicSec1.Image = My.Resources.BigDigit3
            Case "4" : Me.PicSec1.Image = My.Resources.BigDigit4
            Case "5" : Me.PicSec1.Image = My.Resources.BigDigit5
            Case Else : Me.PicSec1.Image = My.Resources.BigDigit0
        End Select
    End Sub
    Private Sub DisplaySec2(ByVal vstup As String)
        Select Case vstup
            Case "1" : Me.PicSec2.Image = My.Resources.BigDigit1
            Case "2" : Me.PicSec2.Image = My.Resources.BigDigit2
            Case "3" : Me.PicSec2.Image = My.Resources.BigDigit3
            Case "4" : Me.PicSec2.Image = My.Resources.BigDigit4
            Case "5" : Me.PicSec2.Image = My.Resources.BigDigit5
            Case "6" : Me.PicSec2.Image = My.Resources.BigDigit6
            Case "7" : Me.PicSec2.Image = My.Resources.BigDigit7
            Case "8" : Me.PicSec2.Image = My.Resources.BigDigit8
            Case "9" : Me.PicSec2.Image = My.Resources.BigDigit9
            Case Else : Me.PicSec2.Image = My.Resources.BigDigit0
        End Select
    End Sub

    ''' <summary>
    ''' The millisecond digits use the small digit images and the other digits the big ones.
    ''' </summary>
    Private Sub DisplayMiliSec1(ByVal vstup As String)
        Select Case vstup
            Case "1" : Me.PicMiliSec1.Image = My.Resources.SmallDigit1
            Case "2" : Me.PicMiliSec1.Image = My.Resources.SmallDigit2
            Case "3" : Me.PicMiliSec1.Image = My.Resources.SmallDigit3
            Case "4" : Me.PicMiliSec1.Image = My.Resources.SmallDigit4
            Case "5" : Me.PicMiliSec1.Image = My.Resources.SmallDigit5
            Case "6" : Me.PicMiliSec1.Image = My.Resources.SmallDigit6
            Case "7" : Me.PicMiliSec1.Image = My.Resources.SmallDigit7
            Case "8" : Me.PicMiliSec1.Image = My.Resources.SmallDigit8
            Case "9" : Me.PicMiliSec1.Image = My.Resources.SmallDigit9
            Case Else : Me.PicMiliSec1.Image = My.Resources.SmallDigit0
        End Select
    End Sub
    Private Sub DisplayMiliSec2(ByVal vstup As String)
        Select Case vstup
            Case "1" : Me.PicMiliSec2.Image = My.Resources.SmallDigit1
            Case "2" : Me.PicMiliSec2.Image = My.Resources.SmallDigit2
            Case "3" : Me.PicMiliSec2.Image = My.Resources.SmallDigit3
            Case "4" : Me.PicMiliSec2.Image = My.Resources.SmallDigit4
            Case "5" : Me.PicMiliSec2.Image = My.Resources.SmallDigit5
            Case "6" : Me.PicMiliSec2.Image = My.Resources.SmallDigit6
            Case "7" : Me.PicMiliSec2.Image = My.Resources.SmallDigit7
            Case "8" : Me.PicMiliSec2.Image = My.Resources.SmallDigit8
            Case "9" : Me.PicMiliSec2.Image = My.Resources.SmallDigit9
            Case Else : Me.PicMiliSec2.Image = My.Resources.SmallDigit0
        End Select
    End Sub
    Private Sub DisplayMiliSec3(ByVal vstup As String)
        Select Case vstup
            Case "1" : Me.PicMiliSec3.Image = My.Resources.SmallDigit1
            Case "2" : Me.PicMiliSec3.Image = My.Resources.SmallDigit2
            Case "3" : Me.PicMiliSec3.Image = My.Resources.SmallDigit3
            Case "4" : Me.PicMiliSec3.Image = My.Resources.SmallDigit4
            Case "5" : Me.PicMiliSec3.Image = My.Resources.SmallDigit5
            Case "6" : Me.PicMiliSec3.Image = My.Resources.SmallDigit6
            Case "7" : Me.PicMiliSec3.Image = My.Resources.SmallDigit7
            Case "8" : Me.PicMiliSec3.Image = My.Resources.SmallDigit8
            Case "9" : Me.PicMiliSec3.Image = My.Resources.SmallDigit9
            Case Else : Me.PicMiliSec3.Image = My.Resources.SmallDigit0
        End Select
    End Sub
#End Region
#End Region

#Region "Controls"

    ''' <summary>
    ''' The form opens in timer mode with its button highlighted.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ModeTimer = True
        ModeCountdown = False
        DisplayTimer(ModeTimer)
        DisplayCountdown(ModeCountdown)
    End Sub
    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The prompt appears only while a measurement runs; Ok lets the form close and Cancel sets
        ' e.Cancel to keep it open.
        If ModeRun Then
            Select Case MsgBox("Je aktivní měření," & vbCrLf & "Opravdu chcete Program ukončit?", MsgBoxStyle.OkCancel, "Skončit?")
                Case MsgBoxResult.Ok
                Case MsgBoxResult.Cancel : e.Cancel = True
            End Select
        End If
    End Sub

#Region "Mody"
#Region "Timer mod"
    Private Sub PicTimer_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PicTimer.MouseEnter
        DisplayTimer(True)
    End Sub
    Private Sub PicTimer_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PicTimer.MouseLeave
        ' The highlight of the chosen mode stays after the mouse leaves.
        If ModeTimer Then Exit Sub
        DisplayTimer(False)
    End Sub

    Private Sub PicTimer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PicTimer.Click
        ' The mode can change only while nothing is being measured.
        If Not ModeRun Then
            ModeCountdown = False
            ModeTimer = True
            DisplayTimer(ModeTimer)
            DisplayCountdown(ModeCountdown)
            Call Vykresli(0, 0, 0, 0)
        Else
            MsgBox("Právě probíhá měření." & vbCrLf & "Nejdříve, prosím, zastavte měření tlačítkem STOP.", MsgBoxStyle.Exclamation, "Probíhá měření")
        End If
    End Sub
#End Region
#Region "Countdown mod"
    Private Sub PicCountdown_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PicCountdown.MouseEnter
        DisplayCountdown(True)
    End Sub

    Private Sub PicCountdown_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PicCountdown.MouseLeave
        If ModeCountdown Then Exit Sub
        DisplayCountdown(False)
    End Sub

    Private Sub PicCountdown_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PicCountdown.Click
        If Not ModeRun Then
            ' Form2 is shown modally, and its CntdwnEnterPass and CntdwnTime are read after it
            ' closes. CntdwnTime is taken as milliseconds here and in CountdownStart.
            Form2.ShowDialog()
            If Form2.CntdwnEnterPass Then
                ModeTimer = False
                ModeCountdown = True
                DisplayTimer(ModeTimer)
                DisplayCountdown(ModeCountdown)
                TimeActual = TimeSpan.FromMilliseconds(Form2.CntdwnTime)
                Call Vykresli(Fix(TimeActual.TotalHours), TimeActual.Minutes, TimeActual.Seconds, TimeActual.Milliseconds)
            Else
                ' A dialog closed without a valid entry leaves the form in timer mode with a
                ' zeroed display.
                ModeCountdown = False
                ModeTimer = True
                DisplayTimer(ModeTimer)
                DisplayCountdown(ModeCountdown)
                Call Vykresli(0, 0, 0, 0)
            End If
        Else
            MsgBox("Právě probíhá měření." & vbCrLf & "Nejdříve, prosím, zastavte měření tlačítkem STOP.", MsgBoxStyle.Exclamation, "Probíhá měření")
        End If
    End Sub
#End Region
#End Region

#Region "Start"
    Private Sub PicStart_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PicStart.MouseEnter
        ' Start highlights only when idle, and Stop and Pause only while running, matching when
        ' their clicks do anything.
        If ModeRun Then Exit Sub
        DisplayStart(True)
    End Sub

    Private Sub PicStart_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PicStart.MouseLeave
        DisplayStart(False)
    End Sub

    Private Sub PicStart_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PicStart.Click
        If ModeRun Then Exit Sub
        If ModeTimer Then
            Call TimerStart()
        Else
            Call CountdownStart()
        End If
    End Sub
#End Region

#Region "Stop"
    Private Sub PicStop_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PicStop.MouseEnter
        If Not ModeRun Then Exit Sub
        DisplayStop(True)
    End Sub

    Private Sub PicStop_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PicStop.MouseLeave
        DisplayStop(False)
    End Sub

    ''' <summary>
    ''' TimerStop leaves ModePause as it is, so the pause flag and its picture are cleared here for
    ''' both modes.
    ''' </summary>
    Private Sub PicStop_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PicStop.Click
        If Not ModeRun Then Exit Sub
        If ModeTimer Then
            Call TimerStop()
        Else
            Call CountdownStop()
        End If
        If ModePause Then
            ModePause = False
            DisplayPause(False)
        End If
    End Sub
#End Region

#Region "Pause"
    Private Sub PicPause_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PicPause.MouseEnter
        If Not ModeRun Then Exit Sub
        DisplayPause(True)
    End Sub

    Private Sub PicPause_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PicPause.MouseLeave
        If ModePause Then Exit Sub
        DisplayPause(False)
    End Sub

    ''' <summary>
    ''' The mode's pause method flips ModePause, and the picture then follows the new value.
    ''' </summary>
    Private Sub PicPause_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PicPause.Click
        If Not ModeRun Then Exit Sub
        If ModeTimer Then
            Call TimerPause()
        Else
            Call CountdownPause()
        End If
        If ModePause Then
            DisplayPause(True)
        Else
            DisplayPause(False)
        End If
    End Sub
#End Region
#End Region

#Region "Timer"
    Private Sub TimerStart()
        ' A start always measures from zero, and the display is zeroed before the first tick.
        StartMS = Environment.TickCount
        Call Vykresli(0, 0, 0, 0)
        Me.RenderTimer.Start()
        PauseCache = 0
        TSSLInfo.Text = "Stopky běží"
        ModeRun = True
        ModePause = False
    End Sub
    Private Sub RenderTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The time run so far is the time since StartMS plus what PauseCache holds from before a
        ' pause.
        StopMS = Environment.TickCount
        ' For example, with StartMS 1000, a tick at 6500 and PauseCache 2000, the elapsed time is
        ' 7500 ms, shown as 00:00:07.500.
        TimeActual = TimeSpan.FromMilliseconds(StopMS - StartMS + PauseCache)
        Call Vykresli(Fix(TimeActual.TotalHours), TimeActual.Minutes, TimeActual.Seconds, TimeActual.Milliseconds)
    End Sub
    Private Sub TimerPause()
        If Not ModePause Then
            RenderTimer.Stop()
            ' The last drawing leaves the time run on the display and in TimeActual, and all of it
            ' is kept in PauseCache.
            Call RenderTimer_Tick(Nothing, Nothing)
            ' TotalMilliseconds is a Double and is rounded into the Integer field.
            PauseCache = TimeActual.TotalMilliseconds
            TSSLInfo.Text = "Stopky pozastaveny"
            ModePause = True
        Else
            ' On resume only StartMS moves forward, so the paused span is left out while
            ' PauseCache keeps the time before it.
            StartMS = Environment.TickCount
            Me.RenderTimer.Start()
            TSSLInfo.Text = "Stopky běží"
            ModePause = False
        End If
    End Sub
    Private Sub TimerStop()
        RenderTimer.Stop()
        ' While paused, the display already shows the final time.
        If Not ModePause Then Call RenderTimer_Tick(Nothing, Nothing)
        TSSLInfo.Text = "Stopky zastaveny"
        ' The timer is stopped but TimeActual and the display keep the final time.
        ModeRun = False
    End Sub
#End Region

#Region "Countdown"
    ''' <summary>
    ''' Each start runs the full length from Form2, not the time left from an earlier stopped run.
    ''' </summary>
    Private Sub CountdownStart()
        StartMS = Environment.TickCount
        ' CountdownTimer fires once, after the whole interval, to end the countdown, while
        ' RenderCountdown only redraws.
        CountdownTimer.Interval = Form2.CntdwnTime
        CountdownTimer.Start()
        RenderCountdown.Start()
        TSSLInfo.Text = "Odpočítávání běží"
        ModeRun = True
        ModePause = False
    End Sub
    Private Sub RenderCountdown_Tick(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The time left is the whole interval less the time since StartMS, and never below zero.
        RenderCache = Math.Max(CountdownTimer.Interval - (Environment.TickCount - StartMS), 0)
        TimeActual = TimeSpan.FromMilliseconds(RenderCache)
        Call Vykresli(Fix(TimeActual.TotalHours), TimeActual.Minutes, TimeActual.Seconds, TimeActual.Milliseconds)
    End Sub
    Private Sub CountdownPause()
        If Not ModePause Then
            ' Both timers stop so neither the end of the countdown nor a redraw happens during the
            ' pause.
            CountdownTimer.Stop()
            RenderCountdown.Stop()
            ' The last drawing keeps the time left in RenderCache.
            Call RenderCountdown_Tick(Nothing, Nothing)
            TSSLInfo.Text = "Odpočítávání pozastaveno"
            ModePause = True
        Else
            ' The rest of the countdown is again one interval. Timer.Interval throws below 1.
            CountdownTimer.Interval = Math.Max(RenderCache, 1)
            StartMS = Environment.TickCount
            CountdownTimer.Start()
            RenderCountdown.Start()
            TSSLInfo.Text = "Odpočítávání běží"
            ModePause = False
        End If
    End Sub
    Private Sub CountdownStop()
        ' CountdownPause flips the state: a running countdown is paused and its time left saved,
        ' but a paused one is resumed and both timers restart. The Stop calls that follow are
        ' needed in both cases to halt them again.
        CountdownPause()
        CountdownTimer.Stop()
        RenderCountdown.Stop()
        TSSLInfo.Text = "Odpočítávání zrušeno"
        DisplayPause(False)
        ModePause = False
        ModeRun = False
    End Sub

    Private Sub CountdownTimer_Tick(sender As Object, e As EventArgs) Handles CountdownTimer.Tick
        ' Both timers stop first so nothing redraws or fires again while the message is open.
        RenderCountdown.Stop()
        CountdownTimer.Stop()
        Call Vykresli(0, 0, 0, 0)
        ' The alarm loops until MsgBox returns, because the modal box blocks this handler until it
        ' is closed.
        My.Computer.Audio.Play(My.Resources.Alarm, AudioPlayMode.BackgroundLoop)
        MsgBox("Odpočítávání skončilo.", MsgBoxStyle.Information, "Konec Odpočítávání")
        My.Computer.Audio.Stop()
        ' After the alarm the display goes back to the full countdown length, ready for another
        ' start.
        TimeActual = TimeSpan.FromMilliseconds(Form2.CntdwnTime)
        Call Vykresli(Fix(TimeActual.TotalHours), TimeActual.Minutes, TimeActual.Seconds, TimeActual.Milliseconds)
        ' ModeRun stays True while the message is open, so closing the form then still asks for
        ' confirmation.
        ModeRun = False
        TSSLInfo.Text = "Odpočítávání bylo dokončeno"
    End Sub
#End Region

#Region "KeyDown"
    Private Sub Form1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            ' Space starts when idle and toggles pause while running, following the same paths as
            ' the Start and Pause clicks.
            Case Keys.Space
                If Not ModeRun Then
                    If ModeTimer Then
                        Call TimerStart()
                    Else
                        Call CountdownStart()
                    End If
                Else
                    If ModeTimer Then
                        Call TimerPause()
                    Else
                        Call CountdownPause()
                    End If
                    If ModePause Then
                        DisplayPause(True)
                    Else
                        DisplayPause(False)
                    End If
                End If

            ' Escape does what a Stop click does and is ignored when nothing runs.
            Case Keys.Escape
                If Not ModeRun Then Exit Sub
                If ModeTimer Then
                    Call TimerStop()
                Else
                    Call CountdownStop()
                End If
                If ModePause Then
                    ModePause = False
                    DisplayPause(False)
                End If
        End Select
    End Sub
#End Region

    Private Sub TSSLJmeno_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TSSLJmeno.Click
        ' Form3 is shown modelessly, so the main window stays usable while it is open.
        Form3.Show()
    End Sub

End Class
