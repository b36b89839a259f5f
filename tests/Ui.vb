<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the program's windows as a user does: through their controls' events, called by
''' reflection, with the messages of this thread pumped in between.
''' </summary>
Friend Module Ui
    Private Const Flags As Reflection.BindingFlags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Static Or
        Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic

    ''' <summary>
    ''' Runs a test on a thread of its own, so that it gets its own default form instances (My.Forms
    ''' keeps them per thread), and closes its windows at the end without asking.
    ''' </summary>
    Sub OnOwnThread(body As Action)
        Dim failure As Exception = Nothing
        Dim t As New Threading.Thread(
            Sub()
                Try
                    body()
                Catch ex As Exception
                    failure = ex
                Finally
                    For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                        f.Dispose()
                    Next
                End Try
            End Sub) With {.IsBackground = True}
        t.SetApartmentState(Threading.ApartmentState.STA)
        t.Start()
        If Not t.Join(60000) Then Throw New TimeoutException("the test did not end")
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    ''' <summary>
    ''' Nothing restores My.Resources' own ResourceManager; a NamedImages one gives each image its
    ''' resource's name in Image.Tag, so that the blank digits can be read.
    ''' </summary>
    Sub UseResources(manager As Resources.ResourceManager)
        GetType(Form1).Assembly.GetType("TimerCountdownApp.My.Resources.Resources").GetField("resourceMan", Flags).SetValue(Nothing, manager)
    End Sub

    Class NamedImages
        Inherits Resources.ResourceManager
        Sub New()
            MyBase.New("TimerCountdownApp.Resources", GetType(Form1).Assembly)
        End Sub
        Public Overrides Function GetObject(name As String, culture As Globalization.CultureInfo) As Object
            Return New Drawing.Bitmap(1, 1) With {.Tag = name}
        End Function
    End Class

    Function Member(Of T)(owner As Object, name As String) As T
        Dim p = owner.GetType().GetProperty(name, Flags)
        If p IsNot Nothing Then Return CType(p.GetValue(owner), T)
        Return CType(owner.GetType().GetField(name, Flags).GetValue(owner), T)
    End Function

    Sub CallOn(owner As Object, method As String, ParamArray args As Object())
        Try
            owner.GetType().GetMethod(method, Flags).Invoke(owner, args)
        Catch ex As Reflection.TargetInvocationException
            Throw ex.InnerException
        End Try
    End Sub

    Sub Click(owner As Object, control As String)
        CallOn(Member(Of Object)(owner, control), "OnClick", EventArgs.Empty)
    End Sub

    Sub Press(form As Control, key As Keys)
        CallOn(form, "OnKeyDown", New KeyEventArgs(key))
    End Sub

    Sub Pump(milliseconds As Integer)
        Dim watch = Diagnostics.Stopwatch.StartNew()
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        Loop While watch.ElapsedMilliseconds < milliseconds
    End Sub

    Function OpenForm(typeName As String) As Form
        Return Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.GetType().Name = typeName AndAlso f.Visible)
    End Function

    ''' <summary>
    ''' Once a window of the type named is shown, hands it to act, from a timer of this thread: its
    ''' ticks come in the modal loop of a dialog or a message box too. Returns how many times it acted.
    ''' </summary>
    Function WhenShown(typeName As String, act As Action(Of Form)) As Func(Of Integer)
        Dim count = 0
        Dim timer As New Timer With {.Interval = 20}
        AddHandler timer.Tick,
            Sub()
                Dim f = OpenForm(typeName)
                If f Is Nothing Then Exit Sub
                timer.Stop()
                count += 1
                act(f)
            End Sub
        timer.Start()
        Return Function() count
    End Function

    ''' <summary>Answers the next message box with the button of that text, and keeps its caption.</summary>
    Function AnswerMessageBox(button As String) As Func(Of String)
        Dim caption As String = Nothing
        WhenShown("MessageBoxForm",
                  Sub(box)
                      caption = box.Text
                      box.Controls.OfType(Of Button).First(Function(b) b.Text = button).PerformClick()
                  End Sub)
        Return Function() caption
    End Function

    ''' <summary>The time on Form1's digits, as "00:00:00.000", while NamedImages is in use.</summary>
    Function Shown(f As Form1) As String
        Dim digit = Function(name As String)
                        Dim image = Member(Of PictureBox)(f, name).Image
                        ' PicHod1 is left blank for a leading 0.
                        If image Is Nothing OrElse image.Tag Is Nothing Then Return "0"
                        Return Right(CStr(image.Tag), 1)
                    End Function
        Return digit("PicHod1") & digit("PicHod2") & ":" & digit("PicMin1") & digit("PicMin2") & ":" &
            digit("PicSec1") & digit("PicSec2") & "." & digit("PicMiliSec1") & digit("PicMiliSec2") & digit("PicMiliSec3")
    End Function

    Function Status(f As Form1) As String
        Return Member(Of ToolStripStatusLabel)(f, "TSSLInfo").Text
    End Function

    Function NewMainWindow() As Form1
        UseResources(New NamedImages())
        Dim f As New Form1()
        f.Show()
        Application.DoEvents()
        Return f
    End Function
End Module
