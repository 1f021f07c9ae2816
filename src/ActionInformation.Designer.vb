<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ActionInformation
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ActionInformation))
        Me.ActionInfoTextBox = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'ActionInfoTextBox
        '
        Me.ActionInfoTextBox.BackColor = System.Drawing.SystemColors.Window
        Me.ActionInfoTextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ActionInfoTextBox.Location = New System.Drawing.Point(0, 0)
        Me.ActionInfoTextBox.Multiline = True
        Me.ActionInfoTextBox.Name = "ActionInfoTextBox"
        Me.ActionInfoTextBox.ReadOnly = True
        Me.ActionInfoTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.ActionInfoTextBox.Size = New System.Drawing.Size(444, 129)
        Me.ActionInfoTextBox.TabIndex = 0
        '
        'ActionInformation
        '
        Me.BackColor = System.Drawing.Color.Coral
        Me.ClientSize = New System.Drawing.Size(444, 129)
        Me.Controls.Add(Me.ActionInfoTextBox)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "ActionInformation"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Action information"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ActionInfoTextBox As System.Windows.Forms.TextBox
End Class
