Namespace MaterialPropertiesExplorerFormCode
Partial Public Class MaterialPropertiesExplorerForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents MaterialInfoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents CorrelationInfoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ExploreMaterialsTreeView As System.Windows.Forms.TreeView
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents ExploreTabPage As System.Windows.Forms.TabPage
    Friend WithEvents DatabaseConfigurationTabPage As System.Windows.Forms.TabPage
    Friend WithEvents DatabaseConfigPathsListBox As System.Windows.Forms.ListBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents RemoveXMLFileButton As System.Windows.Forms.Button
    Friend WithEvents RebuildDatabaseButton As System.Windows.Forms.Button
    Friend WithEvents AddXMLFileButton As System.Windows.Forms.Button
    Friend WithEvents SaveDatabaseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveDatabaseToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveDatabaseToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents SaveDatabaseToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents NumberMaterialsToolStripStatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents LastActionToolStripStatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents CorrelationInfoTabControl As System.Windows.Forms.TabControl
    Friend WithEvents CorrDescriptionTabPage As System.Windows.Forms.TabPage
    Friend WithEvents CorrGraphTabPage As System.Windows.Forms.TabPage
    Friend WithEvents CorrGraphChart As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents MaterialInfoContextMenuStrip As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents EditSelectedMaterialInformationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NoActionsAvailableContextMenuStrip As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents NoContextsensitiveActionsCurrentlyAvailableForThisItemToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CorrelationInfoContextMenuStrip As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents EditSelectedCorrelationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ApplyDatabaseSelectionButton As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DatabaseSourceFileComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CorrelationCompareTabPage As System.Windows.Forms.TabPage
    Friend WithEvents CorrCompCorrelationInfoTabControl As System.Windows.Forms.TabControl
    Friend WithEvents CorrelationInfoTabPage As System.Windows.Forms.TabPage
    Friend WithEvents CorrCompareInfoTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CorrelationCompareAvailPropComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents CorrelationCompareGraphTabControl As System.Windows.Forms.TabControl
    Friend WithEvents CorrelationCompareGraphTabPage As System.Windows.Forms.TabPage
    Friend WithEvents CorrelationCompareChart As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents CorrelationCompareGridTabPage As System.Windows.Forms.TabPage
    Friend WithEvents CorrelationCompareGridView As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CorrelationCompareOptionsTabPage As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label

End Class
End Namespace
