' Sends feedback as an HTML email over SSL through SmtpClient. The Send button copies the subject
' and body text into fields, starts a worker thread that runs ThreadTask, and then loops on the UI
' thread until the worker raises OutOfThread. ThreadTask stores SendMail's result in
' MessageWasSent before its volatile write of the flag, so the loop sees the result once the flag
' is true. The form closes on success and hides its wait indicators on failure. SendToList must be
' set before sending.
Imports System.Net.Mail
Imports System.Threading

Public Class RSFeedback
    Public SendToList As String
    Public MailServer As String = "smtp.gmail.com"
    Private AttachmentFile As Attachment
    Private trd As Thread
    Private MessageWasSent As Boolean = False
    Private OutOfThread As Boolean = False
    Private ThreadSubject As String
    Private ThreadContent As String

    Protected Function SendMail(ByVal SendTo As String, ByVal Subject As String, ByVal Body As String) As Boolean

        Dim mail As New MailMessage
        mail.To.Add(SendTo)
        ' The first recipient is also the sender, so the mail goes from and to the same SendTo
        ' address.
        mail.From = mail.To(0)
        mail.Subject = Subject
        mail.Body = Body
        mail.IsBodyHtml = True
        Dim mailer As New SmtpClient
        mailer.Host = MailServer
        mailer.EnableSsl = True

        mailer.Credentials = New System.Net.NetworkCredential("", "")
        Try
            mailer.Send(mail)
            Return True
        Catch ex As Exception
            MsgBox("Rapid Scripter was unable to communicate with the server. Either the internet connection is not available or a firewall is blocking connectivity." & vbCrLf & "Try again later or visit http://www.product-blog.example to post the details.", MsgBoxStyle.Exclamation, "Communication failure!")
            Return False
        Finally
            mailer.Dispose()
        End Try
    End Function

    Private Sub ButtonSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSend.Click

        LabelWait.Visible = True
        ProgressBarWait.Visible = True
        ' The control text is copied into fields so the worker thread reads fields rather than
        ' controls.
        ThreadSubject = TBSubject.Text
        ThreadContent = TBContent.Text
        MessageWasSent = False
        OutOfThread = False
        trd = New Thread(AddressOf ThreadTask)
        trd.Start()

        ' This runs on the UI thread and exits only after ThreadTask's volatile write.
        Do
            If Volatile.Read(OutOfThread) = True Then
                If MessageWasSent Then
                    Me.Close()
                Else
                    LabelWait.Visible = False
                    ProgressBarWait.Visible = False
                End If
                Exit Do
            End If
        Loop

    End Sub
    Private Sub ThreadTask()

        MessageWasSent = False
        OutOfThread = False

        MessageWasSent = SendMail(SendToList, ThreadSubject, ThreadContent)
        Volatile.Write(OutOfThread, True)

    End Sub
End Class
