''' <summary>
''' Checks the key/value parser: splitting text at a delimiter while keeping quoted parts whole,
''' reading values by key or by index, and rebuilding the Expression text sorted by key, quoting
''' values that need it. When a key repeats, its first value is kept.
''' </summary>
<TestFixture>
Public Class TextParserTests
    <Test>
    Public Sub J6_ParsesAndRebuildsInKeyOrder()
        ' The first a wins and a=3 is dropped; the value keeps everything after the first
        ' operator, so x=y; a bare key and an unknown key both read as "".
        Dim parser As New TextParser("b=2 a=x=y c a=3")
        Assert.AreEqual(3, parser.Count)
        Assert.AreEqual("x=y", parser("a"))
        Assert.AreEqual("", parser("c"))
        Assert.AreEqual("", parser("missing"))
        Assert.AreEqual("a=x=y b=2 c", parser.Expression)
    End Sub

    <Test>
    Public Sub CustomDelimiterQualifierAndOperator()
        Dim parser As New TextParser("b:2;a:'x;y';c", ";", "'", ":")
        Assert.AreEqual({"a", "b", "c"}, parser.GetKeyList())
        Assert.AreEqual("x;y", parser("a"))
        Assert.AreEqual("a:'x;y';b:2;c", parser.Expression)

        ' Delimiter, qualifier and operator may each be several characters long.
        Dim wide As New TextParser("b:=2&&a:=''x&&y''", "&&", "''", ":=")
        Assert.AreEqual({"a", "b"}, wide.GetKeyList())
        Assert.AreEqual({"x&&y", "2"}, {wide("a"), wide("b")})
        Assert.AreEqual("a:=''x&&y''&&b:=2", wide.Expression)

        Dim empty As New TextParser("", ",", "'", "=")
        empty.Add("k", "v")
        empty.Add("j")
        Assert.AreEqual("j,k=v", empty.Expression)
        Assert.AreEqual(2, empty.Count)
    End Sub

    <Test>
    Public Sub AddQuotesWhereNeededAndRefusesAnExistingKey()
        Dim parser As New TextParser("a=1")
        parser.Add("b", "x y")
        parser.Add("c", "say ""hi""")
        ' A blank value is written as the bare key; a value with spaces or quotes is wrapped in
        ' quotes, with inner quotes doubled.
        parser.Add("d", " ")
        parser.Add("e", "plain")
        Assert.AreEqual("a=1 b=""x y"" c=""say ""hi"""" d e=plain", parser.Expression)
        ' GetByIndex(2) gives c, the third key in sorted order, so indexes start at 0.
        Assert.AreEqual({"x y", "say ""hi"""}, {parser("b"), parser.GetByIndex(2)})
        Assert.Throws(Of ArgumentException)(Sub() parser.Add("a", "2"))
        Assert.Throws(Of ArgumentException)(Sub() parser.Delimiter = "")
    End Sub

    <Test>
    Public Sub RemoveRemoveAtSetByIndexAndClear()
        Dim parser As New TextParser("a=1 b=2 c=3 d=4")
        parser.Remove("b")
        parser.Remove("none")
        Assert.AreEqual("a=1 c=3 d=4", parser.Expression)
        ' RemoveAt past the end is ignored, as Remove of a missing key is.
        parser.RemoveAt(5)
        parser.RemoveAt(0)
        Assert.AreEqual("c=3 d=4", parser.Expression)
        ' After the removals index 1 is d, and the new value is quoted because it holds a space.
        parser.SetByIndex(1, "x y")
        Assert.AreEqual("c=3 d=""x y""", parser.Expression)
        parser.Clear()
        Assert.AreEqual(0, parser.Count)
        Assert.AreEqual("", parser.Expression)
    End Sub

    <Test>
    Public Sub SplitKeepsQuotedDelimiters()
        Dim parser As New TextParser
        ' A space inside quotes stays; two delimiters in a row give an empty piece and the
        ' trailing one gives none; without a qualifier the quoted space splits, and the third
        ' argument True makes the delimiter match ignore case.
        Assert.AreEqual({"a=""x y""", "", "b"}, parser.Split("a=""x y""  b ", " ", """"))
        Assert.AreEqual({"a=""x", "y"""}, parser.Split("a=""x y""", " "))
        Assert.AreEqual({"a", "B"}, parser.Split("aXB", "x", True))
        Assert.AreEqual({"aXB"}, parser.Split("aXB", "x", False))
        Assert.AreEqual(0, parser.Split("", " ").Length)
    End Sub
End Class
