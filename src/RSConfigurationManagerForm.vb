''' <summary>
''' Runs a dialog that manages named configurations, each with a name, command line and information
''' text, chosen from a combo box that also holds the entries "&lt;New&gt;", "&lt;Copy
''' Selected&gt;", "&lt;Delete Selected&gt;" and "&lt;Reset to Default&gt;". Every combo selection
''' change resets and then sets two flags, AllowEditing and ChangeFromCode, which the three
''' TextChanged handlers read. While ChangeFromCode is True, each text change is copied into the
''' matching Selected... field; when it is False, the box is set back to the stored value, so typed
''' text does not stick. Choosing "&lt;New&gt;" clears the boxes, shows Add and Cancel and locks the
''' combo until either button is clicked. While Add is visible, the text handlers return without
''' doing anything.
''' </summary>
Public Class RSConfigurationManagerForm

    Private CurrentConfigSelection As Integer
    Private AllowEditing As Boolean = False
    Private ChangeFromCode As Boolean = True
    Private SelectedConfigName As String = ""
    Private SelectedConfigCommandLine As String = ""
    Private SelectedConfigInformation As String = ""

    Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.Click


        Me.Close()

    End Sub

    Private Sub RSConfigurationManagerForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub ComboBoxAllConfigurations_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBoxAllConfigurations.SelectedIndexChanged

        AllowEditing = False
        ChangeFromCode = True

        If ComboBoxAllConfigurations.Text = "<New>" Then
            TextBoxCommandLine.Text = ""
            TextBoxConfigurationName.Text = ""
            TextBoxInformation.Text = ""
            ButtonAdd.Visible = True
            ButtonCancel.Visible = True
            ComboBoxAllConfigurations.Enabled = False

            AllowEditing = True
            ChangeFromCode = False

        ElseIf ComboBoxAllConfigurations.Text = "<Copy Selected>" Then

        ElseIf ComboBoxAllConfigurations.Text = "<Delete Selected>" Then
            If CurrentConfigSelection > 1 Then
                AllowEditing = True
                ChangeFromCode = False
            End If

        ElseIf ComboBoxAllConfigurations.Text = "<Reset to Default>" Then

        Else
            CurrentConfigSelection = ComboBoxAllConfigurations.SelectedIndex

            If CurrentConfigSelection > 1 Then
                AllowEditing = True
            Else
                ChangeFromCode = False
            End If

        End If

    End Sub

    Private Sub ButtonAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAdd.Click
        ButtonAdd.Visible = False
        ButtonCancel.Visible = False
        ComboBoxAllConfigurations.Enabled = True
    End Sub

    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        ButtonAdd.Visible = False
        ButtonCancel.Visible = False
        ComboBoxAllConfigurations.Enabled = True
    End Sub

    Private Sub TextBoxConfigurationName_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxConfigurationName.LostFocus
        If ButtonAdd.Visible = True Then
            Exit Sub
        End If


    End Sub

    Private Sub TextBoxConfigurationName_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxConfigurationName.TextChanged
        If ButtonAdd.Visible = True Then
            Exit Sub
        End If

        If AllowEditing = True Then

        End If

        If ChangeFromCode = True Then
            SelectedConfigName = TextBoxConfigurationName.Text
        Else
            TextBoxConfigurationName.Text = SelectedConfigName
        End If
    End Sub

    Private Sub TextBoxCommandLine_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxCommandLine.TextChanged
        If ButtonAdd.Visible = True Then
            Exit Sub
        End If

        If AllowEditing = True Then

        End If

        If ChangeFromCode = True Then
            SelectedConfigCommandLine = TextBoxCommandLine.Text
        Else
            TextBoxCommandLine.Text = SelectedConfigCommandLine
        End If
    End Sub

    Private Sub TextBoxInformation_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxInformation.TextChanged
        If ButtonAdd.Visible = True Then
            Exit Sub
        End If

        If AllowEditing = True Then

        End If

        If ChangeFromCode = True Then
            SelectedConfigInformation = TextBoxInformation.Text
        Else
            TextBoxInformation.Text = SelectedConfigInformation
        End If
    End Sub

End Class
