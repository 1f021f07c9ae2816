''' <summary>
''' A form for editing library entries through a fixed set of text boxes and two True/False combo
''' boxes. Each "new" menu item first calls NewVBScriptAction to clear and lock every field, then
''' unlocks its own subset. The menu items differ in the value they leave in bLibEditorNewAction.
''' That flag is what _mnuNew_5_Click checks, and Command3 also routes to that handler. The update
''' menu item and UpdateButton share UpdateSelectedAction, which branches on the first character of
''' lblLibTag.
''' </summary>
Public Class RSLibraryEdit
    ''' <summary>
    ''' Set to True by _mnuNew_0 and _mnuNew_1, and to False on load and by _mnuNew_6; read only by
    ''' _mnuNew_5_Click.
    ''' </summary>
    Dim bLibEditorNewAction As Boolean
    Private Sub RSLibraryEdit_Activated(ByVal sender As Object, ByVal e As System.EventArgs)
       
    End Sub
    Private Sub RSLibraryEdit_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs)

    End Sub


    ''' <summary>
    ''' Each combo gets exactly two entries, "True" and "False", with "True" shown by default.
    ''' </summary>
    Private Sub RSLibraryEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cboReturn.Items.Add("True")
        cboReturn.Items.Add("False")
        cboReturn.Text = "True"
        cboForUser.Items.Add("True")
        cboForUser.Items.Add("False")
        cboForUser.Text = "True"

        Command3.Enabled = True
        bLibEditorNewAction = False
    End Sub

    ''' <summary>
    ''' Shares the _mnuNew_5 handler, so the button and that menu item act identically.
    ''' </summary>
    Private Sub Command3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command3.Click
        _mnuNew_5_Click(sender, e)
    End Sub


    ''' <summary>
    ''' Order matters: NewVBScriptAction locks every field first, so Text3, Text4, Text9 and
    ''' cboReturn stay disabled in this layout.
    ''' </summary>
    Private Sub _mnuNew_0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _mnuNew_0.Click
        bLibEditorNewAction = True
        NewVBScriptAction()
        Text1.Enabled = True
        Text2.Enabled = True
        Text5.Enabled = True
        Text6.Enabled = True
        Text7.Enabled = True
        Text8.Enabled = True
    End Sub
    ''' <summary>
    ''' Resets cboReturn to "True" but leaves cboForUser as it was.
    ''' </summary>
    Private Sub NewVBScriptAction()
        Text1.Text = ""
        Text2.Text = ""
        Text3.Text = ""
        Text4.Text = ""
        Text5.Text = ""
        Text6.Text = ""
        Text7.Text = ""
        Text8.Text = ""
        Text9.Text = ""
        cboReturn.Text = "True"
        lblLibTag.Text = ""
        Text1.Enabled = False
        Text2.Enabled = False
        Text3.Enabled = False
        Text4.Enabled = False
        Text5.Enabled = False
        Text6.Enabled = False
        Text7.Enabled = False
        Text8.Enabled = False
        Text9.Enabled = False
        cboReturn.Enabled = False
    End Sub
    ''' <summary>
    ''' Unlocks all nine text boxes and cboReturn.
    ''' </summary>
    Private Sub _mnuNew_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _mnuNew_1.Click
        bLibEditorNewAction = True
        NewVBScriptAction()
        Text1.Enabled = True
        Text2.Enabled = True
        Text3.Enabled = True
        Text4.Enabled = True
        Text5.Enabled = True
        Text6.Enabled = True
        Text7.Enabled = True
        Text8.Enabled = True
        Text9.Enabled = True
        cboReturn.Enabled = True

    End Sub
  
    Private Sub _mnuNew_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _mnuNew_3.Click, UpdateButton.Click
        UpdateSelectedAction()
    End Sub
    
    Private Sub UpdateSelectedAction()
        Dim sLibType As String
        ' Left returns at most one character, so a tag "M1" yields "M"; an empty tag yields "",
        ' matching neither branch.
        sLibType = Microsoft.VisualBasic.Left(lblLibTag.Text, 1)
        If sLibType = "M" Then
            Exit Sub
        ElseIf sLibType = "S" Then
            Exit Sub
        End If

    End Sub
    Private Sub _mnuNew_5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _mnuNew_5.Click
        If bLibEditorNewAction Then
            ' Text3 is enabled after _mnuNew_1 and disabled after _mnuNew_0, so this tells the two
            ' layouts apart.
            If Text3.Enabled Then
            Else
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same layout as _mnuNew_1, but clearing the flag makes _mnuNew_5_Click skip its check.
    ''' </summary>
    Private Sub _mnuNew_6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _mnuNew_6.Click
        bLibEditorNewAction = False
        NewVBScriptAction()
        Text1.Enabled = True
        Text2.Enabled = True
        Text3.Enabled = True
        Text4.Enabled = True
        Text5.Enabled = True
        Text6.Enabled = True
        Text7.Enabled = True
        Text8.Enabled = True
        Text9.Enabled = True
        cboReturn.Enabled = True
    End Sub

    Private Sub _mnuNew_8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _mnuNew_8.Click
        Me.Close()
    End Sub
    Public Sub ShowDetails(ByVal sTag As String)
       
    End Sub
 
End Class
