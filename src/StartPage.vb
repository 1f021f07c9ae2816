Public Class StartPage

    ''' <summary>
    ''' The designer part creates no controls, so this form starts empty.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()


    End Sub

End Class
