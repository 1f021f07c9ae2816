''' <summary>
''' A Windows Forms dialog that holds the state for editing one line's parameters: type, name,
''' current-value and new-value data kept both as strings and as string arrays, plus the line's
''' code, type, number, an index adjustment and an edit flag. The Cancel button sets the dialog
''' result and closes the form.
''' </summary>
Public Class RSEditParameters
    Private sParamTypes, sParamNames, sCurrentParams As String
    ''' <summary>
    ''' Starts as the literal "DoNotAdd" rather than Nothing.
    ''' </summary>
    Private sNewParams As String = "DoNotAdd"
    Private aParamTypes() As String
    Private aParamNames() As String
    Private aCurrentParams() As String
    Private aNewParams() As String
    Private sLineCode As String
    Private sLineType As String
    Private lLineNo As Integer
    Private iAdjustIndex As Integer
    Private bOpenForEdit As Boolean

    Private Sub ButtonOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonOk.Click


    End Sub

    Private Sub ButtonCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        ' Setting DialogResult before Close means a caller that used ShowDialog receives Cancel as
        ' the outcome.
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Public Function AddNewLine(ByVal sLineCodeA As String) As String


    End Function

    Public Sub EditSelectedLine()

    End Sub

    Private Sub LoadControls()

    End Sub

    Private Sub RSEditParameters_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
