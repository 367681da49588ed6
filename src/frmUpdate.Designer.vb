<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUpdate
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUpdate))
        Me.UpdateButton = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.DetailLabel = New System.Windows.Forms.Label
        Me.PriceRadio = New System.Windows.Forms.RadioButton
        Me.SoftRadio = New System.Windows.Forms.RadioButton
        Me.SuspendLayout()
        '
        'btnUpdate
        '
        Me.UpdateButton.BackColor = System.Drawing.Color.SeaShell
        Me.UpdateButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UpdateButton.Image = ImageResources.Image14()
        Me.UpdateButton.Location = New System.Drawing.Point(82, 105)
        Me.UpdateButton.Name = "btnUpdate"
        Me.UpdateButton.Size = New System.Drawing.Size(84, 33)
        Me.UpdateButton.TabIndex = 6
        Me.UpdateButton.Text = "Update"
        Me.UpdateButton.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.UpdateButton.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.UpdateButton.UseVisualStyleBackColor = False
        '
        'btnExit
        '
        Me.btnExit.BackColor = System.Drawing.Color.SeaShell
        Me.btnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.Image = CType(resources.GetObject("btnExit.Image"), System.Drawing.Image)
        Me.btnExit.Location = New System.Drawing.Point(177, 105)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(84, 33)
        Me.btnExit.TabIndex = 7
        Me.btnExit.Text = "Close"
        Me.btnExit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnExit.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnExit.UseVisualStyleBackColor = False
        '
        'lblDet
        '
        Me.DetailLabel.BackColor = System.Drawing.Color.Black
        Me.DetailLabel.ForeColor = System.Drawing.Color.White
        Me.DetailLabel.Location = New System.Drawing.Point(-1, 158)
        Me.DetailLabel.Name = "lblDet"
        Me.DetailLabel.Size = New System.Drawing.Size(353, 21)
        Me.DetailLabel.TabIndex = 11
        '
        'rbPrice
        '
        Me.PriceRadio.AutoSize = True
        Me.PriceRadio.Checked = True
        Me.PriceRadio.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PriceRadio.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PriceRadio.Location = New System.Drawing.Point(79, 14)
        Me.PriceRadio.Name = "rbPrice"
        Me.PriceRadio.Size = New System.Drawing.Size(184, 20)
        Me.PriceRadio.TabIndex = 0
        Me.PriceRadio.TabStop = True
        Me.PriceRadio.Text = "Medicine Details / Prices / Barcode"
        Me.PriceRadio.UseVisualStyleBackColor = True
        '
        'rbSoft
        '
        Me.SoftRadio.AutoSize = True
        Me.SoftRadio.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SoftRadio.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.SoftRadio.Location = New System.Drawing.Point(79, 51)
        Me.SoftRadio.Name = "rbSoft"
        Me.SoftRadio.Size = New System.Drawing.Size(160, 20)
        Me.SoftRadio.TabIndex = 3
        Me.SoftRadio.Text = "Software Info  " & ChrW(8220) & "Company" & ChrW(8221)
        Me.SoftRadio.UseVisualStyleBackColor = True
        '
        'frmUpdate
        '
        Me.AcceptButton = Me.UpdateButton
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Azure
        Me.CancelButton = Me.btnExit
        Me.ClientSize = New System.Drawing.Size(342, 180)
        Me.Controls.Add(Me.SoftRadio)
        Me.Controls.Add(Me.PriceRadio)
        Me.Controls.Add(Me.DetailLabel)
        Me.Controls.Add(Me.UpdateButton)
        Me.Controls.Add(Me.btnExit)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "frmUpdate"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Update medicine Details/Prices/Barcode or Software Copy Info"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents UpdateButton As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents DetailLabel As System.Windows.Forms.Label
    Friend WithEvents PriceRadio As System.Windows.Forms.RadioButton
    Friend WithEvents SoftRadio As System.Windows.Forms.RadioButton
End Class
