' Tags a field with an INI section, key and conversion kind, and converts between the field's
' value and the text stored for it. ToString turns a value into text and ToObject turns text back,
' both choosing the conversion by the kind fixed at construction. Unparseable text yields a
' default value instead of an error. Dates use a fixed day-first pattern, and dictionaries become
' one "key:value" line per entry.
Imports System.Text.RegularExpressions

''' <summary>
''' The conversions an <see cref="IniValueAttribute"/> uses between a field's value and its text.
''' </summary>
Public Enum IniSerializationType
    [String]
    [Integer]
    [Double]
    [Boolean]
    [Date]
    Dictionary
End Enum

<AttributeUsage(AttributeTargets.Field)> _
Public Class IniValueAttribute
    Inherits Attribute

    Private _sect As String, _key As String
    Private _type As IniSerializationType

    Public Property Section() As String
        Get
            Return _sect
        End Get
        Set(ByVal value As String)
            ' Each run of whitespace collapses to one space after trimming, so "  My   Sect "
            ' becomes "My Sect".
            _sect = Regex.Replace(value.Trim, "\s+", " ")
        End Set
    End Property
    Public Property Key() As String
        Get
            Return _key
        End Get
        Set(ByVal value As String)
            ' Whitespace runs become underscores instead, so " max  size " becomes "max_size".
            _key = Regex.Replace(value.Trim, "\s+", "_")
        End Set
    End Property

    Public Sub New(ByVal Key As String, ByVal Type As IniSerializationType)
        ' Chains with an empty section, which the three-argument constructor accepts.
        Me.New(String.Empty, Key, Type)
    End Sub

    Public Sub New(ByVal Section As String, ByVal Key As String, ByVal Type As IniSerializationType)
        ' Only the key is required; the section and key are stored as passed, since whitespace
        ' folding happens only in the property setters.
        If String.IsNullOrEmpty(Key) Then Throw New ArgumentNullException

        _sect = Section
        _key = Key
        _type = Type
    End Sub

    Public Function ToObject(ByVal Text As String) As Object
        Dim intResult As Integer, dblResult As Double, boolResult As Boolean, dateResult As Date

        ' Оценим существующие значения
        Select Case _type
            Case IniSerializationType.String
                Return Text

            Case IniSerializationType.Integer
                ' Text that doesn't parse gives 0, so "abc" and "0" read back alike; parsing
                ' follows the current culture.
                If Integer.TryParse(Text, intResult) Then Return intResult Else Return 0

            Case IniSerializationType.Double
                If Double.TryParse(Text, dblResult) Then Return dblResult Else Return 0

            Case IniSerializationType.Boolean
                If Boolean.TryParse(Text, boolResult) Then Return boolResult Else Return False

            Case IniSerializationType.Date
                ' The text must match "dd.MM.yyyy HH:mm" exactly, the same pattern ToString
                ' writes, and a failed match gives DateTime.MinValue.
                If Date.TryParseExact(Text, "dd.MM.yyyy HH:mm", Nothing, Globalization.DateTimeStyles.None, dateResult) Then Return dateResult Else Return DateTime.MinValue

            Case IniSerializationType.Dictionary
                Dim dict As New Dictionary(Of String, String)
                ' ToString writes lines with AppendLine, so splitting on LF leaves any CR before
                ' it, which Trim removes: "a:1" CR LF "b:2" and "a:1" LF "b:2" give keys a and b.
                Dim lines() As String = Text.Split(ControlChars.Lf)
                For Each line As String In lines
                    Dim colonIndex As Integer = line.IndexOf(":"c)
                    If colonIndex > -1 Then
                        ' The split is at the first colon, so "a:b:c" gives key "a" and value
                        ' "b:c"; lines without a colon, including blank ones, are skipped, and a
                        ' repeated key makes Add throw.
                        dict.Add(line.Substring(0, colonIndex).Trim, line.Substring(colonIndex + 1).Trim)
                    End If
                Next
                Return dict

            Case Else
                Return Nothing
        End Select
    End Function

    Public Function ToString(ByVal Value As Object) As String
        ' Оценим существующие значения
        Select Case _type
            Case IniSerializationType.String
                ' A Nothing value writes the same default that ToObject returns for unparseable
                ' text.
                If Value Is Nothing Then Return String.Empty Else Return CStr(Value)

            Case IniSerializationType.Integer
                If Value Is Nothing Then Return "0" Else Return CInt(Value).ToString

            Case IniSerializationType.Double
                If Value Is Nothing Then Return "0" Else Return CDbl(Value).ToString

            Case IniSerializationType.Boolean
                If Value Is Nothing Then Return "False" Else Return CBool(Value).ToString

            Case IniSerializationType.Date
                If Value Is Nothing Then Return String.Empty Else Return CDate(Value).ToString("dd.MM.yyyy HH:mm")

            Case IniSerializationType.Dictionary
                If Value Is Nothing Then Return String.Empty

                Dim result As New System.Text.StringBuilder
                ' The value must implement IDictionary, or CType throws.
                Dim en As IDictionaryEnumerator = CType(Value, IDictionary).GetEnumerator

                Do While en.MoveNext
                    result.AppendLine(en.Key.ToString & ":" & en.Value.ToString)
                Loop
                en = Nothing

                ' Trim drops the newline AppendLine leaves after the last entry.
                Return result.ToString.Trim

            Case Else
                Return String.Empty
        End Select
    End Function
End Class
