<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGenericConnect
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lstGNam = New System.Windows.Forms.ListBox
        Me.SuspendLayout()
        '
        'lstGNam
        '
        Me.lstGNam.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstGNam.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstGNam.Name = "lstGNam"
        Me.lstGNam.TabIndex = 0
        '
        'frmGenericConnect
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(300, 400)
        Me.Controls.Add(Me.lstGNam)
        Me.Name = "frmGenericConnect"
        Me.Text = "الاسم العلمى"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lstGNam As System.Windows.Forms.ListBox
End Class
