<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Print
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
        Me.book = New System.Drawing.Printing.PrintDocument()
        Me.preview = New System.Windows.Forms.PrintPreviewControl()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.print_button = New System.Windows.Forms.Button()
        Me.cancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'book
        '
        Me.book.DocumentName = "Blue Wave Contact Manager"
        '
        'preview
        '
        Me.preview.Document = Me.book
        Me.preview.Location = New System.Drawing.Point(12, 12)
        Me.preview.Name = "preview"
        Me.preview.Size = New System.Drawing.Size(360, 440)
        Me.preview.TabIndex = 0
        '
        'PrintDialog1
        '
        Me.PrintDialog1.Document = Me.book
        '
        'print_button
        '
        Me.print_button.Location = New System.Drawing.Point(216, 458)
        Me.print_button.Name = "print_button"
        Me.print_button.Size = New System.Drawing.Size(75, 23)
        Me.print_button.TabIndex = 1
        Me.print_button.Text = "&Print"
        Me.print_button.UseVisualStyleBackColor = True
        '
        'cancel
        '
        Me.cancel.Location = New System.Drawing.Point(297, 458)
        Me.cancel.Name = "cancel"
        Me.cancel.Size = New System.Drawing.Size(75, 23)
        Me.cancel.TabIndex = 2
        Me.cancel.Text = "&Cancel"
        Me.cancel.UseVisualStyleBackColor = True
        '
        'Print
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(384, 493)
        Me.Controls.Add(Me.cancel)
        Me.Controls.Add(Me.print_button)
        Me.Controls.Add(Me.preview)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "Print"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Print"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents book As System.Drawing.Printing.PrintDocument
    Friend WithEvents preview As System.Windows.Forms.PrintPreviewControl
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents print_button As System.Windows.Forms.Button
    Friend WithEvents cancel As System.Windows.Forms.Button
End Class
