<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditActionParameters
    Inherits System.Windows.Forms.Form

  'Required by the Windows Form Designer
  Private components As System.ComponentModel.IContainer

  'NOTE: The following procedure is required by the Windows Form Designer
  'It can be modified using the Windows Form Designer.  
  'Do not modify it using the code editor.
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditActionParameters))
        Me.InfoLabel = New System.Windows.Forms.Label
        Me.MenuEditOptions = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AddVariableToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ParameterBuilderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MultilineToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ClearToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.UndoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RedoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuEditOptions.SuspendLayout()
        '
        'InfoLabel
        '
        Me.InfoLabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.InfoLabel.Location = New System.Drawing.Point(0, 0)
        Me.InfoLabel.Name = "InfoLabel"
        Me.InfoLabel.Size = New System.Drawing.Size(267, 57)
        Me.InfoLabel.TabIndex = 1
        Me.InfoLabel.Text = "Provide the necessary parameters. Each parameter can be a declared variable or a " & _
            "string enclosed in double quotes ("") or a combination of both (var + ""Stri" & _
            "ng"")"
        '
        'MenuEditOptions
        '
        Me.MenuEditOptions.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddVariableToolStripMenuItem, Me.ParameterBuilderToolStripMenuItem, Me.MultilineToolStripMenuItem, Me.ClearToolStripMenuItem, Me.ToolStripMenuItem1, Me.UndoToolStripMenuItem, Me.RedoToolStripMenuItem})
        Me.MenuEditOptions.Name = "ContextMenuStrip1"
        Me.MenuEditOptions.Size = New System.Drawing.Size(160, 164)
        '
        'AddVariableToolStripMenuItem
        '
        Me.AddVariableToolStripMenuItem.Name = "AddVariableToolStripMenuItem"
        Me.AddVariableToolStripMenuItem.Size = New System.Drawing.Size(159, 22)
        Me.AddVariableToolStripMenuItem.Text = "Add variable"
        Me.AddVariableToolStripMenuItem.Visible = False
        '
        'ParameterBuilderToolStripMenuItem
        '
        Me.ParameterBuilderToolStripMenuItem.Name = "ParameterBuilderToolStripMenuItem"
        Me.ParameterBuilderToolStripMenuItem.Size = New System.Drawing.Size(159, 22)
        Me.ParameterBuilderToolStripMenuItem.Text = "Parameter builder"
        '
        'MultilineToolStripMenuItem
        '
        Me.MultilineToolStripMenuItem.Name = "MultilineToolStripMenuItem"
        Me.MultilineToolStripMenuItem.Size = New System.Drawing.Size(159, 22)
        Me.MultilineToolStripMenuItem.Text = "Multiline Input"
        '
        'ClearToolStripMenuItem
        '
        Me.ClearToolStripMenuItem.Name = "ClearToolStripMenuItem"
        Me.ClearToolStripMenuItem.Size = New System.Drawing.Size(159, 22)
        Me.ClearToolStripMenuItem.Text = "Clear"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(156, 6)
        Me.ToolStripMenuItem1.Visible = False
        '
        'UndoToolStripMenuItem
        '
        Me.UndoToolStripMenuItem.Name = "UndoToolStripMenuItem"
        Me.UndoToolStripMenuItem.Size = New System.Drawing.Size(159, 22)
        Me.UndoToolStripMenuItem.Text = "Undo"
        Me.UndoToolStripMenuItem.Visible = False
        '
        'RedoToolStripMenuItem
        '
        Me.RedoToolStripMenuItem.Name = "RedoToolStripMenuItem"
        Me.RedoToolStripMenuItem.Size = New System.Drawing.Size(159, 22)
        Me.RedoToolStripMenuItem.Text = "Redo"
        Me.RedoToolStripMenuItem.Visible = False
        '
        'EditActionParameters
        '
        Me.Controls.Add(Me.InfoLabel)
        Me.MenuEditOptions.ResumeLayout(False)

    End Sub
    Friend WithEvents InfoLabel As System.Windows.Forms.Label
    Friend WithEvents MenuEditOptions As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents AddVariableToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ParameterBuilderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents UndoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RedoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MultilineToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
