''' <summary>
''' Stores an integer line number, read and written through the LineNumber property.
''' </summary>
Public Class RSEditMultiLineParam
    Private iLineNumber

    Public Property LineNumber() As Integer
        Get
            Return iLineNumber
        End Get
        Set(ByVal Value As Integer)
            iLineNumber = Value
        End Set
    End Property
End Class
