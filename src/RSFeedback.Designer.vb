<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RSFeedback
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TBSubject = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TBContent = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ButtonSend = New System.Windows.Forms.Button()
        Me.LabelWait = New System.Windows.Forms.Label()
        Me.ProgressBarWait = New System.Windows.Forms.ProgressBar()
        Me.SuspendLayout()
        '
        'TBSubject
        '
        Me.TBSubject.Location = New System.Drawing.Point(75, 12)
        Me.TBSubject.Name = "TBSubject"
        Me.TBSubject.ReadOnly = True
        Me.TBSubject.Size = New System.Drawing.Size(561, 21)
        Me.TBSubject.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Subject:"
        '
        'TBContent
        '
        Me.TBContent.HideSelection = False
        Me.TBContent.Location = New System.Drawing.Point(75, 48)
        Me.TBContent.Multiline = True
        Me.TBContent.Name = "TBContent"
        Me.TBContent.Size = New System.Drawing.Size(560, 174)
        Me.TBContent.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 51)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(57, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Content:"
        '
        'ButtonSend
        '
        Me.ButtonSend.Location = New System.Drawing.Point(542, 231)
        Me.ButtonSend.Name = "ButtonSend"
        Me.ButtonSend.Size = New System.Drawing.Size(94, 29)
        Me.ButtonSend.TabIndex = 1
        Me.ButtonSend.Text = "Send"
        Me.ButtonSend.UseVisualStyleBackColor = True
        '
        'LabelWait
        '
        Me.LabelWait.AutoSize = True
        Me.LabelWait.Location = New System.Drawing.Point(232, 239)
        Me.LabelWait.Name = "LabelWait"
        Me.LabelWait.Size = New System.Drawing.Size(134, 13)
        Me.LabelWait.TabIndex = 5
        Me.LabelWait.Text = "Sending information..."
        Me.LabelWait.Visible = False
        '
        'ProgressBarWait
        '
        Me.ProgressBarWait.Location = New System.Drawing.Point(75, 233)
        Me.ProgressBarWait.Maximum = 60
        Me.ProgressBarWait.Name = "ProgressBarWait"
        Me.ProgressBarWait.Size = New System.Drawing.Size(151, 21)
        Me.ProgressBarWait.Step = 15
        Me.ProgressBarWait.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        Me.ProgressBarWait.TabIndex = 6
        Me.ProgressBarWait.Visible = False
        '
        'RSFeedback
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(648, 272)
        Me.Controls.Add(Me.ProgressBarWait)
        Me.Controls.Add(Me.LabelWait)
        Me.Controls.Add(Me.ButtonSend)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TBContent)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TBSubject)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "RSFeedback"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "User Experience"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TBSubject As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TBContent As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ButtonSend As System.Windows.Forms.Button
    Friend WithEvents LabelWait As System.Windows.Forms.Label
    Friend WithEvents ProgressBarWait As System.Windows.Forms.ProgressBar
End Class
