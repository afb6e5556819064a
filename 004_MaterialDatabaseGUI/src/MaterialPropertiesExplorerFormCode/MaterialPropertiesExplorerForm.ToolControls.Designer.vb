Namespace MaterialPropertiesExplorerFormCode
Partial Class MaterialPropertiesExplorerForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents CorrCompareXStepNumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents CorrCompareMaxXNumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents CorrCompareMinXNumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents OptionsTabPage As System.Windows.Forms.TabPage
    Friend WithEvents RichTextBox13 As System.Windows.Forms.RichTextBox
    Friend WithEvents MaterialNameFormatTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents CorrCompareYaxisUnitsComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents CorrCompareXaxisUnitsComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents GroupInfoContextMenuStrip As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents RemoveGroupToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddNewGroupToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddNewMaterialToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CreateNewMaterialFromSelectedMaterialToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RemoveDeleteSelectedMaterialToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddMaterialPropertyCorrelationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RemoveSelectedCorrelationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabPageImageList As System.Windows.Forms.ImageList
    Friend WithEvents SplitContainer6 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer7 As System.Windows.Forms.SplitContainer
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents SplitContainer8 As System.Windows.Forms.SplitContainer
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents MoveToCompareButton As System.Windows.Forms.Button
    Friend WithEvents AvailableMaterialsListBox As System.Windows.Forms.ListBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents MaterialsToCompareListBox As System.Windows.Forms.ListBox
    Friend WithEvents RemoveFromCompareButton As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents CalculatePointValueInputTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CalculatePointValueResultTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CalculatePointValueLabelTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents CalcPointValueDepVarUnitsComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents CalcPointValueIndVarUnitsComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents EVVOTIXEditModeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OnOrOffImageList As System.Windows.Forms.ImageList
    Friend WithEvents TestCodeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    Public Property Database As MaterialDatabaseAccess.XsdCode.PropertyDatabase
End Class
End Namespace
