<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VBScriptActionsList
    Inherits System.Windows.Forms.Form

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Form Designer.  
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(VBScriptActionsList))
        Me.ActionsListView = New System.Windows.Forms.ListView()
        Me.VBScriptActions = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        '
        'ActionsListView
        '
        Me.ActionsListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.VBScriptActions})
        Me.ActionsListView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ActionsListView.FullRowSelect = True
        Me.ActionsListView.HideSelection = False
        Me.ActionsListView.Location = New System.Drawing.Point(0, 0)
        Me.ActionsListView.MultiSelect = False
        Me.ActionsListView.Name = "ActionsListView"
        Me.ActionsListView.ShowItemToolTips = True
        Me.ActionsListView.Size = New System.Drawing.Size(239, 391)
        Me.ActionsListView.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.ActionsListView.TabIndex = 0
        Me.ActionsListView.UseCompatibleStateImageBehavior = False
        Me.ActionsListView.View = System.Windows.Forms.View.Details
        '
        'VBScriptActions
        '
        Me.VBScriptActions.Text = "VB Script Actions"
        Me.VBScriptActions.Width = 230
        '
        'VBScriptActionsList
        '
        Me.Controls.Add(Me.ActionsListView)

    End Sub
    Friend WithEvents ActionsListView As System.Windows.Forms.ListView
    Friend WithEvents VBScriptActions As System.Windows.Forms.ColumnHeader
End Class
