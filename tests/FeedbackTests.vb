''' <summary>
''' Drives the feedback window's Send button against a mail server and reads the delivered mail as a
''' file from a local inbox directory. A successful send writes one mail and disposes the window. A
''' failed send shows an error box and keeps the window open, and a later send delivers exactly one
''' copy.
''' </summary>
<TestFixture>
Public Class FeedbackTests
    Private Const Inbox As String = "/tmp/delo2mail-inbox"

    Private Shared Function Send(ByVal window As RSFeedback) As String
        ' Counting the inbox before and after proves the click delivered exactly one mail; after
        ' sorting the names, the last is read as the new mail.
        Dim before As Integer = IO.Directory.GetFiles(Inbox).Length
        window.ButtonSend.PerformClick()
        Dim mails As String() = IO.Directory.GetFiles(Inbox)
        Assert.AreEqual(before + 1, mails.Length)
        Array.Sort(mails)
        Return IO.File.ReadAllText(mails(mails.Length - 1))
    End Function

    Private Shared Function Window() As RSFeedback
        Dim feedback As New RSFeedback
        feedback.SendToList = "sam@example.com"
        feedback.MailServer = "localhost"
        feedback.Show()
        feedback.TBSubject.Text = "Feedback"
        feedback.TBContent.Text = "<b>Works</b>"
        Return feedback
    End Function

    <Test>
    Public Sub J15_SendMailsTheFeedbackAndCloses()
        Dim feedback As RSFeedback = Window()
        Dim mail As String = Send(feedback)
        Assert.IsTrue(feedback.IsDisposed)
        StringAssert.Contains("From: sam@example.com" & vbCrLf & "To: sam@example.com" & vbCrLf & "Subject: Feedback", mail)
        StringAssert.Contains("Content-Type: text/html", mail)
        ' The HTML body is sent as typed, followed by a line break, at the very end of the mail.
        StringAssert.EndsWith(vbCrLf & "<b>Works</b>" & vbCrLf, mail)
    End Sub

    <Test>
    Public Sub AFailureShowsItsMessageAndAnotherTrySendsOneCopy()
        Dim feedback As RSFeedback = Window()
        ' An address with no server behind it makes the send fail.
        feedback.MailServer = "127.0.0.2"
        Dim caption As String = Nothing
        ' PerformClick blocks while the error box is up, so a second thread checks every 100 ms
        ' for any open form other than the feedback window, records its caption and closes it on
        ' the form's own thread through Invoke.
        Dim dismiss As New Threading.Thread(
            Sub()
                Do While caption Is Nothing
                    Threading.Thread.Sleep(100)
                    For Each box As Form In Application.OpenForms.Cast(Of Form).ToArray()
                        If box IsNot feedback Then
                            caption = box.Text
                            box.Invoke(New MethodInvoker(AddressOf box.Close))
                        End If
                    Next
                Loop
            End Sub)
        dismiss.Start()
        feedback.ButtonSend.PerformClick()
        dismiss.Join()
        Assert.AreEqual("Communication failure!", caption)
        ' After the failure the window stays open and its wait label is hidden again, so a retry
        ' is possible.
        Assert.IsFalse(feedback.IsDisposed)
        Assert.IsFalse(feedback.LabelWait.Visible)

        feedback.MailServer = "localhost"
        StringAssert.Contains(vbCrLf & "To: sam@example.com" & vbCrLf, Send(feedback))
        Assert.IsTrue(feedback.IsDisposed)
    End Sub
End Class
