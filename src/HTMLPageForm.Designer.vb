<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HTMLPageForm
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
        Me.HTMLWebBrowser = New System.Windows.Forms.WebBrowser()
        Me.SuspendLayout()
        '
        'HTMLWebBrowser
        '
        Me.HTMLWebBrowser.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HTMLWebBrowser.Location = New System.Drawing.Point(0, 0)
        Me.HTMLWebBrowser.MinimumSize = New System.Drawing.Size(20, 20)
        Me.HTMLWebBrowser.Name = "HTMLWebBrowser"
        Me.HTMLWebBrowser.Size = New System.Drawing.Size(752, 612)
        Me.HTMLWebBrowser.TabIndex = 0
        '
        'HTMLPageForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(752, 612)
        Me.ControlBox = False
        Me.Controls.Add(Me.HTMLWebBrowser)
        Me.Name = "HTMLPageForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "HTMLPageForm"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents HTMLWebBrowser As System.Windows.Forms.WebBrowser
End Class
