<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HTMLContextMenuForm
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
        Me.TagListBox = New System.Windows.Forms.ListBox
        Me.SuspendLayout()
        '
        'TagListBox
        '
        Me.TagListBox.BackColor = System.Drawing.Color.White
        Me.TagListBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TagListBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TagListBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TagListBox.ForeColor = System.Drawing.Color.Black
        Me.TagListBox.FormattingEnabled = True
        Me.TagListBox.ItemHeight = 20
        Me.TagListBox.Location = New System.Drawing.Point(0, 0)
        Me.TagListBox.Name = "TagListBox"
        Me.TagListBox.Size = New System.Drawing.Size(200, 0)
        Me.TagListBox.TabIndex = 0
        '
        'HTMLContextMenuForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(200, 0)
        Me.Controls.Add(Me.TagListBox)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "HTMLContextMenuForm"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "ContextMenuForm"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TagListBox As System.Windows.Forms.ListBox
End Class
