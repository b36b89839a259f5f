''' <summary>
''' Covers timer mode, the stopwatch that counts up. Each test makes a fresh Form1 via
''' NewMainWindow, so the digits are read as "00:00:00.000" strings from the image tags and compared
''' as strings. Start, pause and stop are driven both by clicks and by the Space and Escape keys.
''' Message boxes raised while running are answered by callbacks that are set before the action that
''' raises them.
''' </summary>
Public Class StopwatchTests

    <Fact>
    Sub RunsPausesResumesAndStops()
        OnOwnThread(
            Sub()
                Dim f = NewMainWindow()
                Click(f, "PicStart")
                Assert.Equal("Stopky běží", Status(f))
                Pump(300)
                Assert.NotEqual("00:00:00.000", Shown(f))
                Click(f, "PicPause")
                Dim paused = Shown(f)
                ' The freeze happens after about 300 ms, so at least 0.250 must be shown, allowing
                ' for timer granularity.
                Assert.True(paused >= "00:00:00.250", paused)
                Pump(200)
                Assert.Equal(paused, Shown(f))

                Click(f, "PicPause")
                Pump(100)
                Click(f, "PicStop")
                Dim final = Shown(f)
                ' Resumed for about 100 ms, so the stopped time can only be at or above the paused
                ' one; it then stays fixed.
                Assert.True(final >= paused, final & " < " & paused)
                Pump(100)
                Assert.Equal(final, Shown(f))
                Assert.Equal("Stopky zastaveny", Status(f))

                ' Start after a stop resets the digits to zero, so 50 ms later they read less than
                ' the earlier pause of at least 0.250.
                Click(f, "PicStart")
                Assert.Equal("00:00:00.000", Shown(f))
                Pump(50)
                Assert.True(Shown(f) < paused, Shown(f))
            End Sub)
    End Sub

    <Fact>
    Sub SpaceStartsPausesAndResumesAndEscStops()
        OnOwnThread(
            Sub()
                Dim f = NewMainWindow()
                Press(f, Keys.Space)
                Assert.True(Member(Of Boolean)(f, "ModeRun"))
                Pump(100)
                Press(f, Keys.Space)
                Assert.Equal("Stopky pozastaveny", Status(f))
                ' PicPause shows an image only while paused and loses it on resume.
                Assert.NotNull(Member(Of PictureBox)(f, "PicPause").Image)
                Dim paused = Shown(f)
                Pump(100)
                Assert.Equal(paused, Shown(f))

                Press(f, Keys.Space)
                Assert.Equal("Stopky běží", Status(f))
                Assert.Null(Member(Of PictureBox)(f, "PicPause").Image)
                Pump(100)
                Assert.True(Shown(f) > paused)

                Press(f, Keys.Space)
                ' Escape from the paused state stops the run and clears both ModeRun and
                ' ModePause.
                Press(f, Keys.Escape)
                Assert.False(Member(Of Boolean)(f, "ModeRun"))
                Assert.False(Member(Of Boolean)(f, "ModePause"))
                Assert.Null(Member(Of PictureBox)(f, "PicPause").Image)
                Assert.Equal("Stopky zastaveny", Status(f))
            End Sub)
    End Sub

    <Fact>
    Sub ModeButtonsRefuseAChangeWhileRunning()
        OnOwnThread(
            Sub()
                Dim f = NewMainWindow()
                Click(f, "PicStart")
                ' While running, each mode button raises a box captioned "Probíhá měření" and
                ' leaves timer mode and the run as they were.
                For Each button In {"PicCountdown", "PicTimer"}
                    Dim caption = AnswerMessageBox("OK")
                    Click(f, button)
                    Assert.Equal("Probíhá měření", caption())
                    Assert.True(Member(Of Boolean)(f, "ModeTimer"))
                    Assert.True(Member(Of Boolean)(f, "ModeRun"))
                Next
            End Sub)
    End Sub

    <Fact>
    Sub ClosingWhileRunningAsksFirst()
        OnOwnThread(
            Sub()
                Dim f = NewMainWindow()
                Click(f, "PicStart")
                ' Answering Cancel keeps the window open; a second close answered with OK closes
                ' it.
                AnswerMessageBox("Cancel")
                f.Close()
                Assert.True(f.Visible)

                Dim caption = AnswerMessageBox("OK")
                f.Close()
                Assert.Equal("Skončit?", caption())
                Assert.False(f.Visible)
            End Sub)
    End Sub
End Class
