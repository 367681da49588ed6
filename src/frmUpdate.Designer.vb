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
        Me.btnUpdate = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.lblDet = New System.Windows.Forms.Label
        Me.rbPrice = New System.Windows.Forms.RadioButton
        Me.rbSoft = New System.Windows.Forms.RadioButton
        Me.SuspendLayout()
        '
        'btnUpdate
        '
        Me.btnUpdate.BackColor = System.Drawing.Color.SeaShell
        Me.btnUpdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUpdate.Image = ImageResources.Image14()
        Me.btnUpdate.Location = New System.Drawing.Point(82, 105)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(84, 33)
        Me.btnUpdate.TabIndex = 6
        Me.btnUpdate.Text = "Update"
        Me.btnUpdate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnUpdate.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnUpdate.UseVisualStyleBackColor = False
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
        Me.lblDet.BackColor = System.Drawing.Color.Black
        Me.lblDet.ForeColor = System.Drawing.Color.White
        Me.lblDet.Location = New System.Drawing.Point(-1, 158)
        Me.lblDet.Name = "lblDet"
        Me.lblDet.Size = New System.Drawing.Size(353, 21)
        Me.lblDet.TabIndex = 11
        '
        'rbPrice
        '
        Me.rbPrice.AutoSize = True
        Me.rbPrice.Checked = True
        Me.rbPrice.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbPrice.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.rbPrice.Location = New System.Drawing.Point(79, 14)
        Me.rbPrice.Name = "rbPrice"
        Me.rbPrice.Size = New System.Drawing.Size(184, 20)
        Me.rbPrice.TabIndex = 0
        Me.rbPrice.TabStop = True
        Me.rbPrice.Text = "Medicine Details / Prices / Barcode"
        Me.rbPrice.UseVisualStyleBackColor = True
        '
        'rbSoft
        '
        Me.rbSoft.AutoSize = True
        Me.rbSoft.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbSoft.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.rbSoft.Location = New System.Drawing.Point(79, 51)
        Me.rbSoft.Name = "rbSoft"
        Me.rbSoft.Size = New System.Drawing.Size(160, 20)
        Me.rbSoft.TabIndex = 3
        Me.rbSoft.Text = "Software Info  " & ChrW(8220) & "Company" & ChrW(8221)
        Me.rbSoft.UseVisualStyleBackColor = True
        '
        'frmUpdate
        '
        Me.AcceptButton = Me.btnUpdate
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Azure
        Me.CancelButton = Me.btnExit
        Me.ClientSize = New System.Drawing.Size(342, 180)
        Me.Controls.Add(Me.rbSoft)
        Me.Controls.Add(Me.rbPrice)
        Me.Controls.Add(Me.lblDet)
        Me.Controls.Add(Me.btnUpdate)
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
    Friend WithEvents btnUpdate As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents lblDet As System.Windows.Forms.Label
    Friend WithEvents rbPrice As System.Windows.Forms.RadioButton
    Friend WithEvents rbSoft As System.Windows.Forms.RadioButton
End Class
