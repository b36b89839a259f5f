''' <summary>
''' Collects a countdown duration from four text boxes for hours, minutes, seconds and milliseconds.
''' Every edit reruns Prepocitat, which rebuilds CntdwnCelkovyCas, shows the total in the status
''' label and names the unparsable fields. OK is reached by the button or by Enter in any box, and
''' it relies on that last computed total. It accepts only totals above zero and under 100 hours,
''' stores them in CntdwnTime, sets CntdwnEnterPass and closes, while Storno clears the flag and
''' closes. Callers read these public fields after the form has closed.
''' </summary>
Public Class Form2

    ''' <summary>
    ''' Total accepted duration in milliseconds. The Double TotalMilliseconds is converted on
    ''' assignment, and the 100-hour cap keeps the value at most 359,999,999, inside Integer range.
    ''' </summary>
    Public CntdwnTime As Integer

    Public CntdwnEnterPass As Boolean
    Public CntdwnHod As Byte = 0
    Public CntdwnMin As Short = 0
    Public CntdwnSec As Integer = 0
    Public CntdwnMiliSec As Integer = 0

    Private CntdwnCelkovyCas As TimeSpan

    Private ErrHod As Boolean
    Private ErrMin As Boolean
    Private ErrSec As Boolean
    Private ErrMiliSec As Boolean


    ''' <summary>
    ''' Reads the four boxes as typed. An empty box is 0, and a box that holds no whole number in
    ''' its field's range is named on LabUpozorneni and also counts as 0.
    ''' </summary>
    Private Sub Prepocitat()
        ' TryParse leaves 0 in the field when it fails.
        ErrHod = Not Byte.TryParse(TxtHod.Text, CntdwnHod) And TxtHod.Text <> ""
        ErrMin = Not Short.TryParse(TxtMin.Text, CntdwnMin) And TxtMin.Text <> ""
        ErrSec = Not Integer.TryParse(TxtSec.Text, CntdwnSec) And TxtSec.Text <> ""
        ErrMiliSec = Not Integer.TryParse(TxtMiliSec.Text, CntdwnMiliSec) And TxtMiliSec.Text <> ""

        ' Out-of-range parts carry into larger units, so 0 h, 90 min and 75 s give 1:31:15.
        CntdwnCelkovyCas = New TimeSpan(0, CntdwnHod, CntdwnMin, CntdwnSec, CntdwnMiliSec)
        ' Hours come from Fix(TotalHours) because the format shows only minutes and smaller units,
        ' so 30 h 5 min displays as 30:05:00,000.
        TSSLVyslednyCas.Text = Fix(CntdwnCelkovyCas.TotalHours) & CntdwnCelkovyCas.ToString("\:mm\:ss\,fff")

        Dim Chybne As String = ""
        If ErrHod Then Chybne &= ", " & LabHod.Text
        If ErrMin Then Chybne &= ", " & LabMin.Text
        If ErrSec Then Chybne &= ", " & LabSec.Text
        If ErrMiliSec Then Chybne &= ", " & LabMiliSec.Text
        If Chybne = "" Then
            LabUpozorneni.Text = ""
        Else
            ' Substring(2) drops the comma and space added before the first name.
            LabUpozorneni.Text = "Chybně zadané pole:" & vbCrLf & Chybne.Substring(2)
        End If
    End Sub

    Private Sub OK()
        ' A total of 99:59:59,999 passes, while exactly 100 hours or zero fails.
        If CntdwnCelkovyCas.TotalHours < 100 And CntdwnCelkovyCas.TotalMilliseconds > 0 Then
            CntdwnTime = CntdwnCelkovyCas.TotalMilliseconds
            CntdwnEnterPass = True
            Me.Close()
        Else
            ' Totals of 100 hours or more get only the sound, which leaves any field warning in
            ' place.
            If CntdwnCelkovyCas.TotalMilliseconds < 1 Then LabUpozorneni.Text = "Není zadaný žádný čas," & vbCrLf & _
            "je potřeba zadat alespoň 1 ms."
            My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Asterisk)
        End If

    End Sub

    Private Sub TxtHod_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtHod.TextChanged
        Prepocitat()
    End Sub

    Private Sub TxtMin_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles TxtMin.TextChanged
        Prepocitat()
    End Sub

    Private Sub TxtSec_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles TxtSec.TextChanged
        Prepocitat()
    End Sub

    Private Sub TxtMiliSec_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles TxtMiliSec.TextChanged
        Prepocitat()
    End Sub

    Private Sub ButtOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtOK.Click
        OK()
    End Sub

    Private Sub ButtStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtStorno.Click
        Me.CntdwnEnterPass = False
        Me.Close()
    End Sub

    Private Sub TxtHod_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtHod.KeyDown
        If e.KeyCode = Keys.Enter Then
            OK()
        End If
    End Sub
    Private Sub TxtMin_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtMin.KeyDown
        If e.KeyCode = Keys.Enter Then
            OK()
        End If
    End Sub
    Private Sub TxtSec_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtSec.KeyDown
        If e.KeyCode = Keys.Enter Then
            OK()
        End If
    End Sub

    Private Sub TxtMiliSec_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtMiliSec.KeyDown
        If e.KeyCode = Keys.Enter Then
            OK()
        End If
    End Sub
End Class
