''' <summary>
''' Checks the script document and its parts: a new document's line and configuration collections,
''' saving to a file and reading it back, importing an older XML layout, handling unknown, missing
''' or foreign files, and the library file format. Lines and configurations are indexed from 1, and
''' an index outside the range reads back as an item with empty fields rather than throwing. Tests
''' that write a file use a fresh temp path and delete it once their asserts pass.
''' </summary>
<TestFixture>
Public Class DocumentTests
    ''' <summary>
    ''' A GUID name keeps tests from sharing a file, and nothing is created here, so a fresh path
    ''' also serves as a missing file.
    ''' </summary>
    Private Function TempFile() As String
        Return IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".rsd")
    End Function

    <Test>
    Public Sub J1_NewDocumentAndItsLines()
        Dim doc As New CNRSDocument
        ' A new document comes with version text and two default configurations, Debug at 1 and
        ' Release at 2, with 1 current.
        Assert.AreEqual("2.0_BIN", doc.DocumentVersion)
        Assert.AreEqual(2, doc.Configurations.Count)
        Assert.AreEqual("Debug", doc.Configurations(1).ConfigurationName)
        Assert.AreEqual("Release", doc.Configurations(2).ConfigurationName)
        Assert.AreEqual(1, doc.Configurations.CurrentConfiguration)

        doc.Lines.Add().LineCode = "a"
        doc.Lines.Add().LineCode = "c"
        doc.Lines.Add(2).LineCode = "b"
        Assert.AreEqual(3, doc.Lines.Count)
        Assert.AreEqual({"a", "b", "c"}, {doc.Lines(1).LineCode, doc.Lines(2).LineCode, doc.Lines(3).LineCode})
        doc.Lines.Remove(1)
        Assert.AreEqual("b", doc.Lines(1).LineCode)
        Assert.IsNull(doc.Lines(0).LineCode)
        Assert.IsNull(doc.Lines(3).LineCode)
        doc.Lines.Clear()
        Assert.AreEqual(0, doc.Lines.Count)
    End Sub

    <Test>
    Public Sub J2_SaveAndReopen()
        Dim path As String = TempFile()
        Dim doc As New CNRSDocument
        Dim line As CNRSDLine = doc.Lines.Add()
        line.LineCode = "MsgBox"
        line.LineParameters = """Hello"""
        line.Comment = True
        doc.Configurations.Add().ConfigurationName = "Custom"
        ' CurrentConfiguration 3 points at the just-added third configuration, and the save must
        ' keep it.
        doc.Configurations.CurrentConfiguration = 3
        doc.SaveToFile(path)

        Dim back As New CNRSDocument(path)
        Assert.AreEqual(1, back.Lines.Count)
        Assert.AreEqual("MsgBox", back.Lines(1).LineCode)
        Assert.AreEqual("""Hello""", back.Lines(1).LineParameters)
        Assert.IsTrue(back.Lines(1).Comment)
        Assert.AreEqual(3, back.Configurations.Count)
        Assert.AreEqual("Custom", back.Configurations(3).ConfigurationName)
        Assert.AreEqual(3, back.Configurations.CurrentConfiguration)
        IO.File.Delete(path)
    End Sub

    <Test>
    Public Sub J2_MissingPathGivesTheDefaults()
        ' A path with no file behind it leaves the defaults: no lines, two configurations, the
        ' first current.
        Dim doc As New CNRSDocument(TempFile())
        Assert.AreEqual(0, doc.Lines.Count)
        Assert.AreEqual(2, doc.Configurations.Count)
        Assert.AreEqual("wscript.exe /x /d _SCRIPT_", doc.Configurations(1).CommandLine)
        Assert.AreEqual(1, doc.Configurations.CurrentConfiguration)
    End Sub

    <Test>
    Public Sub J2_OldFileNameCommandLineIsFixed()
        Dim path As String = TempFile()
        Dim doc As New CNRSDocument
        ' Command lines with the old file-name placeholder are rewritten to the current
        ' placeholder on load, and the second configuration's name reads back as Release, as the
        ' asserts below show.
        doc.Configurations(1).CommandLine = "wscript.exe /x /d \\FileName\\"
        doc.Configurations(2).CommandLine = "wscript.exe \\FileName\\"
        doc.Configurations(2).ConfigurationName = "Old"
        doc.SaveToFile(path)

        Dim back As New CNRSDocument(path)
        Assert.AreEqual("wscript.exe /x /d _SCRIPT_", back.Configurations(1).CommandLine)
        Assert.AreEqual("Release", back.Configurations(2).ConfigurationName)
        Assert.AreEqual("wscript.exe _SCRIPT_", back.Configurations(2).CommandLine)
        IO.File.Delete(path)
    End Sub

    <Test>
    Public Sub J3_ImportsTheOlderXmlFormat()
        Dim path As String = TempFile()
        ' The older layout is an XML root with a Version attribute, and a Lines element holding
        ' Name, Count and one Line element per line, each with Code, Parameters and Comment text.
        IO.File.WriteAllText(path, "<RapidScripterGUI_Document Version=""2.0""><Lines><Name>x</Name><Count>2</Count>" &
            "<Line><Code>Dim</Code><Parameters>a</Parameters><Comment>False</Comment></Line>" &
            "<Line><Code>Note</Code><Parameters>b</Parameters><Comment>True</Comment></Line></Lines></RapidScripterGUI_Document>")
        Dim doc As New CNRSDocument
        doc.LoadFromFile(path)
        Assert.AreEqual(2, doc.Lines.Count)
        Assert.AreEqual("Dim", doc.Lines(1).LineCode)
        Assert.AreEqual("a", doc.Lines(1).LineParameters)
        Assert.IsFalse(doc.Lines(1).Comment)
        Assert.AreEqual("Note", doc.Lines(2).LineCode)
        Assert.IsTrue(doc.Lines(2).Comment)
        IO.File.Delete(path)
    End Sub

    <Test>
    Public Sub J3_UnknownFileGivesAnEmptyDocument()
        Dim path As String = TempFile()
        IO.File.WriteAllText(path, "just some text")
        Dim doc As New CNRSDocument
        ' The extra line shows that loading an unrecognised file clears what was there; the
        ' configurations come back as the two defaults.
        doc.Lines.Add()
        doc.LoadFromFile(path)
        Assert.AreEqual(0, doc.Lines.Count)
        Assert.AreEqual(2, doc.Configurations.Count)
        IO.File.Delete(path)
    End Sub

    <Test>
    Public Sub J4_Configurations()
        Dim configs As New CNRSDConfigurations
        configs.Add().ConfigurationName = "A"
        configs.Add().ConfigurationName = "B"
        configs.Add().ConfigurationName = "C"
        ' Removing 1 from A, B, C moves B to index 1; indexes 0 and 3 read as empty.
        configs.Remove(1)
        Assert.AreEqual("B", configs(1).ConfigurationName)
        Assert.IsNull(configs(0).ConfigurationName)
        Assert.IsNull(configs(3).ConfigurationName)

        ' After FixDefaultConfigurations the first two are Debug and Release with their default
        ' command lines, while CurrentConfiguration reads 0, unlike ResetToDefaultConfigurations
        ' below, which also cuts the list to two and sets it to 1.
        configs.FixDefaultConfigurations()
        Assert.AreEqual({"Debug", "Release"}, {configs(1).ConfigurationName, configs(2).ConfigurationName})
        Assert.AreEqual("wscript.exe _SCRIPT_", configs(2).CommandLine)
        Assert.AreEqual(0, configs.CurrentConfiguration)

        configs.Add()
        configs.CurrentConfiguration = 3
        configs.ResetToDefaultConfigurations()
        Assert.AreEqual(2, configs.Count)
        Assert.AreEqual(1, configs.CurrentConfiguration)
        configs.Clear()
        Assert.AreEqual(0, configs.Count)
    End Sub

    <Test>
    Public Sub J5_LibraryFile()
        Dim path As String = TempFile()
        Dim library As New CNRSVBSLibrary
        library.LibraryVersion = "1.2"
        library.AuthorName = "Sam"
        ' Methods and Statements are only known as collections here, so items are added through
        ' IList.
        CType(library.Methods, IList).Add("Sub Go")
        CType(library.Statements, IList).Add("If")
        CType(library.Statements, IList).Add("For")
        library.SaveToFile(path)

        Dim back As New CNRSVBSLibrary(path)
        Assert.AreEqual("1.2", back.LibraryVersion)
        Assert.AreEqual("Sam", back.AuthorName)
        Assert.AreEqual("Sub Go", CType(back.Methods, IList)(0))
        Assert.AreEqual(2, back.Statements.Count)
        ' A list that was never filled comes back empty, not Nothing.
        Assert.AreEqual(0, back.Enumerations.Count)

        Dim missing As New CNRSVBSLibrary
        ' Loading from a missing path throws nothing and leaves the fields unset and the lists
        ' empty.
        missing.LoadFromFile(TempFile())
        Assert.IsNull(missing.LibraryVersion)
        Assert.AreEqual(0, missing.Methods.Count)
        IO.File.Delete(path)
    End Sub

    ''' <summary>
    ''' A serializable class outside the document types; its OnDeserialized hook sets the shared
    ''' Built flag, so the flag shows whether a loader ever built one.
    ''' </summary>
    <Serializable>
    Public Class Stranger
        Public Shared Built As Boolean

        <Runtime.Serialization.OnDeserialized>
        Private Sub Done(ByVal context As Runtime.Serialization.StreamingContext)
            Built = True
        End Sub
    End Class

    <Test>
    Public Sub FilesBuildOnlyTheirOwnClasses()
        Dim path As String = TempFile()
        Using file As IO.Stream = IO.File.Create(path)
            Call New Runtime.Serialization.Formatters.Binary.BinaryFormatter().Serialize(file, New Stranger)
        End Using
        ' The document loader answers the foreign file with an empty document, while the library
        ' loader throws SerializationException; in neither case is a Stranger built.
        Assert.AreEqual(0, New CNRSDocument(path).Lines.Count)
        Assert.Throws(Of Runtime.Serialization.SerializationException)(Sub() Call New CNRSVBSLibrary().LoadFromFile(path))
        Assert.IsFalse(Stranger.Built)
        IO.File.Delete(path)
    End Sub
End Class
