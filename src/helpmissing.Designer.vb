<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class helpmissing
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblMissing = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'lblMissing
        '
        Me.lblMissing.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblMissing.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMissing.Name = "lblMissing"
        Me.lblMissing.TabIndex = 0
        Me.lblMissing.Text = "The help file is missing."
        Me.lblMissing.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'helpmissing
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(300, 80)
        Me.Controls.Add(Me.lblMissing)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "helpmissing"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Help Missing"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblMissing As System.Windows.Forms.Label

End Class
