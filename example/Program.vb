''' <summary>
''' The library used as a host program would: opens the document named on the command line (a new
''' document when none is named) and lists its lines and the current configuration's command line
''' in a Build output window.
''' </summary>
Public Module Program
    Public Function ShowDocument(ByVal args() As String) As BuildOutput
        Dim document As CNRSDocument
        If args.Length > 0 Then document = New CNRSDocument(args(0)) Else document = New CNRSDocument
        Dim window As New BuildOutput
        For i As Integer = 1 To document.Lines.Count
            window.BuildLog = document.Lines(i).LineCode & " " & document.Lines(i).LineParameters
        Next
        window.BuildLog = document.Configurations(document.Configurations.CurrentConfiguration).CommandLine
        Return window
    End Function

    Public Sub Main(ByVal args() As String)
        Application.Run(ShowDocument(args))
    End Sub
End Module
