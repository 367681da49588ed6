Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents AddSetToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RemoveSetToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InsertSetToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FindSetToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TypeTextsInTextBoxesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PressF5ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AnInputBoxWillPromptForNickNameToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DoubleClickOnSetInGridOrToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TypeSetNickNameThePressF3ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SameAppliesForDrugAdviceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HowToAddHeadingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GotoMainMenuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SameAppliesForDrugAdviceToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HowToAddDrugAdviceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DoubleClickOnDosageAdviceSetInGridToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HowToInsertFormulationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DoubleClickOnFormulationInGridToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
End Class
