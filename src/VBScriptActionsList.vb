''' <summary>
''' A designer-built form whose constructor only lays out its controls. Its list view double-click,
''' mouse-down and selection-change handlers have empty bodies, and the FormClosing method has no
''' Handles clause, so it runs only if attached with AddHandler.
''' </summary>
Public Class VBScriptActionsList

    Private Sub ActionsListView_MouseDoubleClick(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles ActionsListView.MouseDoubleClick

    End Sub

    Private Sub ActionsListView_MouseDown(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles ActionsListView.MouseDown


    End Sub


    Private Sub ActionsListView_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ActionsListView.SelectedIndexChanged


    End Sub

    Public Sub New()


        ' The Me.InitializeComponent call is required for Windows Forms designer support.
        Me.InitializeComponent()

    End Sub

    Private Sub VBScriptActionsList_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs)


    End Sub

End Class
