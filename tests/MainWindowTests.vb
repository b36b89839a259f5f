''' <summary>
''' Checks the main window's starting state and its about box. The first test builds Form1 through
''' the application's own startup code, with My.Resources' own manager restored so real images load.
''' The second test uses NewMainWindow and follows the name label to Form3's link.
''' </summary>
Public Class MainWindowTests

    <Fact>
    Sub ProgramOpensMainWindowInTimerMode()
        OnOwnThread(
            Sub()
                UseResources(Nothing)
                ' Creates MyApplication by reflection and calls OnCreateMainForm directly, which
                ' sets MainForm without starting a message loop.
                Dim app = Activator.CreateInstance(GetType(Form1).Assembly.GetType("TimerCountdownApp.My.MyApplication"))
                CallOn(app, "OnCreateMainForm")
                Dim f = Member(Of Form1)(app, "MainForm")
                f.Show()
                Application.DoEvents()

                Assert.True(Member(Of Boolean)(f, "ModeTimer"))
                Assert.Equal(New Drawing.Size(64, 25), Member(Of PictureBox)(f, "PicTimer").Image.Size)
                Assert.Null(Member(Of PictureBox)(f, "PicCountdown").Image)
                Assert.Equal("Dosud nebyla provedena žádná akce", Status(f))
            End Sub)
    End Sub

    <Fact>
    Sub SampleSoftOpensAboutBoxWithItsLink()
        OnOwnThread(
            Sub()
                Dim f = NewMainWindow()
                Click(f, "TSSLJmeno")
                Application.DoEvents()

                Dim about = OpenForm("Form3")
                Assert.NotNull(about)
                Dim label = Member(Of LinkLabel)(about, "LinkLabel1")
                Dim link = label.Links(0)
                Assert.Equal("napište mi e-mail", label.Text.Substring(link.Start, link.Length))
            End Sub)
    End Sub
End Class
