''' <summary>
''' Dialog for editing the parameters of an action line. Each parameter may be a declared variable,
''' a quoted string, or both joined with +.
''' </summary>
Public Class EditActionParameters

    'Variables holding the parameter information
    Private sParamTypes As String 'holds the parameter types
    Private sParamNames As String 'holds the parameter names
    Private sCurrentParams As String 'holds the current parameter values
    Private sNewParams As String = "DoNotAdd" 'holds the new parameter values

    Private aParamTypes() As String 'parameter types array
    Private aParamNames() As String 'parameter names array
    Private aCurrentParams() As String 'current parameters array
    Private aNewParams() As String 'holds new paramameters

    Private sLineCode As String 'holds the old code
    Private sLineType As String

    Private lLineNo As Integer 'Holds the line number
    Private iAdjustIndex As Integer 'Indexes in this function start from 1, class starts from 0. this variable adjusts the two.
    Private bOpenForEdit As Boolean 'boolean flag to indicate that dialog is called to edit a line in the code

    ''' <summary>
    ''' Returns Nothing, so callers must check for a null result before use.
    ''' </summary>
    Public ReadOnly Property FirstText() As TextBox
        Get
            Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' Returns Nothing, so callers must check for a null result before use.
    ''' </summary>
    Public ReadOnly Property FirstCombo() As ComboBox
        Get
            Return Nothing
        End Get
    End Property

    Private Sub MyButtonArray_MouseClick(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Public Sub FlushControls()

    End Sub

    Public Sub EditSelectedLine()

    End Sub

    Private Sub LoadControls()

    End Sub

    Private Sub EditActionParameters_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs)

    End Sub

    ''' <summary>
    ''' This has no Handles clause, so it runs only when attached with AddHandler.
    ''' </summary>
    Private Sub EditActionParameters_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'load the paramaters
        FlushControls()

    End Sub

    Private Sub UpdateParameters(ByVal ParamerterIndex As Integer, ByVal sNewValue As String)

    End Sub

    Private Sub MyComboBoxArray_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub MyTextBoxArray_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

    End Sub

    Private Sub MyTextBoxArray_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub EditActionParameters_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub MyButtonArray_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)

    End Sub

    Private Sub EditActionParameters_ResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

End Class
