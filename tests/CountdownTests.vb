''' <summary>
''' Exercises countdown mode through the Ui helpers. SetLength opens Form2 from PicCountdown. A
''' timer callback fills the dialog's boxes and answers it from inside its modal loop. The tests
''' then read Form1's flags, status label and digit images. Other tests show Form2 modeless to check
''' how it flags bad boxes and when it refuses to close. Message boxes are answered by callbacks
''' that are registered before the click that raises them.
''' </summary>
Public Class CountdownTests

    ''' <summary>
    ''' Opens the length dialog from the Countdown button, fills its boxes and answers it with the
    ''' button named. Returns the dialog, closed.
    ''' </summary>
    Private Function SetLength(f As Form1, answer As String, ParamArray boxes As String()) As Form
        ' Stays Nothing unless Form2 appears, because it is set only inside the callback.
        Dim dialog As Form = Nothing
        ' Must be registered before the click below, since that click blocks in Form2's modal loop
        ' until this callback answers it; WhenShown's timer ticks are what run inside that loop.
        WhenShown("Form2",
                  Sub(d)
                      dialog = d
                      ' Names sit at even indexes and their texts at the next odd index, so
                      ' "TxtMin", "1" sets TxtMin to "1"; with no pairs, only the button is
                      ' clicked.
                      For i = 0 To boxes.Length - 1 Step 2
                          Member(Of TextBox)(d, boxes(i)).Text = boxes(i + 1)
                      Next
                      Click(d, answer)
                  End Sub)
        ' Returns only after the dialog has been answered and closed.
        Click(f, "PicCountdown")
        Return dialog
    End Function

    Private Function Text(dialog As Form, control As String) As String
        Return Member(Of Control)(dialog, control).Text
    End Function

    <Fact>
    Sub DialogHandsTheLengthToTheMainWindow()
        OnOwnThread(
            Sub()
                Dim f = NewMainWindow()
                ' 0, 1 and 30 in TxtHod, TxtMin and TxtSec give 90000 in CntdwnTime. The dialog
                ' label shows it as "0:01:30,000" and Form1's digits as "00:01:30.000".
                Dim dialog = SetLength(f, "ButtOK", "TxtHod", "0", "TxtMin", "1", "TxtSec", "30")
                Assert.Equal("0:01:30,000", Member(Of ToolStripStatusLabel)(dialog, "TSSLVyslednyCas").Text)
                Assert.Equal(90000, Member(Of Integer)(dialog, "CntdwnTime"))
                Assert.True(Member(Of Boolean)(f, "ModeCountdown"))
                Assert.Equal("00:01:30.000", Shown(f))

                ' An empty TxtMin counts as zero, and 150 seconds carry into minutes, so the
                ' digits read 2:30.
                SetLength(f, "ButtOK", "TxtMin", "", "TxtSec", "150")
                Assert.Equal("00:02:30.000", Shown(f))

                ' Cancelling with ButtStorno puts Form1 back in timer mode with zeroed digits.
                SetLength(f, "ButtStorno")
                Assert.True(Member(Of Boolean)(f, "ModeTimer"))
                Assert.Equal("00:00:00.000", Shown(f))
            End Sub)
    End Sub

    <Fact>
    Sub CountdownRunsToItsEndWithTheAlarm()
        OnOwnThread(
            Sub()
                Dim f = NewMainWindow()
                ' 1000 in TxtMiliSec makes a one-second countdown.
                SetLength(f, "ButtOK", "TxtMiliSec", "1000")
                Dim caption = AnswerMessageBox("OK")
                Click(f, "PicStart")
                Assert.Equal("Odpočítávání běží", Status(f))
                Pump(300)
                Dim left = Shown(f)
                ' The strings have fixed width, so string order matches time order; after about
                ' 300 ms the time left must lie strictly between zero and 0.800.
                Assert.True(left < "00:00:00.800" AndAlso left > "00:00:00.000", left)
                Pump(1000)
                ' The end box's caption is only set once the box has been answered, so it is read
                ' after the pump has covered the full second.
                Assert.Equal("Konec Odpočítávání", caption())
                Assert.Equal("00:00:01.000", Shown(f))
                Assert.Equal("Odpočítávání bylo dokončeno", Status(f))
                Assert.False(Member(Of Boolean)(f, "ModeRun"))
            End Sub)
    End Sub

    <Fact>
    Sub PauseFreezesTheTimeLeftAndResumeStillEnds()
        OnOwnThread(
            Sub()
                Dim f = NewMainWindow()
                SetLength(f, "ButtOK", "TxtMiliSec", "600")
                Dim caption = AnswerMessageBox("OK")
                Click(f, "PicStart")
                ' Space pauses after about 150 ms. The 700 ms wait is longer than the time left,
                ' yet the digits stay frozen and ModeRun stays true.
                Pump(150)
                Press(f, Keys.Space)
                Assert.Equal("Odpočítávání pozastaveno", Status(f))
                Dim paused = Shown(f)
                Pump(700)
                Assert.Equal(paused, Shown(f))
                Assert.True(Member(Of Boolean)(f, "ModeRun"))

                ' Resuming with PicPause leaves under 600 ms, so the 800 ms pump reaches the end
                ' box.
                Click(f, "PicPause")
                Assert.Equal("Odpočítávání běží", Status(f))
                Pump(800)
                Assert.Equal("Konec Odpočítávání", caption())
                Assert.Equal("Odpočítávání bylo dokončeno", Status(f))
            End Sub)
    End Sub

    <Fact>
    Sub StopAndEscCancelWithNoEnd()
        OnOwnThread(
            Sub()
                Dim f = NewMainWindow()
                SetLength(f, "ButtOK", "TxtMiliSec", "300")
                ' Counts any message box and closes it without answering, so ended() tells whether
                ' an end box ever appeared.
                Dim ended = WhenShown("MessageBoxForm", Sub(box) box.Close())
                Click(f, "PicStart")
                Click(f, "PicStop")
                Assert.Equal("Odpočítávání zrušeno", Status(f))
                Click(f, "PicStart")
                ' Restarts, pauses with Space, then Escape cancels from the paused state and
                ' clears ModePause too.
                Press(f, Keys.Space)
                Press(f, Keys.Escape)
                Assert.Equal("Odpočítávání zrušeno", Status(f))
                Assert.False(Member(Of Boolean)(f, "ModePause"))
                ' Waits past the 300 ms length; no end box may appear after a cancel.
                Pump(500)
                Assert.Equal(0, ended())
                Assert.False(Member(Of Boolean)(f, "ModeRun"))
            End Sub)
    End Sub

    <Fact>
    Sub WrongBoxIsNamedAndCountsAsZero()
        OnOwnThread(
            Sub()
                ' Shown modeless, so the test can set boxes and read labels without a modal loop.
                Dim dialog As New Form2()
                dialog.Show()
                Member(Of TextBox)(dialog, "TxtMin").Text = "2"
                ' "x" is flagged by a warning containing "hodiny" and counted as zero, so the
                ' result stays at 2 minutes.
                Member(Of TextBox)(dialog, "TxtHod").Text = "x"
                Assert.Contains("hodiny", Text(dialog, "LabUpozorneni"))
                Assert.Equal("0:02:00,000", Member(Of ToolStripStatusLabel)(dialog, "TSSLVyslednyCas").Text)

                ' 300 in TxtHod and "1.5" in TxtSec are flagged together, and both count as zero.
                Member(Of TextBox)(dialog, "TxtHod").Text = "300"
                Member(Of TextBox)(dialog, "TxtSec").Text = "1.5"
                Assert.Contains("hodiny", Text(dialog, "LabUpozorneni"))
                Assert.Contains("sekundy", Text(dialog, "LabUpozorneni"))
                Assert.Equal("0:02:00,000", Member(Of ToolStripStatusLabel)(dialog, "TSSLVyslednyCas").Text)

                ' Once no box is wrong the warning is empty, and 2 min plus 5 s gives 0:02:05,000.
                Member(Of TextBox)(dialog, "TxtHod").Text = ""
                Member(Of TextBox)(dialog, "TxtSec").Text = "5"
                Assert.Equal("", Text(dialog, "LabUpozorneni"))
                Assert.Equal("0:02:05,000", Member(Of ToolStripStatusLabel)(dialog, "TSSLVyslednyCas").Text)
            End Sub)
    End Sub

    <Fact>
    Sub OkRefusesNoTimeAndHundredHours()
        OnOwnThread(
            Sub()
                Dim dialog As New Form2()
                dialog.Show()
                ' With every box empty, OK only writes the warning and the dialog stays open.
                Click(dialog, "ButtOK")
                Assert.StartsWith("Není zadaný žádný čas", Text(dialog, "LabUpozorneni"))
                Assert.True(dialog.Visible)

                ' 100 hours is refused via Enter, and CntdwnEnterPass stays False.
                Member(Of TextBox)(dialog, "TxtHod").Text = "100"
                Press(Member(Of TextBox)(dialog, "TxtHod"), Keys.Enter)
                Assert.True(dialog.Visible)
                Assert.False(dialog.CntdwnEnterPass)

                Member(Of TextBox)(dialog, "TxtHod").Text = ""
                ' 3000000 seconds is over 833 hours, and it is refused as well.
                Member(Of TextBox)(dialog, "TxtSec").Text = "3000000"
                Press(Member(Of TextBox)(dialog, "TxtSec"), Keys.Enter)
                Assert.True(dialog.Visible)

                Member(Of TextBox)(dialog, "TxtSec").Text = ""
                Member(Of TextBox)(dialog, "TxtHod").Text = "99"
                Press(Member(Of TextBox)(dialog, "TxtHod"), Keys.Enter)
                ' 99 hours is accepted: the dialog hides, and CntdwnTime is 99 × 3600000 =
                ' 356400000, which still fits in Integer.
                Assert.False(dialog.Visible)
                Assert.Equal(99 * 3600000, dialog.CntdwnTime)
            End Sub)
    End Sub
End Class
