''' <summary>
''' Provides parsing methods using customizable delimiters
''' </summary>
''' <remarks>This class provides methods to parse strings using customizable delimiters</remarks>
#Region " TextParser "
''' <summary>
''' Sorted key/value store kept in step with Expression: setting Expression re-parses the list, and
''' every change to the list rebuilds Expression in key order. Keys use the default SortedList
''' comparer, so IgnoreCase does not make key lookup case-insensitive.
''' </summary>
Public Class TextParser
    Inherits SortedList

#Region " Declarations "

    Private m_Operator As String = "="
    Private m_Delimiter As String = " "
    Private m_Expression As String
    Private m_IgnoreCase As Boolean = True
    Private m_Qualifier As String = """"

#End Region

#Region " Constructors "

    ''' <summary>
    '''     Creates a new instance of the <see cref="TextParser">TextParser</see> class.
    ''' </summary>
    ''' <remarks>
    '''     This is the default contructor of the <see cref="TextParser">TextParser</see> class.
    '''     By default, the delimiter is set to a space.
    ''' </remarks>
    Public Sub New()
        ' Nothing becomes an empty expression, leaving the list empty.
        Expression = Nothing
    End Sub

    ''' <summary>
    '''     Creates a new instance of the <see cref="TextParser">TextParser</see> class using the space delimiter.
    ''' </summary>
    ''' <param name="expression">The string to be parsed</param>
    ''' <remarks>
    '''     This constructor uses a space as the parsing delimiter.
    ''' </remarks>
    Public Sub New(ByVal expression As String)
        Me.Expression = expression
    End Sub

    ''' <summary>
    '''     Creates a new instance of the <see cref="TextParser">TextParser</see> class using a custom parsing delimiter.
    ''' </summary>
    ''' <remarks>
    '''     This constructor allows you to specify a custom parsing delimiter for your expression
    ''' </remarks>
    Public Sub New(ByVal expression As String, ByVal Delimiter As String, ByVal Qualifier As String, ByVal [Operator] As String)
        ' Settings are assigned before Expression because its setter parses at once with the
        ' current delimiter, qualifier and operator.
        Me.Operator = [Operator]
        Me.Delimiter = Delimiter
        Me.Qualifier = Qualifier
        Me.Expression = expression
    End Sub

#End Region


#Region " Properties "

    ''' <summary>
    '''     Specifies a character used to perform the parsing of the expression.
    ''' </summary>
    ''' <value>
    '''     The character used to parse the expression. The default is a space character.
    ''' </value>
    ''' <remarks>
    '''     The character specified by the <B>Delimiter</B> property is used to determine the break point between tokens.
    ''' </remarks>
    Public Property Delimiter() As String
        Get

            Return m_Delimiter

        End Get
        Set(ByVal Value As String)

            ' An empty delimiter would match at every position in Split, making each character a
            ' separate token.
            If Value Is Nothing Then Throw New ArgumentException("The value Nothing is not supported")
            If Value = String.Empty Then Throw New ArgumentException("An empty value is not supported")
            ' Changing the delimiter neither re-parses nor rebuilds Expression; it applies from
            ' the next parse or rebuild.
            m_Delimiter = Value

        End Set
    End Property

    ''' <summary>
    '''     Specifies the expression used to populate the parser.
    ''' </summary>
    ''' <value>
    '''     The expression to be used. If the value property is set to Nothing, the parser will be populated as an empty string.
    ''' </value>
    ''' <remarks>
    '''     The <B>Expression</B> property is used to specify the expression to be used to populate the parser object.
    ''' </remarks>
    Public Property Expression() As String
        Get

            Return m_Expression

        End Get
        Set(ByVal Value As String)

            If Value Is Nothing Then Value = String.Empty
            m_Expression = Value.Trim
            ' Parse fills the list from the trimmed text, then Sort rewrites the stored text from
            ' the list, so "b=2 a=1" is stored as "a=1 b=2".
            Parse()
            Sort()

        End Set
    End Property

    ''' <summary>
    '''     Specifies if the parsing operation must be performed ignoring the string's case or not.
    ''' </summary>
    ''' <value>
    '''     Value indicating if the parsing operation must be performed ignoring string's case.
    ''' </value>
    ''' <remarks>
    '''     By default, a case-insensitive matching is performed. If you want a case-sensitive match, set this over <B>False</B>.
    ''' </remarks>
    Public Property IgnoreCase() As Boolean
        Get

            Return m_IgnoreCase

        End Get
        Set(ByVal Value As Boolean)

            m_IgnoreCase = Value

        End Set
    End Property

    ''' <summary>
    '''     Returns the value of the specified key.
    ''' </summary>
    ''' <value>
    '''     The key name of the value to get.
    ''' </value>
    ''' <remarks>
    '''     The <B>Item</B> property allows you to retrieve a variable from the parser object using the key name of the variable as the index.
    ''' </remarks>
    Default Public Overloads ReadOnly Property Item(ByVal key As String) As String
        Get

            ' SortedList returns Nothing for a missing key and Convert.ToString turns Nothing into
            ' an empty string, so a missing key and a key without a value both read as "". The key
            ' is not trimmed here.
            Return Unqualified(Convert.ToString(MyBase.Item(key)))

        End Get
    End Property

    ''' <summary>
    '''     Specifies the operator used to separate the key from the value of a given token.
    ''' </summary>
    ''' <value>The operator character used to separate key/value. The default is an equal sign (=).</value>
    ''' <remarks>This property is used to specify the character used to separate the key from its value.</remarks>
    Public Property [Operator]() As String
        Get

            Return m_Operator

        End Get
        Set(ByVal Value As String)

            If Value Is Nothing Then Value = String.Empty
            ' With an empty operator IndexOf returns 0, which Parse treats as no operator, so
            ' every token becomes a key without a value.
            m_Operator = Value

        End Set
    End Property

    ''' <summary>
    '''     Specifies the character to be used as qualifier.
    ''' </summary>
    ''' <value>
    '''     The character used to qualify the parsing.
    ''' </value>
    ''' <remarks>
    '''     Once a string has been qualified, you can embed a delimiter into it.
    '''     In other words, everything that is between the qualifier characters will be discarded by the parsing method.
    ''' </remarks>
    Public Property Qualifier() As String
        Get

            Return m_Qualifier

        End Get
        Set(ByVal Value As String)

            If Value Is Nothing Then Value = String.Empty
            ' An empty qualifier turns quote handling off in Split.
            m_Qualifier = Value

        End Set
    End Property

#End Region

#Region " Methods "

    ''' <summary>
    '''     Adds an item to the <see cref="TextParser">TextParser</see>.
    ''' </summary>
    ''' <param name="key">Key of the item to add</param>
    ''' <exception cref="Exception">The specified key already exists.</exception>
    ''' <remarks>This method is overloaded.</remarks>
    Public Overloads Sub Add(ByVal key As String)

        Add(key, Nothing)

    End Sub

    ''' <summary>
    '''     Adds an item to the <see cref="TextParser">TextParser</see>.
    ''' </summary>
    ''' <param name="key">Key of the item to add</param>
    ''' <param name="value">Value of the item to add</param>
    ''' <exception cref="Exception">The specified key already exists.</exception>
    ''' <remarks>This method is overloaded.</remarks>
    Public Overloads Sub Add(ByVal key As String, ByVal value As String)

        ' The list is never written to directly here: text is appended to Expression, whose setter
        ' re-parses and re-sorts the whole list.
        If Me.ContainsKey(key) Then Throw New ArgumentException("The specified key already exists")
        ' A blank or Nothing value is written as a bare key, which parses back with no value.
        If value Is Nothing OrElse value.Trim.Length = 0 Then
            Expression &= Delimiter & key
        Else
            ' The value is wrapped in the qualifier when it holds the delimiter or the qualifier
            ' anywhere. With an empty qualifier IndexOf returns 0, so the test passes but the
            ' wrapping adds nothing.
            If (Me.IgnoreCase AndAlso value.ToUpper.IndexOf(Me.Delimiter.ToUpper) >= 0) OrElse (Me.IgnoreCase AndAlso value.ToUpper.IndexOf(Me.Qualifier.ToUpper) >= 0) OrElse (Not Me.IgnoreCase AndAlso value.IndexOf(Me.Delimiter) >= 0) OrElse (Not Me.IgnoreCase AndAlso value.IndexOf(Me.Qualifier) >= 0) Then
                Expression &= Delimiter & key & [Operator] & Qualifier & value & Qualifier
            Else
                Expression &= Delimiter & key & [Operator] & value
            End If
        End If

    End Sub

    ''' <summary>
    '''     Removes all elements from the System.Collections.SortedList.
    ''' </summary>
    ''' <remarks>
    '''     The Capacity is not changed by calling this method.
    ''' </remarks>
    Public Overrides Sub Clear()

        MyBase.Clear()
        ' Resetting Expression keeps the text in step with the now empty list.
        Expression = String.Empty

    End Sub

    ''' <summary>
    '''     Determines whether the <see cref="TextParser">TextParser</see> contains a specific key.
    ''' </summary>
    ''' <param name="key">The key to locate in the <see cref="TextParser">TextParser</see>.</param>
    ''' <returns>
    ''' <b>True</b> if the <see cref="TextParser">TextParser</see> contains an element with the specified key otherwise, <b>False</b>.
    ''' </returns>
    Public Function ContainsKey(ByVal key As String) As Boolean

        ' The key is trimmed because Parse stores trimmed keys. A Nothing key throws
        ' NullReferenceException on Trim.
        Return MyBase.ContainsKey(key.Trim)

    End Function

    ''' <summary>
    '''     Determines whether the <see cref="TextParser">TextParser</see> contains a specific value.
    ''' </summary>
    ''' <param name="value">The value to locate in the <see cref="TextParser">TextParser</see>.</param>
    ''' <returns>
    ''' <b>True</b> if the <see cref="TextParser">TextParser</see> contains an element with the specified value otherwise, <b>False</b>.
    ''' </returns>
    ''' <remarks>
    ''' The value can be Nothing.
    ''' </remarks>
    Public Function ContainsValue(ByVal value As String) As Boolean

        Return MyBase.ContainsValue(value)

    End Function

    ''' <summary>
    '''     Gets the value at the specified index of the <see cref="TextParser">TextParser</see>.
    ''' </summary>
    ''' <param name="index">The zero-based index of the value to get from the <see cref="TextParser">TextParser</see>.</param>
    ''' <returns>The value at the specified index of the <see cref="TextParser">TextParser</see>.</returns>
    Public Function GetByIndex(ByVal index As Integer) As String

        Return Unqualified(Convert.ToString(MyBase.GetByIndex(index)))

    End Function

    ''' <summary>
    '''     Gets the key at the specified index of the <see cref="TextParser">TextParser</see>.
    ''' </summary>
    ''' <param name="index">The zero-based index of the key to get from the <see cref="TextParser">TextParser</see>.</param>
    ''' <returns>The key of the designated index.</returns>
    Public Function GetKey(ByVal index As Integer) As String

        Return Convert.ToString(MyBase.GetKey(index))

    End Function

    ''' <summary>
    '''     Gets a list of all parsed keys stored in the <see cref="TextParser">TextParser</see>.
    ''' </summary>
    ''' <returns>A one dimension string array of keys.</returns>
    ''' <remarks>The array values correspond to the keys contained within the parser object.</remarks>
    Public Function GetKeyList() As String()

        ' Keys come in sorted order; an empty list gives a zero-length array.
        Dim keys(Me.Keys.Count - 1) As String
        Dim i As Integer = 0

        For Each key As String In Me.Keys
            keys(i) = key
            i += 1
        Next key

        Return keys

    End Function

    ''' <summary>
    '''     Return the zero-based index of the specified key in the <see cref="TextParser">TextParser</see>.
    ''' </summary>
    ''' <param name="key">The key to locate in the <see cref="TextParser">TextParser</see>.</param>
    ''' <returns>The zero-based index of the key parameter, if found, otherwise, negative one (-1).</returns>
    Public Function IndexOfKey(ByVal key As String) As Integer

        Return MyBase.IndexOfKey(key.Trim)

    End Function

    ''' <summary>
    '''     Return the zero-based index of the first occurrence of the specified value in the <see cref="TextParser">TextParser</see>.
    ''' </summary>
    ''' <param name="value">The value to locate in the <see cref="TextParser">TextParser</see>.</param>
    ''' <returns>The zero-based index of the value parameter, if found, otherwise, negative one (-1).</returns>
    ''' <remarks>The value can be Nothing.</remarks>
    Public Function IndexOfValue(ByVal value As String) As Integer

        Return MyBase.IndexOfValue(value)

    End Function

    ''' <summary>
    '''     Removes the element with the specified key from the <see cref="TextParser">TextParser</see>.
    ''' </summary>
    ''' <param name="key">The key of the element to remove.</param>
    ''' <remarks>If the key is not found, no action is taken and no exception is thrown.</remarks>
    Public Overloads Sub Remove(ByVal key As String)

        If Me.ContainsKey(key) Then
            MyBase.Remove(key.Trim)
            ' Rebuilds Expression so the text no longer lists the removed key.
            Sort()
        Else
        End If

    End Sub

    ''' <summary>
    '''     Removes the element at the specified index of the <see cref="TextParser">TextParser</see>.
    ''' </summary>
    ''' <param name="index">The zero-based index of the element to remove.</param>
    Public Overloads Overrides Sub RemoveAt(ByVal index As Integer)

        ' An index at or past Count is ignored without an exception.
        If Me.Count > index Then
            MyBase.RemoveAt(index)
            Sort()
        Else
        End If


    End Sub

    ''' <summary>
    '''     Sets the value at the specified index of the <see cref="TextParser">TextParser</see>.
    ''' </summary>
    ''' <param name="index">The zero-based index of the value to get or set.</param>
    ''' <param name="value">The value to be set at the specified index.</param>
    Public Sub SetByIndex(ByVal index As Integer, ByVal value As String)

        ' The key is read before removal, since afterwards the index may point to another entry.
        ' Re-adding the same key puts it back at the same sorted index.
        Dim tmpKey As String = Me.GetKey(index)
        Remove(tmpKey)
        Add(tmpKey, value)

    End Sub


    ''' <summary>
    '''     Splits an expression to an array of strings
    ''' </summary>
    ''' <param name="expression">The expression to be split into an array</param>
    ''' <param name="delimiter">Delimiter character(s)</param>
    ''' <returns>
    ''' 	An array of <b>String</b> values from <B>expression</B>, where each
    ''' 	element is a substring of <B>expression</B> that is delimited by
    ''' 	<B>delimiter</B> and/or <B>qualifier</B>.
    ''' </returns>
    ''' <remarks>
    ''' 	If the string specified in <B>expression</B> is a zero-length string, the
    ''' 	method returns an empty array that contains no elements. If an element
    ''' 	is preceeded by or followed by qualifiers, the qualifiers are not 
    ''' 	included in substring. If no delimiters are found in <B>expression</B>, 
    ''' 	the returned array will contain a single element consisting of the 
    ''' 	entire <B>expression</B> string.
    ''' </remarks>
    Public Overloads Function Split(ByVal expression As String, ByVal delimiter As String) As String()

        ' Nothing as qualifier disables quoting, so qualifier characters in the text are ordinary
        ' characters.
        Return Split(expression, delimiter, Nothing, IgnoreCase)

    End Function

    ''' <summary>
    '''     Splits an expression to an array of strings
    ''' </summary>
    ''' <param name="expression">The expression to be split into an array</param>
    ''' <param name="delimiter">Delimiter character(s)</param>
    ''' <param name="ignoreCase">Determines if the string is split ignoring its case</param>
    ''' <returns>
    ''' 	An array of <b>String</b> values from <B>expression</B>, where each
    ''' 	element is a substring of <B>expression</B> that is delimited by
    ''' 	<B>delimiter</B> and/or <B>qualifier</B>.
    ''' </returns>
    ''' <remarks>
    ''' 	If the string specified in <B>expression</B> is a zero-length string, the
    ''' 	method returns an empty array that contains no elements. If an element
    ''' 	is preceeded by or followed by qualifiers, the qualifiers are not 
    ''' 	included in substring. If no delimiters are found in <B>expression</B>, 
    ''' 	the returned array will contain a single element consisting of the 
    ''' 	entire <B>expression</B> string.
    ''' </remarks>
    Public Overloads Function Split(ByVal expression As String, ByVal delimiter As String, ByVal ignoreCase As Boolean) As String()

        Return Split(expression, delimiter, Nothing, ignoreCase)

    End Function

    ''' <summary>
    '''     Splits an expression to an array of strings delimited by the defined delimiter
    ''' </summary>
    ''' <param name="expression">The expression to be split into an array</param>
    ''' <param name="delimiter">Delimiter character(s)</param>
    ''' <param name="qualifier">Qualifier character(s)</param>
    ''' <returns>
    ''' 	An array of <b>String</b> values from <B>expression</B>, where each
    ''' 	element is a substring of <B>expression</B> that is delimited by
    ''' 	<B>delimiter</B> and/or <B>qualifier</B>.
    ''' </returns>
    ''' <remarks>
    ''' 	If the string specified in <B>expression</B> is a zero-length string, the
    ''' 	method returns an empty array that contains no elements. If an element
    ''' 	is preceeded by or followed by qualifiers, the qualifiers are not 
    ''' 	included in substring. If no delimiters are found in <B>expression</B>, 
    ''' 	the returned array will contain a single element consisting of the 
    ''' 	entire <B>expression</B> string.
    ''' </remarks>
    Public Overloads Function Split(ByVal expression As String, ByVal delimiter As String, ByVal qualifier As String) As String()

        Return Split(expression, delimiter, qualifier, IgnoreCase)

    End Function

    ''' <summary>
    '''     Splits an expression to an array of strings delimited by the defined delimiter
    ''' </summary>
    ''' <param name="expression">The expression to be split into an array</param>
    ''' <param name="delimiter">Delimiter character(s)</param>
    ''' <param name="qualifier">Qualifier character(s)</param>
    ''' <param name="ignoreCase">Determines if the string is split ignoring its case</param>
    ''' <returns>
    ''' 	An array of <b>String</b> values from <B>expression</B>, where each
    ''' 	element is a substring of <B>expression</B> that is delimited by
    ''' 	<B>delimiter</B> and/or <B>qualifier</B>.
    ''' </returns>
    ''' <remarks>
    ''' 	If the string specified in <B>expression</B> is a zero-length string, the
    ''' 	method returns an empty array that contains no elements. If an element
    ''' 	is preceeded by or followed by qualifiers, the qualifiers are not 
    ''' 	included in substring. If no delimiters are found in <B>expression</B>, 
    ''' 	the returned array will contain a single element consisting of the 
    ''' 	entire <B>expression</B> string.
    ''' </remarks>
    Public Overloads Function Split(ByVal expression As String, ByVal delimiter As String, ByVal qualifier As String, ByVal ignoreCase As Boolean) As String()

        Dim inQualifier As Boolean
        Dim tokenStart As Integer
        Dim result As New ArrayList()
        Dim i As Integer

        For i = 0 To expression.Length - 1
            ' The qualifier test comes first and toggles the in-quote state; a delimiter splits
            ' only outside quotes. Qualifier characters stay in the token: a="x y" b with a space
            ' delimiter gives the tokens a="x y" and b.
            If Not String.IsNullOrEmpty(qualifier) AndAlso String.Compare(expression, i, qualifier, 0, qualifier.Length, ignoreCase) = 0 Then
                inQualifier = Not inQualifier
            ElseIf Not inQualifier AndAlso Not delimiter Is Nothing AndAlso String.Compare(expression, i, delimiter, 0, delimiter.Length, ignoreCase) = 0 Then
                ' Adjacent delimiters give an empty token, and a leading delimiter gives an empty
                ' first token. A delimiter of several characters is skipped whole.
                result.Add(expression.Substring(tokenStart, i - tokenStart))
                If delimiter.Length > 1 Then i += delimiter.Length - 1
                tokenStart = i + 1
            End If
        Next

        ' The last token is added only when non-empty, so a trailing delimiter adds nothing: "a b
        ' " gives "a" and "b".
        If tokenStart < expression.Length Then
            result.Add(expression.Substring(tokenStart, expression.Length - tokenStart))
        End If

        ' With no tokens the upper bound is -1, a zero-length array, so an empty expression yields
        ' no elements.
        Dim values(result.Count - 1) As String
        result.CopyTo(values)
        Return values

    End Function


#Region " Private "

    ''' <summary>
    '''     Parses the string contained in the <see cref="TextParser.Expression">Expression</see> property.
    ''' </summary>
    ''' <remarks>
    '''     This method loads to <see cref="TextParser">TextParser</see> the variables contained in the 
    '''     Expression property.
    ''' </remarks>
    Private Sub Parse()

        Dim values() As String = Split(Expression, Delimiter, Qualifier, IgnoreCase)
        Dim key As String
        Dim value As String
        Dim operatorPosition As Integer

        MyBase.Clear()
        If Not values Is Nothing Then
            For Each valuePair As String In values
                If IgnoreCase Then
                    ' Only the first operator splits the token, so "a=b=c" gives key "a" and value
                    ' "b=c".
                    operatorPosition = valuePair.ToUpper.IndexOf([Operator].ToUpper)
                Else
                    operatorPosition = valuePair.IndexOf([Operator])
                End If
                ' Position 0 (token starts with the operator) and -1 (no operator) both make the
                ' whole token the key, with value Nothing.
                If operatorPosition > 0 Then
                    key = valuePair.Substring(0, operatorPosition).Trim
                    value = valuePair.Substring(operatorPosition + [Operator].Length).Trim
                Else
                    key = valuePair.Trim
                    value = Nothing
                End If
                ' Empty and repeated keys are skipped, so the first occurrence wins.
                If key.Length > 0 AndAlso Not MyBase.ContainsKey(key) Then MyBase.Add(key, value)
            Next valuePair
        End If

    End Sub

    ''' <summary>
    '''     Sorts the <see cref="TextParser">TextParser</see> and instanciate the <see cref="TextParser.Expression">Expression</see> property value.
    ''' </summary>
    ''' <remarks>
    '''     This method is called when the items contained in <see cref="TextParser">TextParser</see> are modified.
    ''' </remarks>
    Private Sub Sort()

        ' Keys come in sorted order, so the rebuilt text is ordered by key.
        Dim keys() As String = GetKeyList()
        Dim value As String

        ' Writes m_Expression directly, since the Expression setter would parse and call Sort
        ' again. Values are written as stored; a value parsed from quoted text still carries its
        ' qualifier characters, which Item drops, so the quoting survives the rebuild.
        m_Expression = String.Empty
        For Each valuePair As String In keys
            value = Convert.ToString(MyBase.Item(valuePair))
            If value Is Nothing OrElse value.Length = 0 Then
                m_Expression &= Delimiter & valuePair
            Else
                m_Expression &= Delimiter & valuePair & [Operator] & value
            End If
        Next valuePair
        If m_Expression.Length > 0 Then m_Expression = m_Expression.Substring(Delimiter.Length)
        m_Expression = m_Expression.Trim

    End Sub

    ''' <summary>
    '''     Returns a stored value without the qualifiers that quote it in the expression.
    ''' </summary>
    Private Function Unqualified(ByVal value As String) As String

        If Qualifier.Length > 0 AndAlso value.Length >= 2 * Qualifier.Length AndAlso value.StartsWith(Qualifier, StringComparison.Ordinal) AndAlso value.EndsWith(Qualifier, StringComparison.Ordinal) Then
            Return value.Substring(Qualifier.Length, value.Length - 2 * Qualifier.Length)
        End If
        Return value

    End Function

#End Region

#End Region


End Class
#End Region
