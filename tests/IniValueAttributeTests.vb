''' <summary>
''' Checks the attribute's text conversions for each serialization type in both directions: ToString
''' turns a value into text and ToObject reads it back. Unparsable text gives the type's default,
''' Nothing gives empty or zero text, and dates keep only hours and minutes. Section and key names
''' are normalised when set through their properties.
''' </summary>
<TestFixture>
Public Class IniValueAttributeTests
    <Test>
    Public Sub J7_ConvertsEachType()
        Assert.AreEqual("text", New IniValueAttribute("k", IniSerializationType.String).ToObject("text"))
        ' Nothing is written as "" for strings and dates, "0" for integers and "False" for
        ' booleans.
        Assert.AreEqual("", New IniValueAttribute("k", IniSerializationType.String).ToString(Nothing))
        Dim number As New IniValueAttribute("k", IniSerializationType.Integer)
        Assert.AreEqual(42, number.ToObject(number.ToString(42)))
        Assert.AreEqual("0", number.ToString(Nothing))
        Dim real As New IniValueAttribute("k", IniSerializationType.Double)
        Assert.AreEqual(2.5, real.ToObject(real.ToString(2.5)))
        Dim flag As New IniValueAttribute("k", IniSerializationType.Boolean)
        Assert.AreEqual(True, flag.ToObject(flag.ToString(True)))
        Assert.AreEqual("False", flag.ToString(Nothing))
    End Sub

    <Test>
    Public Sub BadTextGivesTheDefault()
        Assert.AreEqual(0, New IniValueAttribute("k", IniSerializationType.Integer).ToObject("x"))
        Assert.AreEqual(0, New IniValueAttribute("k", IniSerializationType.Double).ToObject("x"))
        Assert.AreEqual(False, New IniValueAttribute("k", IniSerializationType.Boolean).ToObject("x"))
        ' Bad date text reads as DateTime.MinValue.
        Assert.AreEqual(DateTime.MinValue, New IniValueAttribute("k", IniSerializationType.Date).ToObject("x"))
    End Sub

    ''' <summary>
    ''' SetCulture fixes the date text format, so the round trip does not depend on the machine's
    ''' culture.
    ''' </summary>
    <Test, SetCulture("en-US")>
    Public Sub DateReadsBackToTheMinute()
        Dim stamp As New IniValueAttribute("k", IniSerializationType.Date)
        For Each value As Date In {New Date(2026, 12, 16, 9, 5, 30), New Date(2026, 3, 4, 9, 5, 0)}
            ' Seconds are dropped: 9:05:30 reads back as 9:05:00.
            Assert.AreEqual(value.AddSeconds(-value.Second), stamp.ToObject(stamp.ToString(value)))
        Next
        Assert.AreEqual("", stamp.ToString(Nothing))
    End Sub

    <Test>
    Public Sub DictionaryRoundTrip()
        Dim table As New IniValueAttribute("k", IniSerializationType.Dictionary)
        Dim value As New Dictionary(Of String, String) From {{"host", "mail:25"}, {"user", "sam"}}
        Dim back As Dictionary(Of String, String) = table.ToObject(table.ToString(value))
        Assert.AreEqual(value, back)
        ' The text holds one key:value pair per line; a value may itself contain a colon, as
        ' mail:25 survives the round trip, and text with no colon gives no entries.
        Assert.AreEqual(2, table.ToObject("a:1" & vbCrLf & "b:2").Count)
        Assert.AreEqual(0, table.ToObject("no colon").Count)
        Assert.AreEqual("", table.ToString(Nothing))
    End Sub

    <Test>
    Public Sub SectionAndKeyAreNormalisedAndAnEmptyKeyIsRejected()
        ' The constructor keeps the key exactly as given; the setters trim and collapse inner
        ' spaces, and the Key setter joins the words with an underscore.
        Dim attribute As New IniValueAttribute(" Mail  Server ", " mail  server ", IniSerializationType.String)
        Assert.AreEqual(" mail  server ", attribute.Key)
        attribute.Section = " Mail  Server "
        attribute.Key = " mail  server "
        Assert.AreEqual("Mail Server", attribute.Section)
        Assert.AreEqual("mail_server", attribute.Key)
        ' An empty or Nothing key is only rejected when the attribute is used, not when it is
        ' built.
        Assert.Throws(Of ArgumentNullException)(Sub() Call New IniValueAttribute("", IniSerializationType.String).ToObject(""))
        Assert.Throws(Of ArgumentNullException)(Sub() Call New IniValueAttribute(Nothing, IniSerializationType.String).ToObject(""))
    End Sub
End Class
