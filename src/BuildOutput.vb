' Shows a build log in a rich text box. The BuildLog setter either appends to the text or replaces
' it, depending on AppendToLog, which starts as True.
Option Strict On
Option Explicit On 

Public Class BuildOutput
    Private mAppend As Boolean = True

    Public Property AppendToLog() As Boolean
        Get
            Return mAppend
        End Get
        Set(ByVal value As Boolean)
            mAppend = value
        End Set
    End Property

    Public Property BuildLog() As String
        Get
            Return LogRichTextBox.Text
        End Get
        Set(ByVal value As String)
            ' Appending puts a newline before each value. Setting "a" and then "b" on an empty box
            ' therefore reads back as newline, a, newline, b.
            If mAppend Then
                LogRichTextBox.AppendText(ControlChars.NewLine + value)
            Else
                LogRichTextBox.Text = value
            End If
        End Set
    End Property

    Private Sub LogRichTextBox_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LogRichTextBox.MouseDoubleClick
    End Sub

    Private Sub BuildOutput_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs)
    End Sub
End Class
