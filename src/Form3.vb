' Builds a mailto URI from an address, an optional subject and an optional body, then passes it to
' Process.Start so the system's mail handler opens it. The link label calls it with a fixed
' address.
Imports System.Windows.Forms

Public Class Form3
    Public Function OpenEmail(ByVal EmailAddress As String, Optional ByVal Subject As String = "", _
    Optional ByVal Body As String = "") As Boolean
        Dim mailtoAddr As String = EmailAddress
        If LCase(Microsoft.VisualBasic.Left(mailtoAddr, 7)) <> "mailto:" Then
            mailtoAddr = "mailto:" & mailtoAddr
        End If
        If Subject <> "" Then
            mailtoAddr &= "?subject=" & Subject
        End If
        If Body <> "" Then
            ' The body takes ? when it is the first query part, otherwise &.
            mailtoAddr &= IIf(Subject = "", "?", "&") & "body=" & Body
        End If

        Try
            System.Diagnostics.Process.Start(mailtoAddr)
        Catch
            Return False
        End Try

        Return True
    End Function

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        OpenEmail("contact@mail.example", "", "")
    End Sub
End Class
