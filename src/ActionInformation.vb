''' <summary>
''' Wraps the form's ActionInfoTextBox so that callers read and replace its text through the
''' ActionText property rather than through the control itself.
''' </summary>
Public Class ActionInformation

    Public Property ActionText() As String
        Get
            Return ActionInfoTextBox.Text
        End Get
        Set(ByVal Value As String)
            ActionInfoTextBox.Text = Value
        End Set
    End Property

    Private Sub ActionInformation_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs)
    End Sub

End Class
