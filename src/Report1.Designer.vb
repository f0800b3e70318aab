<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Report1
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
        Me.TextBoxReport = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'TextBoxReport
        '
        Me.TextBoxReport.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxReport.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBoxReport.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxReport.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBoxReport.Location = New System.Drawing.Point(0, 0)
        Me.TextBoxReport.Multiline = True
        Me.TextBoxReport.Name = "TextBoxReport"
        Me.TextBoxReport.ReadOnly = True
        Me.TextBoxReport.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxReport.Size = New System.Drawing.Size(292, 266)
        Me.TextBoxReport.TabIndex = 1
        '
        'Report1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(292, 266)
        Me.Controls.Add(Me.TextBoxReport)
        Me.Enabled = True
        Me.Name = "Report1"
        Me.Text = "Report"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBoxReport As System.Windows.Forms.TextBox
End Class
