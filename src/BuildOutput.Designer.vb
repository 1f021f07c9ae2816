<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BuildOutput
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BuildOutput))
        Me.LogRichTextBox = New System.Windows.Forms.RichTextBox
        Me.SuspendLayout()
        '
        'LogRichTextBox
        '
        Me.LogRichTextBox.BackColor = System.Drawing.SystemColors.Window
        Me.LogRichTextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LogRichTextBox.Location = New System.Drawing.Point(0, 0)
        Me.LogRichTextBox.Name = "LogRichTextBox"
        Me.LogRichTextBox.ReadOnly = True
        Me.LogRichTextBox.Size = New System.Drawing.Size(495, 122)
        Me.LogRichTextBox.TabIndex = 0
        Me.LogRichTextBox.Text = ""
        '
        'BuildOutput
        '
        Me.ClientSize = New System.Drawing.Size(495, 122)
        Me.Controls.Add(Me.LogRichTextBox)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "BuildOutput"
        Me.ShowInTaskbar = False
        Me.Text = "Build output"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LogRichTextBox As System.Windows.Forms.RichTextBox
End Class
