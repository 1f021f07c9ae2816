''' <summary>
''' Runs the example program's ShowDocument on a saved document and with no arguments, and checks
''' the Build output lines: a leading empty line, one "code parameters" line per document line, then
''' the current configuration's command line.
''' </summary>
<TestFixture>
Public Class ExampleTests
    <Test>
    Public Sub J19_ExampleListsTheDocumentInBuildOutput()
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".rsd")
        Dim document As New CNRSDocument
        document.Lines.Add().LineCode = "Dim"
        document.Lines(1).LineParameters = "x"
        document.Configurations.CurrentConfiguration = 2
        document.SaveToFile(path)
        Dim window As BuildOutput = Example.Program.ShowDocument({path})
        Assert.AreEqual({"", "Dim x", "wscript.exe _SCRIPT_"}, window.LogRichTextBox.Lines)
        Assert.AreEqual({"", "wscript.exe /x /d _SCRIPT_"}, Example.Program.ShowDocument({}).LogRichTextBox.Lines)
        IO.File.Delete(path)
    End Sub
End Class
