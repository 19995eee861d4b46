<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HTMLEditForm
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
        Me.HTMLRichTextBox = New System.Windows.Forms.RichTextBox()
        Me.SuspendLayout()
        '
        'HTMLRichTextBox
        '
        Me.HTMLRichTextBox.AcceptsTab = True
        Me.HTMLRichTextBox.AutoWordSelection = True
        Me.HTMLRichTextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.HTMLRichTextBox.DetectUrls = False
        Me.HTMLRichTextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HTMLRichTextBox.HideSelection = False
        Me.HTMLRichTextBox.Location = New System.Drawing.Point(0, 0)
        Me.HTMLRichTextBox.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.HTMLRichTextBox.Name = "HTMLRichTextBox"
        Me.HTMLRichTextBox.Size = New System.Drawing.Size(426, 403)
        Me.HTMLRichTextBox.TabIndex = 0
        Me.HTMLRichTextBox.Text = ""
        '
        'HTMLEditForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(426, 403)
        Me.ControlBox = False
        Me.Controls.Add(Me.HTMLRichTextBox)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "HTMLEditForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "HTMLEditForm"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents HTMLRichTextBox As System.Windows.Forms.RichTextBox
End Class
