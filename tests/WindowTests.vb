''' <summary>
''' Opens each of the program's windows and checks its layout and behaviour through its controls:
''' the build log, action information, the configuration manager, the library editor, the parameter
''' dialogs, the actions list, the start page and the parameter editor. Dialogs are answered by
''' clicking one of their buttons as soon as they are shown.
''' </summary>
<TestFixture>
Public Class WindowTests
    ''' <summary>
    ''' ShowDialog blocks until the dialog closes, so the button is clicked from the Shown handler;
    ''' the result returned is whatever that button sets.
    ''' </summary>
    Private Shared Function Answer(ByVal dialog As Form, ByVal button As Button) As DialogResult
        AddHandler dialog.Shown, Sub(s, e) button.PerformClick()
        Return dialog.ShowDialog()
    End Function

    <Test>
    Public Sub J9_BuildOutput()
        Dim window As New BuildOutput
        window.Show()
        window.BuildLog = "one"
        window.BuildLog = "two"
        ' Each BuildLog assignment adds its text on a new line, so the log begins with an empty
        ' line; with AppendToLog off, an assignment replaces the whole text.
        Assert.AreEqual({"", "one", "two"}, window.LogRichTextBox.Lines)
        window.AppendToLog = False
        window.BuildLog = "only"
        Assert.AreEqual("only", window.BuildLog)
        window.Close()
    End Sub

    <Test>
    Public Sub J10_ActionInformation()
        Dim window As New ActionInformation
        window.Show()
        window.ActionText = "Shows a message"
        Assert.AreEqual("Shows a message", window.ActionInfoTextBox.Text)
        Assert.IsTrue(window.ActionInfoTextBox.ReadOnly)
        window.Close()
    End Sub

    <Test>
    Public Sub J11_ConfigurationManager()
        Dim window As New RSConfigurationManagerForm
        window.Show()
        window.ComboBoxAllConfigurations.Items.AddRange({"Debug", "Release", "Mine", "<New>"})
        window.TextBoxConfigurationName.Text = "Debug"
        ' The first two entries, the default configurations, refuse edits to the name, so Debug
        ' stays; index 2 accepts them.
        window.ComboBoxAllConfigurations.SelectedIndex = 1
        window.TextBoxConfigurationName.Text = "Edited"
        Assert.AreEqual("Debug", window.TextBoxConfigurationName.Text)
        window.ComboBoxAllConfigurations.SelectedIndex = 2
        window.TextBoxConfigurationName.Text = "Edited"
        Assert.AreEqual("Edited", window.TextBoxConfigurationName.Text)

        For Each finish As Button In {window.ButtonAdd, window.ButtonCancel}
            ' Choosing the last item clears all three text boxes, shows Add and Cancel and locks
            ' the list; Add and Cancel both end that mode the same way.
            window.ComboBoxAllConfigurations.SelectedIndex = 3
            Assert.AreEqual("", window.TextBoxConfigurationName.Text & window.TextBoxCommandLine.Text & window.TextBoxInformation.Text)
            Assert.IsTrue(window.ButtonAdd.Visible AndAlso window.ButtonCancel.Visible)
            Assert.IsFalse(window.ComboBoxAllConfigurations.Enabled)
            finish.PerformClick()
            Assert.IsFalse(window.ButtonAdd.Visible OrElse window.ButtonCancel.Visible)
            Assert.IsTrue(window.ComboBoxAllConfigurations.Enabled)
            window.ComboBoxAllConfigurations.SelectedIndex = 2
        Next
        ' Close disposes the window.
        window.ButtonClose.PerformClick()
        Assert.IsTrue(window.IsDisposed)
    End Sub

    <Test>
    Public Sub J11_ReadOnlyEditWithNothingStored()
        Dim window As New RSConfigurationManagerForm
        window.Show()
        window.ComboBoxAllConfigurations.Items.AddRange({"Debug", "Release", "<New>"})
        window.ComboBoxAllConfigurations.SelectedIndex = 0
        ' With a default entry selected and nothing stored, typed text is thrown away in each box
        ' and the window stays open.
        For Each box As TextBox In {window.TextBoxConfigurationName, window.TextBoxCommandLine, window.TextBoxInformation}
            box.Text = "x"
            Assert.AreEqual("", box.Text, box.Name)
        Next
        Assert.IsTrue(window.Visible)
        window.Close()
    End Sub

    <Test>
    Public Sub J12_LibraryEditor()
        Dim window As New RSLibraryEdit
        window.Show()
        Dim fields As Control() = {window.Text1, window.Text2, window.Text3, window.Text4, window.Text5, window.Text6, window.Text7, window.Text8, window.Text9, window.cboReturn}
        ' Each field, label, button and the menu must sit inside the client area, so none is
        ' placed off the visible form.
        For Each shown As Control In fields.Concat({window.cboForUser, window.Label1, window.Label5, window.Label11, window.Command3, window.UpdateButton, window.MainMenu1})
            Assert.IsTrue(window.Controls.Contains(shown) AndAlso window.ClientRectangle.Contains(shown.Bounds), shown.Name)
        Next
        Assert.AreSame(window.MainMenu1, window.MainMenuStrip)
        Assert.AreEqual({"True", "False"}, window.cboReturn.Items)
        Assert.AreEqual({"True", "False"}, window.cboForUser.Items)
        Assert.AreEqual("True", window.cboReturn.Text)

        window._mnuNew_0.PerformClick()
        ' The first New item enables fields 1, 2 and 5 to 8 of the list and leaves the rest
        ' disabled; items 1 and 6 then enable them all.
        Assert.AreEqual({True, True, False, False, True, True, True, True, False, False}, fields.Select(Function(c) c.Enabled))
        For Each item As ToolStripMenuItem In {window._mnuNew_1, window._mnuNew_6}
            window._mnuNew_0.PerformClick()
            item.PerformClick()
            Assert.IsTrue(fields.All(Function(c) c.Enabled), item.Text)
        Next
        ' Menu item 8 closes and disposes the editor.
        window._mnuNew_8.PerformClick()
        Assert.IsTrue(window.IsDisposed)
    End Sub

    <Test>
    Public Sub J13_ParametersDialog()
        Dim dialog As New RSEditParameters
        Assert.AreEqual(DialogResult.OK, Answer(dialog, dialog.ButtonOk))
        dialog = New RSEditParameters
        Assert.AreEqual(DialogResult.Cancel, Answer(dialog, dialog.ButtonCancel))
    End Sub

    <Test>
    Public Sub J14_MultiLineInput()
        Dim dialog As New RSEditMultiLineParam
        Assert.AreEqual(0, dialog.LineNumber)
        dialog.LineNumber = 7
        ' The text is set once the dialog is shown, before the OK click; the lines and LineNumber
        ' survive the closing.
        AddHandler dialog.Shown, Sub(s, e) dialog.TextBox1.Text = "first" & vbCrLf & "second"
        Assert.AreEqual(DialogResult.OK, Answer(dialog, dialog.OkButton))
        Assert.AreEqual({"first", "second"}, dialog.TextBox1.Lines)
        Assert.AreEqual(7, dialog.LineNumber)
        dialog = New RSEditMultiLineParam
        Assert.AreEqual(DialogResult.Cancel, Answer(dialog, dialog.CancelButton))
    End Sub

    <Test>
    Public Sub J16_ActionsList()
        Dim window As New VBScriptActionsList
        window.Show()
        Assert.IsTrue(window.Controls.Contains(window.ActionsListView))
        Assert.AreEqual(1, window.ActionsListView.Columns.Count)
        window.ActionsListView.Items.Add("MsgBox")
        window.ActionsListView.Items.Add("Dim")
        Assert.AreEqual("Dim", window.ActionsListView.Items(0).Text)
        window.Close()
    End Sub

    <Test>
    Public Sub J17_StartPage()
        Dim window As New StartPage
        window.Show()
        ' The start page holds no controls of its own.
        Assert.AreEqual(0, window.Controls.Count)
        window.Close()
    End Sub

    <Test>
    Public Sub J18_EditActionParameters()
        Dim window As New EditActionParameters
        window.Show()
        Assert.IsTrue(window.Controls.Contains(window.InfoLabel))
        StringAssert.StartsWith("Provide the necessary parameters", window.InfoLabel.Text)
        ' The parameter controls are not created until needed, so both are Nothing at first.
        Assert.IsNull(window.FirstText)
        Assert.IsNull(window.FirstCombo)
        window.Close()
    End Sub
End Class
