<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ColorSettingsForm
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
        Me.TextColorDialog = New System.Windows.Forms.ColorDialog()
        Me.ForeColorLabel = New System.Windows.Forms.Label()
        Me.ChangeForeColorButton = New System.Windows.Forms.Button()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.TagColorRectangleShape = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.AttributeColorRectangleShape = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.QuoteColorRectangleShape = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.BackColorRectangleShape = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.ForeColorRectangleShape = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.ChangeBackColorButton = New System.Windows.Forms.Button()
        Me.BackColorLabel = New System.Windows.Forms.Label()
        Me.ChangeTagColorButton = New System.Windows.Forms.Button()
        Me.TagColorLabel = New System.Windows.Forms.Label()
        Me.ChangeAttributeColorButton = New System.Windows.Forms.Button()
        Me.AttributeColorLabel = New System.Windows.Forms.Label()
        Me.ChangeQuoteColorButton = New System.Windows.Forms.Button()
        Me.QuoteColorLabel = New System.Windows.Forms.Label()
        Me.ResetColorsButton = New System.Windows.Forms.Button()
        Me.SaveButton = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'TextColorDialog
        '
        Me.TextColorDialog.AllowFullOpen = False
        Me.TextColorDialog.SolidColorOnly = True
        '
        'ForeColorLabel
        '
        Me.ForeColorLabel.Location = New System.Drawing.Point(12, 9)
        Me.ForeColorLabel.Name = "ForeColorLabel"
        Me.ForeColorLabel.Size = New System.Drawing.Size(122, 36)
        Me.ForeColorLabel.TabIndex = 0
        Me.ForeColorLabel.Text = "Fore Color:"
        Me.ForeColorLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ChangeForeColorButton
        '
        Me.ChangeForeColorButton.Location = New System.Drawing.Point(177, 9)
        Me.ChangeForeColorButton.Name = "ChangeForeColorButton"
        Me.ChangeForeColorButton.Size = New System.Drawing.Size(85, 36)
        Me.ChangeForeColorButton.TabIndex = 1
        Me.ChangeForeColorButton.Text = "Change"
        Me.ChangeForeColorButton.UseVisualStyleBackColor = True
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.TagColorRectangleShape, Me.AttributeColorRectangleShape, Me.QuoteColorRectangleShape, Me.BackColorRectangleShape, Me.ForeColorRectangleShape})
        Me.ShapeContainer1.Size = New System.Drawing.Size(277, 403)
        Me.ShapeContainer1.TabIndex = 2
        Me.ShapeContainer1.TabStop = False
        '
        'TagColorRectangleShape
        '
        Me.TagColorRectangleShape.BorderColor = System.Drawing.Color.Transparent
        Me.TagColorRectangleShape.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.TagColorRectangleShape.Location = New System.Drawing.Point(138, 153)
        Me.TagColorRectangleShape.Name = "TagColorRectangleShape"
        Me.TagColorRectangleShape.Size = New System.Drawing.Size(25, 36)
        '
        'AttributeColorRectangleShape
        '
        Me.AttributeColorRectangleShape.BorderColor = System.Drawing.Color.Transparent
        Me.AttributeColorRectangleShape.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.AttributeColorRectangleShape.Location = New System.Drawing.Point(138, 225)
        Me.AttributeColorRectangleShape.Name = "AttributeColorRectangleShape"
        Me.AttributeColorRectangleShape.Size = New System.Drawing.Size(25, 36)
        '
        'QuoteColorRectangleShape
        '
        Me.QuoteColorRectangleShape.BorderColor = System.Drawing.Color.Transparent
        Me.QuoteColorRectangleShape.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.QuoteColorRectangleShape.Location = New System.Drawing.Point(138, 297)
        Me.QuoteColorRectangleShape.Name = "QuoteColorRectangleShape"
        Me.QuoteColorRectangleShape.Size = New System.Drawing.Size(25, 36)
        '
        'BackColorRectangleShape
        '
        Me.BackColorRectangleShape.BorderColor = System.Drawing.Color.Transparent
        Me.BackColorRectangleShape.FillColor = System.Drawing.Color.Black
        Me.BackColorRectangleShape.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.BackColorRectangleShape.Location = New System.Drawing.Point(138, 81)
        Me.BackColorRectangleShape.Name = "BackColorRectangleShape"
        Me.BackColorRectangleShape.Size = New System.Drawing.Size(25, 36)
        '
        'ForeColorRectangleShape
        '
        Me.ForeColorRectangleShape.BorderColor = System.Drawing.Color.Transparent
        Me.ForeColorRectangleShape.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.ForeColorRectangleShape.Location = New System.Drawing.Point(138, 9)
        Me.ForeColorRectangleShape.Name = "ForeColorRectangleShape"
        Me.ForeColorRectangleShape.Size = New System.Drawing.Size(25, 36)
        '
        'ChangeBackColorButton
        '
        Me.ChangeBackColorButton.Location = New System.Drawing.Point(177, 81)
        Me.ChangeBackColorButton.Name = "ChangeBackColorButton"
        Me.ChangeBackColorButton.Size = New System.Drawing.Size(85, 36)
        Me.ChangeBackColorButton.TabIndex = 4
        Me.ChangeBackColorButton.Text = "Change"
        Me.ChangeBackColorButton.UseVisualStyleBackColor = True
        '
        'BackColorLabel
        '
        Me.BackColorLabel.Location = New System.Drawing.Point(12, 81)
        Me.BackColorLabel.Name = "BackColorLabel"
        Me.BackColorLabel.Size = New System.Drawing.Size(122, 36)
        Me.BackColorLabel.TabIndex = 3
        Me.BackColorLabel.Text = "Back Color:"
        Me.BackColorLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ChangeTagColorButton
        '
        Me.ChangeTagColorButton.Location = New System.Drawing.Point(177, 153)
        Me.ChangeTagColorButton.Name = "ChangeTagColorButton"
        Me.ChangeTagColorButton.Size = New System.Drawing.Size(85, 36)
        Me.ChangeTagColorButton.TabIndex = 6
        Me.ChangeTagColorButton.Text = "Change"
        Me.ChangeTagColorButton.UseVisualStyleBackColor = True
        '
        'TagColorLabel
        '
        Me.TagColorLabel.Location = New System.Drawing.Point(12, 153)
        Me.TagColorLabel.Name = "TagColorLabel"
        Me.TagColorLabel.Size = New System.Drawing.Size(122, 36)
        Me.TagColorLabel.TabIndex = 5
        Me.TagColorLabel.Text = "Tag Color:"
        Me.TagColorLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ChangeAttributeColorButton
        '
        Me.ChangeAttributeColorButton.Location = New System.Drawing.Point(177, 225)
        Me.ChangeAttributeColorButton.Name = "ChangeAttributeColorButton"
        Me.ChangeAttributeColorButton.Size = New System.Drawing.Size(85, 36)
        Me.ChangeAttributeColorButton.TabIndex = 8
        Me.ChangeAttributeColorButton.Text = "Change"
        Me.ChangeAttributeColorButton.UseVisualStyleBackColor = True
        '
        'AttributeColorLabel
        '
        Me.AttributeColorLabel.Location = New System.Drawing.Point(12, 225)
        Me.AttributeColorLabel.Name = "AttributeColorLabel"
        Me.AttributeColorLabel.Size = New System.Drawing.Size(122, 36)
        Me.AttributeColorLabel.TabIndex = 7
        Me.AttributeColorLabel.Text = "Attribute Color:"
        Me.AttributeColorLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ChangeQuoteColorButton
        '
        Me.ChangeQuoteColorButton.Location = New System.Drawing.Point(177, 297)
        Me.ChangeQuoteColorButton.Name = "ChangeQuoteColorButton"
        Me.ChangeQuoteColorButton.Size = New System.Drawing.Size(85, 36)
        Me.ChangeQuoteColorButton.TabIndex = 10
        Me.ChangeQuoteColorButton.Text = "Change"
        Me.ChangeQuoteColorButton.UseVisualStyleBackColor = True
        '
        'QuoteColorLabel
        '
        Me.QuoteColorLabel.Location = New System.Drawing.Point(12, 297)
        Me.QuoteColorLabel.Name = "QuoteColorLabel"
        Me.QuoteColorLabel.Size = New System.Drawing.Size(122, 36)
        Me.QuoteColorLabel.TabIndex = 9
        Me.QuoteColorLabel.Text = "Quote Color:"
        Me.QuoteColorLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ResetColorsButton
        '
        Me.ResetColorsButton.Location = New System.Drawing.Point(16, 355)
        Me.ResetColorsButton.Name = "ResetColorsButton"
        Me.ResetColorsButton.Size = New System.Drawing.Size(116, 36)
        Me.ResetColorsButton.TabIndex = 11
        Me.ResetColorsButton.Text = "&Reset"
        Me.ResetColorsButton.UseVisualStyleBackColor = True
        '
        'SaveButton
        '
        Me.SaveButton.Location = New System.Drawing.Point(149, 355)
        Me.SaveButton.Name = "SaveButton"
        Me.SaveButton.Size = New System.Drawing.Size(116, 36)
        Me.SaveButton.TabIndex = 12
        Me.SaveButton.Text = "&Save"
        Me.SaveButton.UseVisualStyleBackColor = True
        '
        'ColorSettingsForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(277, 403)
        Me.Controls.Add(Me.SaveButton)
        Me.Controls.Add(Me.ResetColorsButton)
        Me.Controls.Add(Me.ChangeQuoteColorButton)
        Me.Controls.Add(Me.QuoteColorLabel)
        Me.Controls.Add(Me.ChangeAttributeColorButton)
        Me.Controls.Add(Me.AttributeColorLabel)
        Me.Controls.Add(Me.ChangeTagColorButton)
        Me.Controls.Add(Me.TagColorLabel)
        Me.Controls.Add(Me.ChangeBackColorButton)
        Me.Controls.Add(Me.BackColorLabel)
        Me.Controls.Add(Me.ChangeForeColorButton)
        Me.Controls.Add(Me.ForeColorLabel)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ColorSettingsForm"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "HTML Live View - Colors"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TextColorDialog As System.Windows.Forms.ColorDialog
    Friend WithEvents ForeColorLabel As System.Windows.Forms.Label
    Friend WithEvents ChangeForeColorButton As System.Windows.Forms.Button
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents ForeColorRectangleShape As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents TagColorRectangleShape As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents AttributeColorRectangleShape As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents QuoteColorRectangleShape As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents BackColorRectangleShape As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents ChangeBackColorButton As System.Windows.Forms.Button
    Friend WithEvents BackColorLabel As System.Windows.Forms.Label
    Friend WithEvents ChangeTagColorButton As System.Windows.Forms.Button
    Friend WithEvents TagColorLabel As System.Windows.Forms.Label
    Friend WithEvents ChangeAttributeColorButton As System.Windows.Forms.Button
    Friend WithEvents AttributeColorLabel As System.Windows.Forms.Label
    Friend WithEvents ChangeQuoteColorButton As System.Windows.Forms.Button
    Friend WithEvents QuoteColorLabel As System.Windows.Forms.Label
    Friend WithEvents ResetColorsButton As System.Windows.Forms.Button
    Friend WithEvents SaveButton As System.Windows.Forms.Button
End Class
