<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditForm))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.NewOpenToolStripLabel = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.DeleteToolStripLabel = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ResetWindowToolStripLabel = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.WordWrapToolStripLabel = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TagListToolstripLabel = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.StandardColorsToolStripLabel = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.AboutToolStripLabel = New System.Windows.Forms.ToolStripLabel()
        Me.TextRichTextBox = New System.Windows.Forms.RichTextBox()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.Black
        Me.ToolStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ToolStrip1.CanOverflow = False
        Me.ToolStrip1.GripMargin = New System.Windows.Forms.Padding(0)
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewOpenToolStripLabel, Me.ToolStripSeparator2, Me.DeleteToolStripLabel, Me.ToolStripSeparator3, Me.ResetWindowToolStripLabel, Me.ToolStripSeparator4, Me.WordWrapToolStripLabel, Me.ToolStripSeparator1, Me.TagListToolstripLabel, Me.ToolStripSeparator5, Me.StandardColorsToolStripLabel, Me.ToolStripSeparator6, Me.AboutToolStripLabel})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip1.Size = New System.Drawing.Size(796, 25)
        Me.ToolStrip1.TabIndex = 6
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'NewOpenToolStripLabel
        '
        Me.NewOpenToolStripLabel.ForeColor = System.Drawing.Color.Lime
        Me.NewOpenToolStripLabel.Name = "NewOpenToolStripLabel"
        Me.NewOpenToolStripLabel.Size = New System.Drawing.Size(71, 22)
        Me.NewOpenToolStripLabel.Text = "New / Open"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'DeleteToolStripLabel
        '
        Me.DeleteToolStripLabel.ForeColor = System.Drawing.Color.Lime
        Me.DeleteToolStripLabel.Name = "DeleteToolStripLabel"
        Me.DeleteToolStripLabel.Size = New System.Drawing.Size(40, 22)
        Me.DeleteToolStripLabel.Text = "Delete"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'ResetWindowToolStripLabel
        '
        Me.ResetWindowToolStripLabel.ForeColor = System.Drawing.Color.Lime
        Me.ResetWindowToolStripLabel.Name = "ResetWindowToolStripLabel"
        Me.ResetWindowToolStripLabel.Size = New System.Drawing.Size(82, 22)
        Me.ResetWindowToolStripLabel.Text = "Reset Window"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'WordWrapToolStripLabel
        '
        Me.WordWrapToolStripLabel.ForeColor = System.Drawing.Color.Green
        Me.WordWrapToolStripLabel.Name = "WordWrapToolStripLabel"
        Me.WordWrapToolStripLabel.Size = New System.Drawing.Size(67, 22)
        Me.WordWrapToolStripLabel.Text = "Word Wrap"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'TagListToolstripLabel
        '
        Me.TagListToolstripLabel.ForeColor = System.Drawing.Color.Green
        Me.TagListToolstripLabel.Name = "TagListToolstripLabel"
        Me.TagListToolstripLabel.Size = New System.Drawing.Size(45, 22)
        Me.TagListToolstripLabel.Text = "Tag list"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 25)
        '
        'StandardColorsToolStripLabel
        '
        Me.StandardColorsToolStripLabel.ForeColor = System.Drawing.Color.Green
        Me.StandardColorsToolStripLabel.Name = "StandardColorsToolStripLabel"
        Me.StandardColorsToolStripLabel.Size = New System.Drawing.Size(91, 22)
        Me.StandardColorsToolStripLabel.Text = "Standard Colors"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 25)
        '
        'AboutToolStripLabel
        '
        Me.AboutToolStripLabel.ForeColor = System.Drawing.Color.White
        Me.AboutToolStripLabel.Name = "AboutToolStripLabel"
        Me.AboutToolStripLabel.Size = New System.Drawing.Size(40, 22)
        Me.AboutToolStripLabel.Text = "About"
        '
        'TextRichTextBox
        '
        Me.TextRichTextBox.AcceptsTab = True
        Me.TextRichTextBox.AutoWordSelection = True
        Me.TextRichTextBox.BackColor = System.Drawing.Color.Black
        Me.TextRichTextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextRichTextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextRichTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextRichTextBox.ForeColor = System.Drawing.Color.Lime
        Me.TextRichTextBox.Location = New System.Drawing.Point(0, 25)
        Me.TextRichTextBox.Name = "TextRichTextBox"
        Me.TextRichTextBox.Size = New System.Drawing.Size(796, 582)
        Me.TextRichTextBox.TabIndex = 8
        Me.TextRichTextBox.Text = ""
        Me.TextRichTextBox.WordWrap = False
        '
        'EditForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(796, 607)
        Me.Controls.Add(Me.TextRichTextBox)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Name = "EditForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "HTML Live Update"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents TextRichTextBox As System.Windows.Forms.RichTextBox
    Friend WithEvents NewOpenToolStripLabel As System.Windows.Forms.ToolStripLabel
    Friend WithEvents DeleteToolStripLabel As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ResetWindowToolStripLabel As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TagListToolstripLabel As System.Windows.Forms.ToolStripLabel
    Friend WithEvents WordWrapToolStripLabel As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AboutToolStripLabel As System.Windows.Forms.ToolStripLabel
    Friend WithEvents StandardColorsToolStripLabel As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator

End Class
