<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMDI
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.mnuMain = New System.Windows.Forms.MenuStrip
        Me.mnuForms = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPage = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDrugBask = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPtStat = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuMQAdd = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPass = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSMS = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuMailSnd = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuQAdd = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuQA = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuQC = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuUpdate = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuMaintain = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAppn = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPtFind = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDrug2 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuGenericConnect = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSingle2 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSingle3 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSingle4 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSingle5 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuNickDList = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuNickEdit = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSOpt = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuNew = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPrescription = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAbout = New System.Windows.Forms.ToolStripMenuItem
        Me.tool_Windows = New System.Windows.Forms.ToolStrip
        Me.mnuMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'mnuMain
        '
        Me.mnuMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuForms})
        Me.mnuMain.Location = New System.Drawing.Point(0, 0)
        Me.mnuMain.Name = "mnuMain"
        Me.mnuMain.Size = New System.Drawing.Size(1000, 24)
        Me.mnuMain.TabIndex = 0
        '
        'mnuForms
        '
        Me.mnuForms.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuPage, Me.mnuDrugBask, Me.mnuPtStat, Me.mnuMQAdd, Me.mnuPass, Me.mnuSMS, Me.mnuMailSnd, Me.mnuQAdd, Me.mnuQA, Me.mnuQC, Me.mnuUpdate, Me.mnuMaintain, Me.mnuAppn, Me.mnuPtFind, Me.mnuDrug2, Me.mnuGenericConnect, Me.mnuSingle2, Me.mnuSingle3, Me.mnuSingle4, Me.mnuSingle5, Me.mnuNickDList, Me.mnuNickEdit, Me.mnuSOpt, Me.mnuNew, Me.mnuPrescription, Me.mnuAbout})
        Me.mnuForms.Name = "mnuForms"
        Me.mnuForms.Size = New System.Drawing.Size(60, 20)
        Me.mnuForms.Text = "&Forms"
        '
        'mnuPage
        '
        Me.mnuPage.Name = "mnuPage"
        Me.mnuPage.Text = "Page setup"
        '
        'mnuDrugBask
        '
        Me.mnuDrugBask.Name = "mnuDrugBask"
        Me.mnuDrugBask.Text = "Drug search"
        '
        'mnuPtStat
        '
        Me.mnuPtStat.Name = "mnuPtStat"
        Me.mnuPtStat.Text = "Statistics"
        '
        'mnuMQAdd
        '
        Me.mnuMQAdd.Name = "mnuMQAdd"
        Me.mnuMQAdd.Text = "Generic name coding"
        '
        'mnuPass
        '
        Me.mnuPass.Name = "mnuPass"
        Me.mnuPass.Text = "Users and passwords"
        '
        'mnuSMS
        '
        Me.mnuSMS.Name = "mnuSMS"
        Me.mnuSMS.Text = "SMS messages"
        '
        'mnuMailSnd
        '
        Me.mnuMailSnd.Name = "mnuMailSnd"
        Me.mnuMailSnd.Text = "Send e-mail"
        '
        'mnuQAdd
        '
        Me.mnuQAdd.Name = "mnuQAdd"
        Me.mnuQAdd.Text = "New question"
        '
        'mnuQA
        '
        Me.mnuQA.Name = "mnuQA"
        Me.mnuQA.Text = "Question search"
        '
        'mnuQC
        '
        Me.mnuQC.Name = "mnuQC"
        Me.mnuQC.Text = "Question categories"
        '
        'mnuUpdate
        '
        Me.mnuUpdate.Name = "mnuUpdate"
        Me.mnuUpdate.Text = "Update"
        '
        'mnuMaintain
        '
        Me.mnuMaintain.Name = "mnuMaintain"
        Me.mnuMaintain.Text = "File maintenance"
        '
        'mnuAppn
        '
        Me.mnuAppn.Name = "mnuAppn"
        Me.mnuAppn.Text = "Camp register"
        '
        'mnuPtFind
        '
        Me.mnuPtFind.Name = "mnuPtFind"
        Me.mnuPtFind.Text = "Patient search"
        '
        'mnuDrug2
        '
        Me.mnuDrug2.Name = "mnuDrug2"
        Me.mnuDrug2.Text = "Trade names"
        '
        'mnuGenericConnect
        '
        Me.mnuGenericConnect.Name = "mnuGenericConnect"
        Me.mnuGenericConnect.Text = "Generic names"
        '
        'mnuSingle2
        '
        Me.mnuSingle2.Name = "mnuSingle2"
        Me.mnuSingle2.Text = "Lookup list: soaps"
        '
        'mnuSingle3
        '
        Me.mnuSingle3.Name = "mnuSingle3"
        Me.mnuSingle3.Text = "Lookup list: brand categories"
        '
        'mnuSingle4
        '
        Me.mnuSingle4.Name = "mnuSingle4"
        Me.mnuSingle4.Text = "Lookup list: item groups"
        '
        'mnuSingle5
        '
        Me.mnuSingle5.Name = "mnuSingle5"
        Me.mnuSingle5.Text = "Lookup list: offers"
        '
        'mnuNickDList
        '
        Me.mnuNickDList.Name = "mnuNickDList"
        Me.mnuNickDList.Text = "Nickname lists"
        '
        'mnuNickEdit
        '
        Me.mnuNickEdit.Name = "mnuNickEdit"
        Me.mnuNickEdit.Text = "Text entries"
        '
        'mnuSOpt
        '
        Me.mnuSOpt.Name = "mnuSOpt"
        Me.mnuSOpt.Text = "Saved queries"
        '
        'mnuNew
        '
        Me.mnuNew.Name = "mnuNew"
        Me.mnuNew.Text = "Visits and appointments"
        '
        'mnuPrescription
        '
        Me.mnuPrescription.Name = "mnuPrescription"
        Me.mnuPrescription.Text = "Prescription"
        '
        'mnuAbout
        '
        Me.mnuAbout.Name = "mnuAbout"
        Me.mnuAbout.Text = "About"
        '
        'tool_Windows
        '
        Me.tool_Windows.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.tool_Windows.Location = New System.Drawing.Point(0, 675)
        Me.tool_Windows.Name = "tool_Windows"
        Me.tool_Windows.Size = New System.Drawing.Size(1000, 25)
        Me.tool_Windows.TabIndex = 1
        '
        'frmMDI
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 700)
        Me.Controls.Add(Me.tool_Windows)
        Me.Controls.Add(Me.mnuMain)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.mnuMain
        Me.Name = "frmMDI"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Jelly"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.mnuMain.ResumeLayout(False)
        Me.mnuMain.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents mnuMain As System.Windows.Forms.MenuStrip
    Friend WithEvents mnuForms As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDrugBask As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPtStat As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMQAdd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPass As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSMS As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMailSnd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuQAdd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuQA As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuQC As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuUpdate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMaintain As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAppn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPtFind As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDrug2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuGenericConnect As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSingle2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSingle3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSingle4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSingle5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuNickDList As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuNickEdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSOpt As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPrescription As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAbout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tool_Windows As System.Windows.Forms.ToolStrip
End Class
