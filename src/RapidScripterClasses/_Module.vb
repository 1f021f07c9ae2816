Namespace RapidScripterClasses
#Region "Rapid Scripter All-in-one compatible structures"
    ''' <summary>
    ''' Serializable holder for a script library: a version string, an author name and three
    ''' collections. It is filled either through its properties or by LoadFromFile, which reads a
    ''' file written by SaveToFile.
    ''' </summary>
    <System.Serializable()> _
    Public Class CNRSVBSLibrary
        Private mvarLibraryVersion As String
        Private mvarAuthorName As String
        ''' <summary>
        ''' The three collections start out empty, so a library that is never loaded still returns
        ''' non-Nothing collections from its properties.
        ''' </summary>
        Private m_colMethods As New CNMethods
        Private m_colStatements As New CNStatements
        Private m_colEnumerations As New CNEnumerations

        Public Sub New()

        End Sub

        ''' <summary>
        ''' Goes through LoadFromFile, so a missing file gives an empty library instead of an error.
        ''' </summary>
        Public Sub New(ByVal sFileName As String)
            LoadFromFile(sFileName)
        End Sub

        ''' <summary>
        ''' Does nothing when the file does not exist. If deserialization fails, the Finally block
        ''' closes the stream, the exception reaches the caller, and the current fields stay
        ''' unchanged.
        ''' </summary>
        Public Sub LoadFromFile(ByVal sFileName As String)
            If System.IO.File.Exists(sFileName) Then
                Dim fStream As System.IO.Stream = System.IO.File.OpenRead(sFileName)
                Dim sSerializer As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter
                sSerializer.Binder = New CNRSBinder

                ' The new instance is discarded as soon as Deserialize returns. Its fields are
                ' then copied one by one into Me, because a Sub cannot replace Me itself.
                Dim tmpRSVBSLibrary As New CNRSVBSLibrary
                Try
                    tmpRSVBSLibrary = sSerializer.Deserialize(fStream)
                    mvarLibraryVersion = tmpRSVBSLibrary.LibraryVersion
                    mvarAuthorName = tmpRSVBSLibrary.AuthorName
                    ' Assignment by reference: this library takes over the deserialized collection
                    ' objects rather than filling its existing ones.
                    m_colMethods = tmpRSVBSLibrary.Methods
                    m_colStatements = tmpRSVBSLibrary.Statements
                    m_colEnumerations = tmpRSVBSLibrary.Enumerations
                    tmpRSVBSLibrary = Nothing
                Finally
                    fStream.Close()
                End Try
            End If
        End Sub

        ''' <summary>
        ''' File.Create overwrites any existing file. The whole object graph, including the three
        ''' collections, is written in the format that LoadFromFile reads back.
        ''' </summary>
        Public Sub SaveToFile(ByVal sFileName As String)
            Dim fStream As System.IO.Stream = System.IO.File.Create(sFileName)
            Dim sSerializer As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter

            sSerializer.Serialize(fStream, Me)
            fStream.Close()
        End Sub

        Public Property LibraryVersion() As String
            Get
                Return (mvarLibraryVersion)
            End Get
            Set(ByVal value As String)
                mvarLibraryVersion = value
            End Set
        End Property

        Public Property AuthorName() As String
            Get
                Return (mvarAuthorName)
            End Get
            Set(ByVal value As String)
                mvarAuthorName = value
            End Set
        End Property

        ''' <summary>
        ''' There is no setter, so callers change the contents of the collection but cannot swap it
        ''' out; only LoadFromFile replaces it.
        ''' </summary>
        Public ReadOnly Property Methods() As CNMethods
            Get
                Return (m_colMethods)
            End Get
        End Property

        Public ReadOnly Property Statements() As CNStatements
            Get
                Return (m_colStatements)
            End Get
        End Property

        Public ReadOnly Property Enumerations() As CNEnumerations
            Get
                Return m_colEnumerations
            End Get
        End Property

    End Class
    ''' <summary>
    ''' One line of a document. LineCode and LineParameters are free text that this module never
    ''' interprets, and Comment marks the line as a comment, defaulting to False.
    ''' </summary>
    <System.Serializable()> _
    Public Class CNRSDLine
        Private mvarLineCode As String
        Private mvarLineParameters As String
        Private mvarComment As Boolean = False

        Public Property LineCode() As String
            Get
                Return (mvarLineCode)
            End Get
            Set(ByVal value As String)
                mvarLineCode = value
            End Set
        End Property

        Public Property LineParameters() As String
            Get
                Return (mvarLineParameters)
            End Get
            Set(ByVal value As String)
                mvarLineParameters = value
            End Set
        End Property

        Public Property Comment() As Boolean
            Get
                Return (mvarComment)
            End Get
            Set(ByVal value As Boolean)
                mvarComment = value
            End Set
        End Property

    End Class
    ''' <summary>
    ''' Ordered list of document lines backed by a VB Collection, so every index is 1-based.
    ''' </summary>
    <System.Serializable()> _
    Public Class CNRSDLines
        Private m_colLines As New Collection

        Public ReadOnly Property Count() As Integer
            Get
                Return (m_colLines.Count)
            End Get
        End Property

        ''' <summary>
        ''' An index outside 1..Count returns a fresh, unattached CNRSDLine instead of throwing.
        ''' Changes made to that object are not stored anywhere.
        ''' </summary>
        Default Public ReadOnly Property Line(ByVal Index As Integer) As CNRSDLine
            Get
                If Index < 1 OrElse Index > m_colLines.Count Then Return (New CNRSDLine)
                Return (CType(m_colLines(Index), CNRSDLine))
            End Get
        End Property

        ''' <summary>
        ''' With lBefore left as Nothing the new line is appended at the end. Passing an index such
        ''' as 2 inserts it before the current second line, and later lines shift up by one.
        ''' </summary>
        Public Function Add(Optional ByVal lBefore As Object = Nothing) As CNRSDLine
            Dim cRSDLine As New CNRSDLine
            m_colLines.Add(cRSDLine, , lBefore)
            Return (cRSDLine)
        End Function

        ''' <summary>
        ''' Takes a 1-based position. Unlike the Line getter, an out-of-range index is not guarded
        ''' here, so the Collection raises its own error.
        ''' </summary>
        Public Sub Remove(ByVal Index As Integer)
            m_colLines.Remove(Index)
        End Sub

        Public Sub Clear()
            m_colLines.Clear()
        End Sub

    End Class
    <System.Serializable()> _
    Public Class CNRSDConfiguration
        Private mvarConfigurationName As String
        Private mvarCommandLine As String
        Private mvarCustom As Boolean = False
        Private mVarInformation As String

        Public Property ConfigurationName() As String
            Get
                Return (mvarConfigurationName)
            End Get
            Set(ByVal value As String)
                mvarConfigurationName = value
            End Set
        End Property

        Public Property CommandLine() As String
            Get
                Return (mvarCommandLine)
            End Get
            Set(ByVal value As String)
                mvarCommandLine = value
            End Set
        End Property

        Public Property Custom() As Boolean
            Get
                Return (mvarCustom)
            End Get
            Set(ByVal value As Boolean)
                mvarCustom = value
            End Set
        End Property

        Public Property Information() As String
            Get
                Return (mVarInformation)
            End Get
            Set(ByVal value As String)
                mVarInformation = value
            End Set
        End Property

    End Class
    ''' <summary>
    ''' Ordered list of run configurations, 1-based like CNRSDLines, together with the number of the
    ''' selected configuration.
    ''' </summary>
    <System.Serializable()> _
    Public Class CNRSDConfigurations
        Private m_colConfigurations As New Collection
        ''' <summary>
        ''' Holds a 1-based position but is never checked against Count. It stays 0 until
        ''' ResetToDefaultConfigurations sets it to 1 or a caller sets it.
        ''' </summary>
        Private mvarCurrentConfiguration As Integer = 0

        Public ReadOnly Property Count() As Integer
            Get
                Return (m_colConfigurations.Count)
            End Get
        End Property

        ''' <summary>
        ''' Out-of-range indexes return a throwaway CNRSDConfiguration, as the lines list does.
        ''' </summary>
        Default Public ReadOnly Property Configuration(ByVal Index As Integer) As CNRSDConfiguration
            Get
                If Index < 1 OrElse Index > m_colConfigurations.Count Then Return (New CNRSDConfiguration)
                Return (CType(m_colConfigurations(Index), CNRSDConfiguration))
            End Get
        End Property

        Public Property CurrentConfiguration() As Integer
            Get
                Return (mvarCurrentConfiguration)
            End Get
            Set(ByVal value As Integer)
                mvarCurrentConfiguration = value
            End Set
        End Property

        Public Function Add() As CNRSDConfiguration
            Dim cRSDConfiguration As New CNRSDConfiguration
            m_colConfigurations.Add(cRSDConfiguration)
            Return (cRSDConfiguration)
        End Function

        Public Sub Remove(ByVal Index As Integer)
            m_colConfigurations.Remove(Index)
        End Sub

        Public Sub Clear()
            m_colConfigurations.Clear()
        End Sub

        ''' <summary>
        ''' Replaces every configuration with exactly two, Debug at position 1 and Release at
        ''' position 2, and selects Debug.
        ''' </summary>
        Public Sub ResetToDefaultConfigurations()
            Clear()
            Dim cDebugConfiguration As CNRSDConfiguration = Add()
            cDebugConfiguration.ConfigurationName = "Debug"
            ' The _SCRIPT_ token is stored literally; nothing in this module replaces it.
            cDebugConfiguration.CommandLine = "wscript.exe /x /d _SCRIPT_"
            cDebugConfiguration.Information = "Default debug configuration. Executes the script in debug mode." & vbNewLine & "NOTE: It is necessary to install Microsoft Script Debugger or Microsoft Visual Studio to enable debugging."
            cDebugConfiguration = Nothing
            Dim cReleaseConfiguration As CNRSDConfiguration = Add()
            cReleaseConfiguration.ConfigurationName = "Release"
            cReleaseConfiguration.CommandLine = "wscript.exe _SCRIPT_"
            cReleaseConfiguration.Information = "Default release configuration. Executes the script in normal mode."
            cReleaseConfiguration = Nothing
            mvarCurrentConfiguration = 1
        End Sub

        ''' <summary>
        ''' Overwrites the name, command line and text of positions 1 and 2 and leaves Custom, the
        ''' other entries and the current selection alone. If only one configuration exists,
        ''' Configuration(2) returns an unattached object, so the Release values are not kept.
        ''' </summary>
        Public Sub FixDefaultConfigurations()
            Dim cDebugConfiguration As CNRSDConfiguration = Configuration(1)
            cDebugConfiguration.ConfigurationName = "Debug"
            cDebugConfiguration.CommandLine = "wscript.exe /x /d _SCRIPT_"
            cDebugConfiguration.Information = "Default debug configuration. Executes the script in debug mode." & vbNewLine & "NOTE: It is necessary to install Microsoft Script Debugger or Microsoft Visual Studio to enable debugging."
            cDebugConfiguration = Nothing
            Dim cReleaseConfiguration As CNRSDConfiguration = Configuration(2)
            cReleaseConfiguration.ConfigurationName = "Release"
            cReleaseConfiguration.CommandLine = "wscript.exe _SCRIPT_"
            cReleaseConfiguration.Information = "Default release configuration. Executes the script in normal mode."
            cReleaseConfiguration = Nothing
        End Sub

    End Class
    ''' <summary>
    ''' A script document: a version string, its lines and its configurations. It is saved in binary
    ''' form, and LoadFromFile can also import the older XML layout.
    ''' </summary>
    <System.Serializable()> _
    Public Class CNRSDocument
        Private mvarDocumentVersion As String
        Private m_colLines As New CNRSDLines
        Private m_colConfigurations As New CNRSDConfigurations

        Public Sub New()
            ' A new document always starts with the two default configurations and no lines.
            mvarDocumentVersion = "2.0_BIN"
            m_colConfigurations.ResetToDefaultConfigurations()
        End Sub

        ''' <summary>
        ''' When the file is missing, nothing is loaded and the version stays Nothing, because the
        ''' parameterless constructor does not run. The field initializers still create empty
        ''' collections, which is what the next check relies on.
        ''' </summary>
        Public Sub New(ByVal sFileName As String)
            LoadFromFile(sFileName)
            ' Covers a missing file and a loaded file that has no configurations; in both cases
            ' the defaults are installed.
            If m_colConfigurations.Count = 0 Then m_colConfigurations.ResetToDefaultConfigurations()
            ' In VB the text is searched for literally, backslashes included. If the first
            ' configuration's command line contains it, positions 1 and 2 are rewritten to the
            ' current defaults. After the previous line Count is at least 1, so Configuration(1)
            ' is a stored entry here.
            If m_colConfigurations(1).CommandLine().Contains("\\FileName\\") = True Then m_colConfigurations.FixDefaultConfigurations()
        End Sub

        ''' <summary>
        ''' Tries binary deserialization first. If that fails, the file is read as text, and only
        ''' content starting with the XML root element is imported. Any error during that fallback
        ''' shows a message box and leaves a fresh default document.
        ''' </summary>
        Public Sub LoadFromFile(ByVal sFileName As String)
            Dim xDoc As New System.Xml.XmlDocument
            Dim sSerializer As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter
            sSerializer.Binder = New CNRSBinder
            ' Built with the parameterless constructor, so an imported XML file or an unrecognised
            ' file ends up with version 2.0_BIN and the Debug and Release configurations.
            Dim iDocument As New CNRSDocument
            Dim x As Integer = 0
            Dim y As Integer = 0
            Dim nNode As System.Xml.XmlNode = Nothing

            If System.IO.File.Exists(sFileName) Then
                Dim fsIn As System.IO.Stream = System.IO.File.OpenRead(sFileName)
                Try
                    ' The binder limits which types this call can create. Any exception, including
                    ' a binder rejection, moves on to the text fallback.
                    iDocument = sSerializer.Deserialize(fsIn)
                Catch
                    Try
                        'This is either a XML file or just not a RSD file
                        fsIn.Close()
                        ' Reopened so that reading starts at byte 0 again after the failed
                        ' deserialization.
                        fsIn = System.IO.File.OpenRead(sFileName)
                        ' A zero-length file gives an empty array and an empty string, which fails
                        ' the prefix test and is ignored without a message.
                        Dim bTempBytes(CInt(fsIn.Length) - 1) As Byte
                        fsIn.Read(bTempBytes, 0, bTempBytes.Length)
                        Dim sTempChar As String = System.Text.Encoding.UTF8.GetString(bTempBytes)
                        If sTempChar.StartsWith("<RapidScripterGUI_Document Version=") Then
                            'This is a XML file from Rapid Scripter 2.0
                            xDoc.Load(sFileName)
                            iDocument.DocumentVersion = "2.0_BIN"
                            ' The second child under the root's first two levels holds the line
                            ' count as text. Text that is not a number throws and is handled by
                            ' the inner Catch.
                            x = CType(xDoc.FirstChild.FirstChild.FirstChild.NextSibling.InnerText, Int32)
                            nNode = xDoc.FirstChild.FirstChild.FirstChild.NextSibling
                            For y = 0 To x - 1
                                nNode = nNode.NextSibling
                                Dim iRSDLine As CNRSDLine = iDocument.Lines.Add()
                                iRSDLine.LineCode = nNode.FirstChild.InnerText
                                iRSDLine.LineParameters = nNode.FirstChild.NextSibling.InnerText
                                ' Each line node holds three children in order: code, parameters
                                ' and a Boolean flag. Text such as "True" converts, while other
                                ' text throws and ends the import with the error message.
                                iRSDLine.Comment = CType(nNode.FirstChild.NextSibling.NextSibling.InnerText, Boolean)
                                iRSDLine = Nothing
                            Next
                        Else
                            'Not a Rapid Scripter Document file
                        End If
                    Catch
                        fsIn.Close()
                        ' Discards any lines read before the failure, so a partly imported XML
                        ' file never leaks into the result.
                        iDocument = New CNRSDocument
                        MsgBox(sFileName & " is not a valid Rapid Scripter Document file.", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "Error opening file")
                    End Try
                End Try
                ' Members are copied only when they are not Nothing, so a binary file lacking one
                ' keeps this document's own value.
                If Not iDocument.DocumentVersion Is Nothing Then mvarDocumentVersion = iDocument.DocumentVersion
                If Not iDocument.Lines Is Nothing Then m_colLines = iDocument.Lines
                If Not iDocument.Configurations Is Nothing Then m_colConfigurations = iDocument.Configurations
                iDocument = Nothing
                fsIn.Close()
            End If
        End Sub

        ''' <summary>
        ''' Overwrites the target and writes the whole document in binary form, which is the first
        ''' format LoadFromFile tries.
        ''' </summary>
        Public Sub SaveToFile(ByVal sFileName As String)
            Dim fsOut As System.IO.Stream = System.IO.File.Create(sFileName)
            Dim sSerializer As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter

            sSerializer.Serialize(fsOut, Me)
            fsOut.Close()
        End Sub

        Public Property DocumentVersion() As String
            Get
                Return (mvarDocumentVersion)
            End Get
            Set(ByVal value As String)
                mvarDocumentVersion = value
            End Set
        End Property

        Public ReadOnly Property Lines() As CNRSDLines
            Get
                Return (m_colLines)
            End Get
        End Property

        Public ReadOnly Property Configurations() As CNRSDConfigurations
            Get
                Return (m_colConfigurations)
            End Get
        End Property

    End Class
    ''' <summary>
    ''' These three types add nothing to CollectionBase. Serializing them writes CollectionBase's
    ''' inner ArrayList, which is why the binder admits ArrayList.
    ''' </summary>
    <System.Serializable()> _
    Public Class CNMethods
        Inherits CollectionBase
    End Class
    <System.Serializable()> _
    Public Class CNStatements
        Inherits CollectionBase
    End Class
    <System.Serializable()> _
    Public Class CNEnumerations
        Inherits CollectionBase
    End Class
    ''' <summary>
    ''' Lets a document or library file build only the classes of this namespace and the collections
    ''' they hold; any other type in the file stops the load with a SerializationException.
    ''' </summary>
    Friend Class CNRSBinder
        Inherits System.Runtime.Serialization.SerializationBinder

        ''' <summary>
        ''' assemblyName is ignored; only typeName decides the match. For example, a CNRSDLine type
        ''' name from this namespace resolves through this assembly, while the name of any other
        ''' type outside the three allowed cases throws.
        ''' </summary>
        Public Overrides Function BindToType(ByVal assemblyName As String, ByVal typeName As String) As Type
            Dim tType As Type = Nothing
            ' The trailing dot stops a namespace that merely starts with the same text from
            ' matching.
            If typeName.StartsWith(GetType(CNRSBinder).Namespace & ".") Then tType = GetType(CNRSBinder).Assembly.GetType(typeName)
            If typeName = GetType(Collection).FullName Then tType = GetType(Collection)
            If typeName = GetType(ArrayList).FullName Then tType = GetType(ArrayList)
            If tType Is Nothing Then Throw New System.Runtime.Serialization.SerializationException(typeName & " is not allowed in this file.")
            Return tType
        End Function
    End Class
#End Region
End Namespace

Namespace ControlArrayClasses
    ''' <summary>
    ''' Keeps a 0-based list of buttons placed on a host form. It forwards each button's Click and
    ''' MouseDown to its own events with the original sender, so one handler can tell the buttons
    ''' apart by their Tag.
    ''' </summary>
    Public Class ButtonArray
        Inherits CollectionBase
        Private ReadOnly HostForm As Form

        Public Event MouseClick(ByVal sender As Object, ByVal e As EventArgs)
        Public Event MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)

        ''' <summary>
        ''' The array is never empty after construction: it starts with one hidden button.
        ''' </summary>
        Public Sub New(ByVal host As Form)
            HostForm = host
            AddNewButton()
        End Sub

        ''' <summary>
        ''' Removes and disposes every button while layout is suspended, then runs one layout pass
        ''' and adds a single hidden replacement at index 0.
        ''' </summary>
        Public Sub ReNew()
            HostForm.SuspendLayout()
            For Each d As Object In List
                HostForm.Controls.Remove(d)
                d.Dispose()
            Next
            List.Clear()
            HostForm.ResumeLayout(False)
            HostForm.PerformLayout()
            AddNewButton()
            Item(0).Visible = False
        End Sub

        Public Function AddNewButton() As Button
            Dim d As New Button

            List.Add(d)
            HostForm.Controls.Add(d)

            If Count > 1 Then
            End If
            d.Visible = False
            ' Placed 4 pixels inside the form's right edge for a 27-pixel button and anchored
            ' right, so it follows the edge when the form resizes. The vertical position is left
            ' to the caller.
            d.Left = HostForm.Width - 27 - 4
            d.Width = 27
            d.Height = 23
            ' Count already includes this button, so Tags are 1-based: the first button gets Tag
            ' 1.
            d.Tag = Count
            d.TabStop = False
            d.Anchor = AnchorStyles.Right

            AddHandler d.Click, AddressOf ClickHandler
            AddHandler d.MouseDown, AddressOf MouseDownHandler
            Return d
        End Function

        ''' <summary>
        ''' This indexer is 0-based, unlike the document collections, and an index outside
        ''' 0..Count-1 throws.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal Index As Integer) As Button
            Get
                Return (CType(List.Item(Index), Button))
            End Get
        End Property

        ''' <summary>
        ''' Removes only the last button from the form and the list without disposing it; on an
        ''' empty array it does nothing.
        ''' </summary>
        Public Sub Remove()
            If Count > 0 Then
                HostForm.Controls.Remove(Me.Item(Count - 1))
                List.RemoveAt(Count - 1)
            End If
        End Sub

        Public Sub ClickHandler(ByVal sender As Object, ByVal e As EventArgs)
            RaiseEvent MouseClick(sender, e)
        End Sub

        Public Sub MouseDownHandler(ByVal sender As Object, ByVal e As MouseEventArgs)
            RaiseEvent MouseDown(sender, e)
        End Sub
    End Class

    ''' <summary>
    ''' The same design for text boxes, forwarding text, focus and key events with the original
    ''' sender.
    ''' </summary>
    Public Class TextBoxArray
        Inherits CollectionBase
        Private ReadOnly HostForm As Form

        Public Event TextChanged(ByVal sender As Object, ByVal e As EventArgs)
        Public Event LostFocus(ByVal sender As Object, ByVal e As EventArgs)
        Public Event Leave(ByVal sender As Object, ByVal e As EventArgs)
        Public Event KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)

        Public Sub New(ByVal host As Form)
            HostForm = host
            AddNewTextBox()
        End Sub

        Public Sub ReNew()
            HostForm.SuspendLayout()
            For Each d As Object In List
                HostForm.Controls.Remove(d)
                d.Dispose()
            Next
            List.Clear()
            HostForm.ResumeLayout(False)
            HostForm.PerformLayout()
            AddNewTextBox()
            Item(0).Visible = False
        End Sub

        Public Function AddNewTextBox() As TextBox
            Dim d As New TextBox

            List.Add(d)
            HostForm.Controls.Add(d)

            If Count > 1 Then
            End If
            ' Spans the form width minus 4 pixels on each side, sized once at creation and not
            ' anchored.
            d.Left = 4
            d.Width = HostForm.Width - 8
            d.Height = 21
            d.Tag = Count
            d.Visible = False

            AddHandler d.TextChanged, AddressOf TextChangeHandler
            AddHandler d.LostFocus, AddressOf LostFocusHandler
            AddHandler d.Leave, AddressOf LeaveHandler
            AddHandler d.KeyDown, AddressOf KeyDownHandler
            Return d
        End Function

        Default Public ReadOnly Property Item(ByVal Index As Integer) As TextBox
            Get
                Return (CType(List.Item(Index), TextBox))
            End Get
        End Property

        Public Sub Remove()
            If Count > 0 Then
                HostForm.Controls.Remove(Me.Item(Count - 1))
                List.RemoveAt(Count - 1)
            End If
        End Sub

        Public Sub TextChangeHandler(ByVal sender As Object, ByVal e As EventArgs)
            RaiseEvent TextChanged(sender, e)
        End Sub

        Public Sub LostFocusHandler(ByVal sender As Object, ByVal e As EventArgs)
            RaiseEvent LostFocus(sender, e)
        End Sub

        Public Sub LeaveHandler(ByVal sender As Object, ByVal e As EventArgs)
            RaiseEvent Leave(sender, e)
        End Sub

        Public Sub KeyDownHandler(ByVal sender As Object, ByVal e As KeyEventArgs)
            RaiseEvent KeyDown(sender, e)
        End Sub
    End Class

    ''' <summary>
    ''' The same design for drop-down combo boxes, forwarding selection and focus events.
    ''' </summary>
    Public Class ComboBoxArray
        Inherits CollectionBase
        Private ReadOnly HostForm As Form

        Public Event SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
        Public Event LostFocus(ByVal sender As Object, ByVal e As EventArgs)

        Public Sub New(ByVal host As Form)
            HostForm = host
            AddNewComboBox()
        End Sub

        Public Sub ReNew()
            HostForm.SuspendLayout()
            For Each d As Object In List
                HostForm.Controls.Remove(d)
                d.Dispose()
            Next
            List.Clear()
            HostForm.ResumeLayout(False)
            HostForm.PerformLayout()
            AddNewComboBox()
            Me.Item(0).Visible = False
        End Sub


        Public Function AddNewComboBox() As ComboBox
            Dim d As New ComboBox


            List.Add(d)
            HostForm.Controls.Add(d)

            If Count > 1 Then
            End If
            d.Visible = False
            d.Left = 4
            d.Width = HostForm.Width - 8
            d.Height = 21
            ' DropDownList lets the user only pick from the items, not type text.
            d.DropDownStyle = ComboBoxStyle.DropDownList
            ' List.Count equals Count here, so Tags are 1-based as in the other arrays.
            d.Tag = List.Count

            AddHandler d.SelectedIndexChanged, AddressOf SelectedIndexChangeHandler
            AddHandler d.LostFocus, AddressOf LostFocusHandler
            Return d
        End Function

        Default Public ReadOnly Property Item(ByVal Index As Integer) As ComboBox
            Get
                Return (CType(List.Item(Index), ComboBox))
            End Get
        End Property

        ''' <summary>
        ''' Removes only the last combo box from the form and the list without disposing it; on an
        ''' empty array it does nothing.
        ''' </summary>
        Public Sub Remove()
            If Count > 0 Then
                HostForm.Controls.Remove(Me.Item(Count - 1))
                List.RemoveAt(Count - 1)
            End If
        End Sub

        Public Sub SelectedIndexChangeHandler(ByVal sender As Object, ByVal e As EventArgs)
            RaiseEvent SelectedIndexChanged(sender, e)
        End Sub

        Public Sub LostFocusHandler(ByVal sender As Object, ByVal e As EventArgs)
            RaiseEvent LostFocus(sender, e)
        End Sub

    End Class
End Namespace
