Namespace MaterialPropertiesExplorerFormCode
Partial Class MaterialPropertiesExplorerForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend2 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series2 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MaterialPropertiesExplorerForm))
        Me.MaterialInfoTextBox = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.CorrelationInfoTextBox = New System.Windows.Forms.TextBox()
        Me.ExploreMaterialsTreeView = New System.Windows.Forms.TreeView()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.SplitContainer7 = New System.Windows.Forms.SplitContainer()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.CorrelationInfoTabControl = New System.Windows.Forms.TabControl()
        Me.CorrDescriptionTabPage = New System.Windows.Forms.TabPage()
        Me.CorrGraphTabPage = New System.Windows.Forms.TabPage()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.CalculatePointValueLabelTextBox = New System.Windows.Forms.TextBox()
        Me.CalcPointValueIndVarUnitsComboBox = New System.Windows.Forms.ComboBox()
        Me.CalculatePointValueInputTextBox = New System.Windows.Forms.TextBox()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.CalcPointValueDepVarUnitsComboBox = New System.Windows.Forms.ComboBox()
        Me.CalculatePointValueResultTextBox = New System.Windows.Forms.TextBox()
        Me.CorrGraphChart = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.ExploreTabPage = New System.Windows.Forms.TabPage()
        Me.SplitContainer8 = New System.Windows.Forms.SplitContainer()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.CorrelationCompareTabPage = New System.Windows.Forms.TabPage()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.CorrelationCompareAvailPropComboBox = New System.Windows.Forms.ComboBox()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.MoveToCompareButton = New System.Windows.Forms.Button()
        Me.AvailableMaterialsListBox = New System.Windows.Forms.ListBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.MaterialsToCompareListBox = New System.Windows.Forms.ListBox()
        Me.RemoveFromCompareButton = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.SplitContainer6 = New System.Windows.Forms.SplitContainer()
        Me.CorrCompCorrelationInfoTabControl = New System.Windows.Forms.TabControl()
        Me.CorrelationInfoTabPage = New System.Windows.Forms.TabPage()
        Me.CorrCompareInfoTextBox = New System.Windows.Forms.TextBox()
        Me.CorrelationCompareGraphTabControl = New System.Windows.Forms.TabControl()
        Me.CorrelationCompareGraphTabPage = New System.Windows.Forms.TabPage()
        Me.CorrelationCompareChart = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.CorrelationCompareGridTabPage = New System.Windows.Forms.TabPage()
        Me.CorrelationCompareGridView = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CorrelationCompareOptionsTabPage = New System.Windows.Forms.TabPage()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.CorrCompareYaxisUnitsComboBox = New System.Windows.Forms.ComboBox()
        Me.CorrCompareXaxisUnitsComboBox = New System.Windows.Forms.ComboBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.CorrCompareXStepNumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.CorrCompareMaxXNumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.CorrCompareMinXNumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.DatabaseConfigurationTabPage = New System.Windows.Forms.TabPage()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ApplyDatabaseSelectionButton = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DatabaseSourceFileComboBox = New System.Windows.Forms.ComboBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.RemoveXMLFileButton = New System.Windows.Forms.Button()
        Me.RebuildDatabaseButton = New System.Windows.Forms.Button()
        Me.AddXMLFileButton = New System.Windows.Forms.Button()
        Me.DatabaseConfigPathsListBox = New System.Windows.Forms.ListBox()
        Me.OptionsTabPage = New System.Windows.Forms.TabPage()
        Me.RichTextBox13 = New System.Windows.Forms.RichTextBox()
        Me.MaterialNameFormatTextBox = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.TabPageImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.SaveDatabaseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveDatabaseToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.SaveDatabaseToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddNewGroupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddNewMaterialToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EVVOTIXEditModeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TestCodeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.NumberMaterialsToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LastActionToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.MaterialInfoContextMenuStrip = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.EditSelectedMaterialInformationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CreateNewMaterialFromSelectedMaterialToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddMaterialPropertyCorrelationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RemoveDeleteSelectedMaterialToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NoActionsAvailableContextMenuStrip = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.NoContextsensitiveActionsCurrentlyAvailableForThisItemToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CorrelationInfoContextMenuStrip = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.EditSelectedCorrelationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RemoveSelectedCorrelationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupInfoContextMenuStrip = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.RemoveGroupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OnOrOffImageList = New System.Windows.Forms.ImageList(Me.components)
        Me.SaveDatabaseToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel1.SuspendLayout()
        CType(Me.SplitContainer7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer7.Panel1.SuspendLayout()
        Me.SplitContainer7.Panel2.SuspendLayout()
        Me.SplitContainer7.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.CorrelationInfoTabControl.SuspendLayout()
        Me.CorrDescriptionTabPage.SuspendLayout()
        Me.CorrGraphTabPage.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel10.SuspendLayout()
        CType(Me.CorrGraphChart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.ExploreTabPage.SuspendLayout()
        CType(Me.SplitContainer8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer8.Panel1.SuspendLayout()
        Me.SplitContainer8.Panel2.SuspendLayout()
        Me.SplitContainer8.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.CorrelationCompareTabPage.SuspendLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.Panel8.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        CType(Me.SplitContainer6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer6.Panel1.SuspendLayout()
        Me.SplitContainer6.Panel2.SuspendLayout()
        Me.SplitContainer6.SuspendLayout()
        Me.CorrCompCorrelationInfoTabControl.SuspendLayout()
        Me.CorrelationInfoTabPage.SuspendLayout()
        Me.CorrelationCompareGraphTabControl.SuspendLayout()
        Me.CorrelationCompareGraphTabPage.SuspendLayout()
        CType(Me.CorrelationCompareChart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CorrelationCompareGridTabPage.SuspendLayout()
        CType(Me.CorrelationCompareGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CorrelationCompareOptionsTabPage.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        CType(Me.CorrCompareXStepNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CorrCompareMaxXNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CorrCompareMinXNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DatabaseConfigurationTabPage.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.OptionsTabPage.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.MaterialInfoContextMenuStrip.SuspendLayout()
        Me.NoActionsAvailableContextMenuStrip.SuspendLayout()
        Me.CorrelationInfoContextMenuStrip.SuspendLayout()
        Me.GroupInfoContextMenuStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'MaterialInfoTextBox
        '
        Me.MaterialInfoTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.MaterialInfoTextBox.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MaterialInfoTextBox.Location = New System.Drawing.Point(0, 20)
        Me.MaterialInfoTextBox.Multiline = True
        Me.MaterialInfoTextBox.Name = "MaterialInfoTextBox"
        Me.MaterialInfoTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.MaterialInfoTextBox.Size = New System.Drawing.Size(621, 250)
        Me.MaterialInfoTextBox.TabIndex = 6
        Me.MaterialInfoTextBox.WordWrap = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(1, 4)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Material Info"
        '
        'CorrelationInfoTextBox
        '
        Me.CorrelationInfoTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.CorrelationInfoTextBox.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CorrelationInfoTextBox.Location = New System.Drawing.Point(6, 3)
        Me.CorrelationInfoTextBox.Multiline = True
        Me.CorrelationInfoTextBox.Name = "CorrelationInfoTextBox"
        Me.CorrelationInfoTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.CorrelationInfoTextBox.Size = New System.Drawing.Size(604, 237)
        Me.CorrelationInfoTextBox.TabIndex = 10
        Me.CorrelationInfoTextBox.WordWrap = False
        '
        'ExploreMaterialsTreeView
        '
        Me.ExploreMaterialsTreeView.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.ExploreMaterialsTreeView.Location = New System.Drawing.Point(3, 21)
        Me.ExploreMaterialsTreeView.Name = "ExploreMaterialsTreeView"
        Me.ExploreMaterialsTreeView.Size = New System.Drawing.Size(204, 528)
        Me.ExploreMaterialsTreeView.TabIndex = 5
        '
        'Panel1
        '
        Me.Panel1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Panel1.Controls.Add(Me.SplitContainer7)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(621, 549)
        Me.Panel1.TabIndex = 8
        '
        'SplitContainer7
        '
        Me.SplitContainer7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer7.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer7.Name = "SplitContainer7"
        Me.SplitContainer7.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer7.Panel1
        '
        Me.SplitContainer7.Panel1.Controls.Add(Me.Panel4)
        '
        'SplitContainer7.Panel2
        '
        Me.SplitContainer7.Panel2.Controls.Add(Me.Panel5)
        Me.SplitContainer7.Size = New System.Drawing.Size(621, 549)
        Me.SplitContainer7.SplitterDistance = 273
        Me.SplitContainer7.TabIndex = 14
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Label3)
        Me.Panel4.Controls.Add(Me.MaterialInfoTextBox)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(621, 273)
        Me.Panel4.TabIndex = 12
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.CorrelationInfoTabControl)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(621, 272)
        Me.Panel5.TabIndex = 13
        '
        'CorrelationInfoTabControl
        '
        Me.CorrelationInfoTabControl.Controls.Add(Me.CorrDescriptionTabPage)
        Me.CorrelationInfoTabControl.Controls.Add(Me.CorrGraphTabPage)
        Me.CorrelationInfoTabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CorrelationInfoTabControl.Location = New System.Drawing.Point(0, 0)
        Me.CorrelationInfoTabControl.Name = "CorrelationInfoTabControl"
        Me.CorrelationInfoTabControl.SelectedIndex = 0
        Me.CorrelationInfoTabControl.Size = New System.Drawing.Size(621, 272)
        Me.CorrelationInfoTabControl.TabIndex = 11
        '
        'CorrDescriptionTabPage
        '
        Me.CorrDescriptionTabPage.Controls.Add(Me.CorrelationInfoTextBox)
        Me.CorrDescriptionTabPage.Location = New System.Drawing.Point(4, 22)
        Me.CorrDescriptionTabPage.Name = "CorrDescriptionTabPage"
        Me.CorrDescriptionTabPage.Padding = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.CorrDescriptionTabPage.Size = New System.Drawing.Size(613, 246)
        Me.CorrDescriptionTabPage.TabIndex = 0
        Me.CorrDescriptionTabPage.Text = "Correlation Description"
        Me.CorrDescriptionTabPage.UseVisualStyleBackColor = True
        '
        'CorrGraphTabPage
        '
        Me.CorrGraphTabPage.Controls.Add(Me.Panel9)
        Me.CorrGraphTabPage.Controls.Add(Me.CorrGraphChart)
        Me.CorrGraphTabPage.Location = New System.Drawing.Point(4, 22)
        Me.CorrGraphTabPage.Name = "CorrGraphTabPage"
        Me.CorrGraphTabPage.Padding = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.CorrGraphTabPage.Size = New System.Drawing.Size(666, 245)
        Me.CorrGraphTabPage.TabIndex = 1
        Me.CorrGraphTabPage.Text = "Correlation Graph"
        Me.CorrGraphTabPage.UseVisualStyleBackColor = True
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.Panel11)
        Me.Panel9.Controls.Add(Me.Panel10)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel9.Location = New System.Drawing.Point(3, 218)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(607, 24)
        Me.Panel9.TabIndex = 3
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.CalculatePointValueLabelTextBox)
        Me.Panel11.Controls.Add(Me.CalcPointValueIndVarUnitsComboBox)
        Me.Panel11.Controls.Add(Me.CalculatePointValueInputTextBox)
        Me.Panel11.Location = New System.Drawing.Point(0, 0)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(270, 24)
        Me.Panel11.TabIndex = 4
        '
        'CalculatePointValueLabelTextBox
        '
        Me.CalculatePointValueLabelTextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.CalculatePointValueLabelTextBox.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.CalculatePointValueLabelTextBox.Location = New System.Drawing.Point(8, 6)
        Me.CalculatePointValueLabelTextBox.Name = "CalculatePointValueLabelTextBox"
        Me.CalculatePointValueLabelTextBox.ReadOnly = True
        Me.CalculatePointValueLabelTextBox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CalculatePointValueLabelTextBox.Size = New System.Drawing.Size(114, 13)
        Me.CalculatePointValueLabelTextBox.TabIndex = 0
        Me.CalculatePointValueLabelTextBox.Text = "Calculate a point value:"
        '
        'CalcPointValueIndVarUnitsComboBox
        '
        Me.CalcPointValueIndVarUnitsComboBox.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CalcPointValueIndVarUnitsComboBox.FormattingEnabled = True
        Me.CalcPointValueIndVarUnitsComboBox.Items.AddRange(New Object() {"Abcdef", "Ghijklm", "Nop", "Qrs"})
        Me.CalcPointValueIndVarUnitsComboBox.Location = New System.Drawing.Point(199, 4)
        Me.CalcPointValueIndVarUnitsComboBox.Name = "CalcPointValueIndVarUnitsComboBox"
        Me.CalcPointValueIndVarUnitsComboBox.Size = New System.Drawing.Size(72, 21)
        Me.CalcPointValueIndVarUnitsComboBox.TabIndex = 4
        '
        'CalculatePointValueInputTextBox
        '
        Me.CalculatePointValueInputTextBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CalculatePointValueInputTextBox.Location = New System.Drawing.Point(122, 4)
        Me.CalculatePointValueInputTextBox.Name = "CalculatePointValueInputTextBox"
        Me.CalculatePointValueInputTextBox.Size = New System.Drawing.Size(75, 20)
        Me.CalculatePointValueInputTextBox.TabIndex = 2
        Me.CalculatePointValueInputTextBox.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.CalcPointValueDepVarUnitsComboBox)
        Me.Panel10.Controls.Add(Me.CalculatePointValueResultTextBox)
        Me.Panel10.Location = New System.Drawing.Point(267, 0)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(383, 24)
        Me.Panel10.TabIndex = 4
        '
        'CalcPointValueDepVarUnitsComboBox
        '
        Me.CalcPointValueDepVarUnitsComboBox.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CalcPointValueDepVarUnitsComboBox.FormattingEnabled = True
        Me.CalcPointValueDepVarUnitsComboBox.Items.AddRange(New Object() {"Abcdef", "Ghijklm", "Nop", "Qrs"})
        Me.CalcPointValueDepVarUnitsComboBox.Location = New System.Drawing.Point(117, 4)
        Me.CalcPointValueDepVarUnitsComboBox.Name = "CalcPointValueDepVarUnitsComboBox"
        Me.CalcPointValueDepVarUnitsComboBox.Size = New System.Drawing.Size(78, 21)
        Me.CalcPointValueDepVarUnitsComboBox.TabIndex = 5
        '
        'CalculatePointValueResultTextBox
        '
        Me.CalculatePointValueResultTextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.CalculatePointValueResultTextBox.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.CalculatePointValueResultTextBox.Location = New System.Drawing.Point(3, 8)
        Me.CalculatePointValueResultTextBox.Name = "CalculatePointValueResultTextBox"
        Me.CalculatePointValueResultTextBox.Size = New System.Drawing.Size(112, 13)
        Me.CalculatePointValueResultTextBox.TabIndex = 1
        Me.CalculatePointValueResultTextBox.Text = " = Calculation Result"
        '
        'CorrGraphChart
        '
        Me.CorrGraphChart.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        ChartArea1.Name = "ChartArea1"
        Me.CorrGraphChart.ChartAreas.Add(ChartArea1)
        Legend1.Name = "Legend1"
        Me.CorrGraphChart.Legends.Add(Legend1)
        Me.CorrGraphChart.Location = New System.Drawing.Point(3, 3)
        Me.CorrGraphChart.Name = "CorrGraphChart"
        Series1.ChartArea = "ChartArea1"
        Series1.Legend = "Legend1"
        Series1.Name = "Series1"
        Me.CorrGraphChart.Series.Add(Series1)
        Me.CorrGraphChart.Size = New System.Drawing.Size(650, 219)
        Me.CorrGraphChart.TabIndex = 0
        Me.CorrGraphChart.Text = "Chart3"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(0, 5)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(96, 13)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "Material Groups"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.ExploreTabPage)
        Me.TabControl1.Controls.Add(Me.CorrelationCompareTabPage)
        Me.TabControl1.Controls.Add(Me.DatabaseConfigurationTabPage)
        Me.TabControl1.Controls.Add(Me.OptionsTabPage)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.ImageList = Me.TabPageImageList
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(843, 582)
        Me.TabControl1.TabIndex = 0
        '
        'ExploreTabPage
        '
        Me.ExploreTabPage.Controls.Add(Me.SplitContainer8)
        Me.ExploreTabPage.ImageIndex = 1
        Me.ExploreTabPage.Location = New System.Drawing.Point(4, 23)
        Me.ExploreTabPage.Name = "ExploreTabPage"
        Me.ExploreTabPage.Padding = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.ExploreTabPage.Size = New System.Drawing.Size(835, 555)
        Me.ExploreTabPage.TabIndex = 1
        Me.ExploreTabPage.Text = "Explore"
        Me.ExploreTabPage.UseVisualStyleBackColor = True
        '
        'SplitContainer8
        '
        Me.SplitContainer8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.SplitContainer8.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer8.Location = New System.Drawing.Point(0, 6)
        Me.SplitContainer8.Name = "SplitContainer8"
        '
        'SplitContainer8.Panel1
        '
        Me.SplitContainer8.Panel1.Controls.Add(Me.Panel3)
        '
        'SplitContainer8.Panel2
        '
        Me.SplitContainer8.Panel2.Controls.Add(Me.Panel1)
        Me.SplitContainer8.Size = New System.Drawing.Size(835, 549)
        Me.SplitContainer8.SplitterDistance = 210
        Me.SplitContainer8.TabIndex = 13
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.ExploreMaterialsTreeView)
        Me.Panel3.Controls.Add(Me.Label20)
        Me.Panel3.Controls.Add(Me.Label8)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(210, 549)
        Me.Panel3.TabIndex = 12
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(102, 5)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(103, 13)
        Me.Label20.TabIndex = 11
        Me.Label20.Text = "(right-click to modify)"
        '
        'CorrelationCompareTabPage
        '
        Me.CorrelationCompareTabPage.Controls.Add(Me.SplitContainer2)
        Me.CorrelationCompareTabPage.ImageIndex = 5
        Me.CorrelationCompareTabPage.Location = New System.Drawing.Point(4, 23)
        Me.CorrelationCompareTabPage.Name = "CorrelationCompareTabPage"
        Me.CorrelationCompareTabPage.Padding = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.CorrelationCompareTabPage.Size = New System.Drawing.Size(835, 555)
        Me.CorrelationCompareTabPage.TabIndex = 9
        Me.CorrelationCompareTabPage.Text = "Compare Materials"
        Me.CorrelationCompareTabPage.UseVisualStyleBackColor = True
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.SplitContainer2.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer2.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.Panel8)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.SplitContainer6)
        Me.SplitContainer2.Size = New System.Drawing.Size(829, 549)
        Me.SplitContainer2.SplitterDistance = 365
        Me.SplitContainer2.TabIndex = 27
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.CorrelationCompareAvailPropComboBox)
        Me.Panel8.Controls.Add(Me.SplitContainer1)
        Me.Panel8.Controls.Add(Me.Label2)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel8.Location = New System.Drawing.Point(0, 0)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(274, 549)
        Me.Panel8.TabIndex = 26
        '
        'CorrelationCompareAvailPropComboBox
        '
        Me.CorrelationCompareAvailPropComboBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.CorrelationCompareAvailPropComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CorrelationCompareAvailPropComboBox.FormattingEnabled = True
        Me.CorrelationCompareAvailPropComboBox.Location = New System.Drawing.Point(0, 11)
        Me.CorrelationCompareAvailPropComboBox.Name = "CorrelationCompareAvailPropComboBox"
        Me.CorrelationCompareAvailPropComboBox.Size = New System.Drawing.Size(275, 21)
        Me.CorrelationCompareAvailPropComboBox.TabIndex = 0
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 51)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.Panel6)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.Panel7)
        Me.SplitContainer1.Size = New System.Drawing.Size(274, 498)
        Me.SplitContainer1.SplitterDistance = 130
        Me.SplitContainer1.TabIndex = 25
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.MoveToCompareButton)
        Me.Panel6.Controls.Add(Me.AvailableMaterialsListBox)
        Me.Panel6.Controls.Add(Me.Label4)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(0, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(98, 498)
        Me.Panel6.TabIndex = 23
        '
        'MoveToCompareButton
        '
        Me.MoveToCompareButton.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.MoveToCompareButton.Location = New System.Drawing.Point(0, 475)
        Me.MoveToCompareButton.Name = "MoveToCompareButton"
        Me.MoveToCompareButton.Size = New System.Drawing.Size(98, 23)
        Me.MoveToCompareButton.TabIndex = 20
        Me.MoveToCompareButton.Text = "Compare Selected >>"
        Me.MoveToCompareButton.UseVisualStyleBackColor = True
        '
        'AvailableMaterialsListBox
        '
        Me.AvailableMaterialsListBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.AvailableMaterialsListBox.FormattingEnabled = True
        Me.AvailableMaterialsListBox.HorizontalScrollbar = True
        Me.AvailableMaterialsListBox.Location = New System.Drawing.Point(0, 21)
        Me.AvailableMaterialsListBox.Name = "AvailableMaterialsListBox"
        Me.AvailableMaterialsListBox.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.AvailableMaterialsListBox.Size = New System.Drawing.Size(98, 446)
        Me.AvailableMaterialsListBox.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(0, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(130, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Correlations Available"
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.MaterialsToCompareListBox)
        Me.Panel7.Controls.Add(Me.RemoveFromCompareButton)
        Me.Panel7.Controls.Add(Me.Label5)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel7.Location = New System.Drawing.Point(0, 0)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(172, 498)
        Me.Panel7.TabIndex = 24
        '
        'MaterialsToCompareListBox
        '
        Me.MaterialsToCompareListBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.MaterialsToCompareListBox.FormattingEnabled = True
        Me.MaterialsToCompareListBox.HorizontalScrollbar = True
        Me.MaterialsToCompareListBox.Location = New System.Drawing.Point(3, 21)
        Me.MaterialsToCompareListBox.Name = "MaterialsToCompareListBox"
        Me.MaterialsToCompareListBox.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.MaterialsToCompareListBox.Size = New System.Drawing.Size(170, 446)
        Me.MaterialsToCompareListBox.TabIndex = 22
        '
        'RemoveFromCompareButton
        '
        Me.RemoveFromCompareButton.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.RemoveFromCompareButton.Location = New System.Drawing.Point(0, 475)
        Me.RemoveFromCompareButton.Name = "RemoveFromCompareButton"
        Me.RemoveFromCompareButton.Size = New System.Drawing.Size(172, 23)
        Me.RemoveFromCompareButton.TabIndex = 21
        Me.RemoveFromCompareButton.Text = "<< Remove Selected"
        Me.RemoveFromCompareButton.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(0, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(191, 13)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Material Correlations to Compare"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(105, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Physical Property"
        '
        'SplitContainer6
        '
        Me.SplitContainer6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer6.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer6.Name = "SplitContainer6"
        Me.SplitContainer6.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer6.Panel1
        '
        Me.SplitContainer6.Panel1.Controls.Add(Me.CorrCompCorrelationInfoTabControl)
        '
        'SplitContainer6.Panel2
        '
        Me.SplitContainer6.Panel2.Controls.Add(Me.CorrelationCompareGraphTabControl)
        Me.SplitContainer6.Size = New System.Drawing.Size(551, 549)
        Me.SplitContainer6.SplitterDistance = 274
        Me.SplitContainer6.TabIndex = 22
        '
        'CorrCompCorrelationInfoTabControl
        '
        Me.CorrCompCorrelationInfoTabControl.Controls.Add(Me.CorrelationInfoTabPage)
        Me.CorrCompCorrelationInfoTabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CorrCompCorrelationInfoTabControl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CorrCompCorrelationInfoTabControl.Location = New System.Drawing.Point(0, 0)
        Me.CorrCompCorrelationInfoTabControl.Name = "CorrCompCorrelationInfoTabControl"
        Me.CorrCompCorrelationInfoTabControl.SelectedIndex = 0
        Me.CorrCompCorrelationInfoTabControl.Size = New System.Drawing.Size(551, 223)
        Me.CorrCompCorrelationInfoTabControl.TabIndex = 16
        '
        'CorrelationInfoTabPage
        '
        Me.CorrelationInfoTabPage.Controls.Add(Me.CorrCompareInfoTextBox)
        Me.CorrelationInfoTabPage.Location = New System.Drawing.Point(4, 22)
        Me.CorrelationInfoTabPage.Name = "CorrelationInfoTabPage"
        Me.CorrelationInfoTabPage.Padding = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.CorrelationInfoTabPage.Size = New System.Drawing.Size(543, 197)
        Me.CorrelationInfoTabPage.TabIndex = 0
        Me.CorrelationInfoTabPage.Text = "CorrelationInfo"
        Me.CorrelationInfoTabPage.UseVisualStyleBackColor = True
        '
        'CorrCompareInfoTextBox
        '
        Me.CorrCompareInfoTextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CorrCompareInfoTextBox.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CorrCompareInfoTextBox.Location = New System.Drawing.Point(3, 3)
        Me.CorrCompareInfoTextBox.Multiline = True
        Me.CorrCompareInfoTextBox.Name = "CorrCompareInfoTextBox"
        Me.CorrCompareInfoTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.CorrCompareInfoTextBox.Size = New System.Drawing.Size(540, 196)
        Me.CorrCompareInfoTextBox.TabIndex = 15
        Me.CorrCompareInfoTextBox.WordWrap = False
        '
        'CorrelationCompareGraphTabControl
        '
        Me.CorrelationCompareGraphTabControl.Controls.Add(Me.CorrelationCompareGraphTabPage)
        Me.CorrelationCompareGraphTabControl.Controls.Add(Me.CorrelationCompareGridTabPage)
        Me.CorrelationCompareGraphTabControl.Controls.Add(Me.CorrelationCompareOptionsTabPage)
        Me.CorrelationCompareGraphTabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CorrelationCompareGraphTabControl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CorrelationCompareGraphTabControl.Location = New System.Drawing.Point(0, 0)
        Me.CorrelationCompareGraphTabControl.Name = "CorrelationCompareGraphTabControl"
        Me.CorrelationCompareGraphTabControl.SelectedIndex = 0
        Me.CorrelationCompareGraphTabControl.Size = New System.Drawing.Size(551, 323)
        Me.CorrelationCompareGraphTabControl.TabIndex = 18
        '
        'CorrelationCompareGraphTabPage
        '
        Me.CorrelationCompareGraphTabPage.Controls.Add(Me.CorrelationCompareChart)
        Me.CorrelationCompareGraphTabPage.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CorrelationCompareGraphTabPage.Location = New System.Drawing.Point(4, 22)
        Me.CorrelationCompareGraphTabPage.Name = "CorrelationCompareGraphTabPage"
        Me.CorrelationCompareGraphTabPage.Padding = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.CorrelationCompareGraphTabPage.Size = New System.Drawing.Size(543, 297)
        Me.CorrelationCompareGraphTabPage.TabIndex = 0
        Me.CorrelationCompareGraphTabPage.Text = "Graph"
        Me.CorrelationCompareGraphTabPage.UseVisualStyleBackColor = True
        '
        'CorrelationCompareChart
        '
        ChartArea2.Name = "ChartArea1"
        Me.CorrelationCompareChart.ChartAreas.Add(ChartArea2)
        Me.CorrelationCompareChart.Dock = System.Windows.Forms.DockStyle.Fill
        Legend2.Name = "Legend1"
        Me.CorrelationCompareChart.Legends.Add(Legend2)
        Me.CorrelationCompareChart.Location = New System.Drawing.Point(3, 3)
        Me.CorrelationCompareChart.Name = "CorrelationCompareChart"
        Series2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Series2.ChartArea = "ChartArea1"
        Series2.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series2.Color = System.Drawing.Color.Lime
        Series2.Legend = "Legend1"
        Series2.Name = "Series1"
        Me.CorrelationCompareChart.Series.Add(Series2)
        Me.CorrelationCompareChart.Size = New System.Drawing.Size(539, 295)
        Me.CorrelationCompareChart.TabIndex = 17
        Me.CorrelationCompareChart.Text = "Chart1"
        '
        'CorrelationCompareGridTabPage
        '
        Me.CorrelationCompareGridTabPage.Controls.Add(Me.CorrelationCompareGridView)
        Me.CorrelationCompareGridTabPage.Location = New System.Drawing.Point(4, 22)
        Me.CorrelationCompareGridTabPage.Name = "CorrelationCompareGridTabPage"
        Me.CorrelationCompareGridTabPage.Padding = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.CorrelationCompareGridTabPage.Size = New System.Drawing.Size(543, 297)
        Me.CorrelationCompareGridTabPage.TabIndex = 1
        Me.CorrelationCompareGridTabPage.Text = "Grid"
        Me.CorrelationCompareGridTabPage.UseVisualStyleBackColor = True
        '
        'CorrelationCompareGridView
        '
        Me.CorrelationCompareGridView.AllowDrop = True
        Me.CorrelationCompareGridView.AllowUserToResizeColumns = False
        Me.CorrelationCompareGridView.AllowUserToResizeRows = False
        Me.CorrelationCompareGridView.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CorrelationCompareGridView.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.CorrelationCompareGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.CorrelationCompareGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4})
        Me.CorrelationCompareGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CorrelationCompareGridView.Location = New System.Drawing.Point(3, 3)
        Me.CorrelationCompareGridView.Name = "CorrelationCompareGridView"
        Me.CorrelationCompareGridView.RowHeadersWidth = 10
        Me.CorrelationCompareGridView.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle2.Format = "G6"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.CorrelationCompareGridView.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.CorrelationCompareGridView.RowTemplate.Height = 24
        Me.CorrelationCompareGridView.Size = New System.Drawing.Size(539, 295)
        Me.CorrelationCompareGridView.TabIndex = 6
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.FillWeight = 50.0!
        Me.DataGridViewTextBoxColumn1.HeaderText = "Ind. Variable"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.FillWeight = 50.0!
        Me.DataGridViewTextBoxColumn2.HeaderText = "Prop. Value"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.FillWeight = 75.0!
        Me.DataGridViewTextBoxColumn3.HeaderText = "Correlation"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.FillWeight = 50.0!
        Me.DataGridViewTextBoxColumn4.HeaderText = "Correlation Relevance"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        '
        'CorrelationCompareOptionsTabPage
        '
        Me.CorrelationCompareOptionsTabPage.Controls.Add(Me.GroupBox7)
        Me.CorrelationCompareOptionsTabPage.Location = New System.Drawing.Point(4, 22)
        Me.CorrelationCompareOptionsTabPage.Name = "CorrelationCompareOptionsTabPage"
        Me.CorrelationCompareOptionsTabPage.Size = New System.Drawing.Size(543, 297)
        Me.CorrelationCompareOptionsTabPage.TabIndex = 2
        Me.CorrelationCompareOptionsTabPage.Text = "Options"
        Me.CorrelationCompareOptionsTabPage.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GroupBox7.Controls.Add(Me.GroupBox10)
        Me.GroupBox7.Controls.Add(Me.GroupBox9)
        Me.GroupBox7.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(533, 289)
        Me.GroupBox7.TabIndex = 0
        Me.GroupBox7.TabStop = False
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.CorrCompareYaxisUnitsComboBox)
        Me.GroupBox10.Controls.Add(Me.CorrCompareXaxisUnitsComboBox)
        Me.GroupBox10.Controls.Add(Me.Label59)
        Me.GroupBox10.Controls.Add(Me.Label32)
        Me.GroupBox10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox10.Location = New System.Drawing.Point(11, 106)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(191, 112)
        Me.GroupBox10.TabIndex = 7
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Axis Units"
        '
        'CorrCompareYaxisUnitsComboBox
        '
        Me.CorrCompareYaxisUnitsComboBox.FormattingEnabled = True
        Me.CorrCompareYaxisUnitsComboBox.Location = New System.Drawing.Point(15, 35)
        Me.CorrCompareYaxisUnitsComboBox.Name = "CorrCompareYaxisUnitsComboBox"
        Me.CorrCompareYaxisUnitsComboBox.Size = New System.Drawing.Size(142, 21)
        Me.CorrCompareYaxisUnitsComboBox.TabIndex = 6
        '
        'CorrCompareXaxisUnitsComboBox
        '
        Me.CorrCompareXaxisUnitsComboBox.FormattingEnabled = True
        Me.CorrCompareXaxisUnitsComboBox.Location = New System.Drawing.Point(15, 79)
        Me.CorrCompareXaxisUnitsComboBox.Name = "CorrCompareXaxisUnitsComboBox"
        Me.CorrCompareXaxisUnitsComboBox.Size = New System.Drawing.Size(142, 21)
        Me.CorrCompareXaxisUnitsComboBox.TabIndex = 6
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(12, 63)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(146, 13)
        Me.Label59.TabIndex = 1
        Me.Label59.Text = "X-Axis (Independent Variable)"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(12, 19)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(139, 13)
        Me.Label32.TabIndex = 1
        Me.Label32.Text = "Y-Axis (Dependent Variable)"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Label6)
        Me.GroupBox9.Controls.Add(Me.Label14)
        Me.GroupBox9.Controls.Add(Me.Label19)
        Me.GroupBox9.Controls.Add(Me.CorrCompareXStepNumericUpDown)
        Me.GroupBox9.Controls.Add(Me.CorrCompareMaxXNumericUpDown)
        Me.GroupBox9.Controls.Add(Me.CorrCompareMinXNumericUpDown)
        Me.GroupBox9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox9.Location = New System.Drawing.Point(6, 19)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(249, 75)
        Me.GroupBox9.TabIndex = 5
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Independent Variable (x-axis) Control"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(167, 25)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(29, 13)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "Step"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(86, 25)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(27, 13)
        Me.Label14.TabIndex = 1
        Me.Label14.Text = "Max"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(6, 25)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(24, 13)
        Me.Label19.TabIndex = 1
        Me.Label19.Text = "Min"
        '
        'CorrCompareXStepNumericUpDown
        '
        Me.CorrCompareXStepNumericUpDown.DecimalPlaces = 2
        Me.CorrCompareXStepNumericUpDown.Location = New System.Drawing.Point(170, 41)
        Me.CorrCompareXStepNumericUpDown.Maximum = New Decimal(New Integer() {1410065408, 2, 0, 0})
        Me.CorrCompareXStepNumericUpDown.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.CorrCompareXStepNumericUpDown.Name = "CorrCompareXStepNumericUpDown"
        Me.CorrCompareXStepNumericUpDown.Size = New System.Drawing.Size(73, 20)
        Me.CorrCompareXStepNumericUpDown.TabIndex = 0
        Me.CorrCompareXStepNumericUpDown.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'CorrCompareMaxXNumericUpDown
        '
        Me.CorrCompareMaxXNumericUpDown.DecimalPlaces = 2
        Me.CorrCompareMaxXNumericUpDown.Location = New System.Drawing.Point(89, 41)
        Me.CorrCompareMaxXNumericUpDown.Maximum = New Decimal(New Integer() {-1593835520, 466537709, 54210, 0})
        Me.CorrCompareMaxXNumericUpDown.Name = "CorrCompareMaxXNumericUpDown"
        Me.CorrCompareMaxXNumericUpDown.Size = New System.Drawing.Size(73, 20)
        Me.CorrCompareMaxXNumericUpDown.TabIndex = 0
        Me.CorrCompareMaxXNumericUpDown.Value = New Decimal(New Integer() {1000, 0, 0, 0})
        '
        'CorrCompareMinXNumericUpDown
        '
        Me.CorrCompareMinXNumericUpDown.DecimalPlaces = 2
        Me.CorrCompareMinXNumericUpDown.Location = New System.Drawing.Point(8, 41)
        Me.CorrCompareMinXNumericUpDown.Maximum = New Decimal(New Integer() {1410065408, 2, 0, 0})
        Me.CorrCompareMinXNumericUpDown.Minimum = New Decimal(New Integer() {-1593835520, 466537709, 54210, -2147483648})
        Me.CorrCompareMinXNumericUpDown.Name = "CorrCompareMinXNumericUpDown"
        Me.CorrCompareMinXNumericUpDown.Size = New System.Drawing.Size(73, 20)
        Me.CorrCompareMinXNumericUpDown.TabIndex = 0
        Me.CorrCompareMinXNumericUpDown.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'DatabaseConfigurationTabPage
        '
        Me.DatabaseConfigurationTabPage.Controls.Add(Me.GroupBox2)
        Me.DatabaseConfigurationTabPage.Controls.Add(Me.GroupBox1)
        Me.DatabaseConfigurationTabPage.ImageIndex = 7
        Me.DatabaseConfigurationTabPage.Location = New System.Drawing.Point(4, 23)
        Me.DatabaseConfigurationTabPage.Name = "DatabaseConfigurationTabPage"
        Me.DatabaseConfigurationTabPage.Size = New System.Drawing.Size(835, 555)
        Me.DatabaseConfigurationTabPage.TabIndex = 4
        Me.DatabaseConfigurationTabPage.Text = "Database Configuration"
        Me.DatabaseConfigurationTabPage.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ApplyDatabaseSelectionButton)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.DatabaseSourceFileComboBox)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 17)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(824, 150)
        Me.GroupBox2.TabIndex = 5
        Me.GroupBox2.TabStop = False
        '
        'ApplyDatabaseSelectionButton
        '
        Me.ApplyDatabaseSelectionButton.Location = New System.Drawing.Point(276, 46)
        Me.ApplyDatabaseSelectionButton.Name = "ApplyDatabaseSelectionButton"
        Me.ApplyDatabaseSelectionButton.Size = New System.Drawing.Size(102, 25)
        Me.ApplyDatabaseSelectionButton.TabIndex = 6
        Me.ApplyDatabaseSelectionButton.Text = "Reload"
        Me.ApplyDatabaseSelectionButton.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(28, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(92, 13)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Choose Database"
        '
        'DatabaseSourceFileComboBox
        '
        Me.DatabaseSourceFileComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DatabaseSourceFileComboBox.FormattingEnabled = True
        Me.DatabaseSourceFileComboBox.Items.AddRange(New Object() {"EVVOTIXTube.bnk.xml", "EVVOTIXMaterialProperties.v4.xml"})
        Me.DatabaseSourceFileComboBox.Location = New System.Drawing.Point(27, 50)
        Me.DatabaseSourceFileComboBox.Name = "DatabaseSourceFileComboBox"
        Me.DatabaseSourceFileComboBox.Size = New System.Drawing.Size(230, 21)
        Me.DatabaseSourceFileComboBox.TabIndex = 4
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.RemoveXMLFileButton)
        Me.GroupBox1.Controls.Add(Me.RebuildDatabaseButton)
        Me.GroupBox1.Controls.Add(Me.AddXMLFileButton)
        Me.GroupBox1.Controls.Add(Me.DatabaseConfigPathsListBox)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 167)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1053, 298)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(21, 30)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(245, 13)
        Me.Label18.TabIndex = 2
        Me.Label18.Text = "Paths to XML Files that Contain Material Properties"
        '
        'RemoveXMLFileButton
        '
        Me.RemoveXMLFileButton.Enabled = False
        Me.RemoveXMLFileButton.Location = New System.Drawing.Point(24, 185)
        Me.RemoveXMLFileButton.Name = "RemoveXMLFileButton"
        Me.RemoveXMLFileButton.Size = New System.Drawing.Size(194, 32)
        Me.RemoveXMLFileButton.TabIndex = 1
        Me.RemoveXMLFileButton.Text = "Remove Selected XML File From List"
        Me.RemoveXMLFileButton.UseVisualStyleBackColor = True
        '
        'RebuildDatabaseButton
        '
        Me.RebuildDatabaseButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RebuildDatabaseButton.Enabled = False
        Me.RebuildDatabaseButton.Location = New System.Drawing.Point(824, 46)
        Me.RebuildDatabaseButton.Name = "RebuildDatabaseButton"
        Me.RebuildDatabaseButton.Size = New System.Drawing.Size(202, 32)
        Me.RebuildDatabaseButton.TabIndex = 1
        Me.RebuildDatabaseButton.Text = "Rebuild Database with These Files"
        Me.RebuildDatabaseButton.UseVisualStyleBackColor = True
        '
        'AddXMLFileButton
        '
        Me.AddXMLFileButton.Enabled = False
        Me.AddXMLFileButton.Location = New System.Drawing.Point(24, 147)
        Me.AddXMLFileButton.Name = "AddXMLFileButton"
        Me.AddXMLFileButton.Size = New System.Drawing.Size(194, 32)
        Me.AddXMLFileButton.TabIndex = 1
        Me.AddXMLFileButton.Text = "Add XML File To List"
        Me.AddXMLFileButton.UseVisualStyleBackColor = True
        '
        'DatabaseConfigPathsListBox
        '
        Me.DatabaseConfigPathsListBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DatabaseConfigPathsListBox.FormattingEnabled = True
        Me.DatabaseConfigPathsListBox.Location = New System.Drawing.Point(24, 46)
        Me.DatabaseConfigPathsListBox.Name = "DatabaseConfigPathsListBox"
        Me.DatabaseConfigPathsListBox.Size = New System.Drawing.Size(794, 95)
        Me.DatabaseConfigPathsListBox.TabIndex = 0
        '
        'OptionsTabPage
        '
        Me.OptionsTabPage.Controls.Add(Me.RichTextBox13)
        Me.OptionsTabPage.Controls.Add(Me.MaterialNameFormatTextBox)
        Me.OptionsTabPage.Controls.Add(Me.Label21)
        Me.OptionsTabPage.ImageIndex = 6
        Me.OptionsTabPage.Location = New System.Drawing.Point(4, 23)
        Me.OptionsTabPage.Name = "OptionsTabPage"
        Me.OptionsTabPage.Size = New System.Drawing.Size(835, 555)
        Me.OptionsTabPage.TabIndex = 10
        Me.OptionsTabPage.Text = "Options"
        Me.OptionsTabPage.UseVisualStyleBackColor = True
        '
        'RichTextBox13
        '
        Me.RichTextBox13.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.RichTextBox13.Location = New System.Drawing.Point(24, 73)
        Me.RichTextBox13.Name = "RichTextBox13"
        Me.RichTextBox13.Size = New System.Drawing.Size(808, 479)
        Me.RichTextBox13.TabIndex = 3
        Me.RichTextBox13.Text = resources.GetString("RichTextBox13.Text")
        '
        'MaterialNameFormatTextBox
        '
        Me.MaterialNameFormatTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MaterialNameFormatTextBox.Location = New System.Drawing.Point(24, 47)
        Me.MaterialNameFormatTextBox.Name = "MaterialNameFormatTextBox"
        Me.MaterialNameFormatTextBox.Size = New System.Drawing.Size(808, 20)
        Me.MaterialNameFormatTextBox.TabIndex = 1
        Me.MaterialNameFormatTextBox.Text = "|{ID}| {EVVOTIX Display Name}"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(22, 26)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(110, 13)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "Format Material Name"
        '
        'TabPageImageList
        '
        Me.TabPageImageList.ImageStream = CType(resources.GetObject("TabPageImageList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.TabPageImageList.TransparentColor = System.Drawing.Color.Transparent
        Me.TabPageImageList.Images.SetKeyName(0, "periodic_table3.ico")
        Me.TabPageImageList.Images.SetKeyName(1, "magnifying_glass_sm.ico")
        Me.TabPageImageList.Images.SetKeyName(2, "compareGrah.png")
        Me.TabPageImageList.Images.SetKeyName(3, "compareGrah2.png")
        Me.TabPageImageList.Images.SetKeyName(4, "compareGraph3.gif")
        Me.TabPageImageList.Images.SetKeyName(5, "compareGraph4.ico")
        Me.TabPageImageList.Images.SetKeyName(6, "options.png")
        Me.TabPageImageList.Images.SetKeyName(7, "configuration.png")
        '
        'SaveDatabaseToolStripMenuItem
        '
        Me.SaveDatabaseToolStripMenuItem.Name = "SaveDatabaseToolStripMenuItem"
        Me.SaveDatabaseToolStripMenuItem.Size = New System.Drawing.Size(92, 20)
        Me.SaveDatabaseToolStripMenuItem.Text = "Save Database"
        '
        'SaveDatabaseToolStripMenuItem1
        '
        Me.SaveDatabaseToolStripMenuItem1.Name = "SaveDatabaseToolStripMenuItem1"
        Me.SaveDatabaseToolStripMenuItem1.Size = New System.Drawing.Size(92, 20)
        Me.SaveDatabaseToolStripMenuItem1.Text = "Save Database"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SaveDatabaseToolStripMenuItem3, Me.AddNewGroupToolStripMenuItem, Me.AddNewMaterialToolStripMenuItem, Me.EVVOTIXEditModeToolStripMenuItem, Me.TestCodeToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.ShowItemToolTips = True
        Me.MenuStrip1.Size = New System.Drawing.Size(842, 24)
        Me.MenuStrip1.TabIndex = 12
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'SaveDatabaseToolStripMenuItem3
        '
        Me.SaveDatabaseToolStripMenuItem3.Image = Global.MaterialDatabaseGUI.My.Resources.GUIImageResource.SaveIcon
        Me.SaveDatabaseToolStripMenuItem3.Name = "SaveDatabaseToolStripMenuItem3"
        Me.SaveDatabaseToolStripMenuItem3.Size = New System.Drawing.Size(59, 20)
        Me.SaveDatabaseToolStripMenuItem3.Text = "Save"
        '
        'AddNewGroupToolStripMenuItem
        '
        Me.AddNewGroupToolStripMenuItem.Image = Global.MaterialDatabaseGUI.My.Resources.GUIImageResource.plusSign
        Me.AddNewGroupToolStripMenuItem.Name = "AddNewGroupToolStripMenuItem"
        Me.AddNewGroupToolStripMenuItem.Size = New System.Drawing.Size(120, 20)
        Me.AddNewGroupToolStripMenuItem.Text = "Add New Group"
        Me.AddNewGroupToolStripMenuItem.ToolTipText = "Click to add a new material group."
        '
        'AddNewMaterialToolStripMenuItem
        '
        Me.AddNewMaterialToolStripMenuItem.Image = Global.MaterialDatabaseGUI.My.Resources.GUIImageResource.plusSign
        Me.AddNewMaterialToolStripMenuItem.Name = "AddNewMaterialToolStripMenuItem"
        Me.AddNewMaterialToolStripMenuItem.Size = New System.Drawing.Size(130, 20)
        Me.AddNewMaterialToolStripMenuItem.Text = "Add New Material"
        Me.AddNewMaterialToolStripMenuItem.ToolTipText = resources.GetString("AddNewMaterialToolStripMenuItem.ToolTipText")
        '
        'EVVOTIXEditModeToolStripMenuItem
        '
        Me.EVVOTIXEditModeToolStripMenuItem.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.EVVOTIXEditModeToolStripMenuItem.AutoToolTip = True
        Me.EVVOTIXEditModeToolStripMenuItem.CheckOnClick = True
        Me.EVVOTIXEditModeToolStripMenuItem.Image = Global.MaterialDatabaseGUI.My.Resources.GUIImageResource.Unchecked1
        Me.EVVOTIXEditModeToolStripMenuItem.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.EVVOTIXEditModeToolStripMenuItem.Name = "EVVOTIXEditModeToolStripMenuItem"
        Me.EVVOTIXEditModeToolStripMenuItem.Size = New System.Drawing.Size(153, 20)
        Me.EVVOTIXEditModeToolStripMenuItem.Text = "EVVOTIX Edit Mode is OFF"
        Me.EVVOTIXEditModeToolStripMenuItem.ToolTipText = "Click to toggle EVVOTIX Edit Mode." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "When EVVOTIX Edit mode is ON, you " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "may modify/add/remove the mater" &
    "ial " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "data shipped with Xchanger Suite"
        '
        'TestCodeToolStripMenuItem
        '
        Me.TestCodeToolStripMenuItem.Name = "TestCodeToolStripMenuItem"
        Me.TestCodeToolStripMenuItem.Size = New System.Drawing.Size(72, 20)
        Me.TestCodeToolStripMenuItem.Text = "Test Code"
        Me.TestCodeToolStripMenuItem.ToolTipText = "Click here to test a peice of code"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NumberMaterialsToolStripStatusLabel, Me.LastActionToolStripStatusLabel})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 612)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(842, 22)
        Me.StatusStrip1.TabIndex = 13
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'NumberMaterialsToolStripStatusLabel
        '
        Me.NumberMaterialsToolStripStatusLabel.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.NumberMaterialsToolStripStatusLabel.Name = "NumberMaterialsToolStripStatusLabel"
        Me.NumberMaterialsToolStripStatusLabel.Size = New System.Drawing.Size(91, 17)
        Me.NumberMaterialsToolStripStatusLabel.Text = "No data loaded."
        '
        'LastActionToolStripStatusLabel
        '
        Me.LastActionToolStripStatusLabel.BackColor = System.Drawing.SystemColors.ControlLight
        Me.LastActionToolStripStatusLabel.Name = "LastActionToolStripStatusLabel"
        Me.LastActionToolStripStatusLabel.Size = New System.Drawing.Size(90, 17)
        Me.LastActionToolStripStatusLabel.Text = "      Last Action: "
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Panel2.Controls.Add(Me.TabControl1)
        Me.Panel2.Location = New System.Drawing.Point(0, 27)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(843, 582)
        Me.Panel2.TabIndex = 14
        '
        'MaterialInfoContextMenuStrip
        '
        Me.MaterialInfoContextMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EditSelectedMaterialInformationToolStripMenuItem, Me.CreateNewMaterialFromSelectedMaterialToolStripMenuItem, Me.AddMaterialPropertyCorrelationToolStripMenuItem, Me.RemoveDeleteSelectedMaterialToolStripMenuItem})
        Me.MaterialInfoContextMenuStrip.Name = "MaterialInfoContextMenuStrip"
        Me.MaterialInfoContextMenuStrip.Size = New System.Drawing.Size(306, 92)
        '
        'EditSelectedMaterialInformationToolStripMenuItem
        '
        Me.EditSelectedMaterialInformationToolStripMenuItem.Image = Global.MaterialDatabaseGUI.My.Resources.GUIImageResource.doc_edit
        Me.EditSelectedMaterialInformationToolStripMenuItem.Name = "EditSelectedMaterialInformationToolStripMenuItem"
        Me.EditSelectedMaterialInformationToolStripMenuItem.Size = New System.Drawing.Size(305, 22)
        Me.EditSelectedMaterialInformationToolStripMenuItem.Text = "View/Edit Selected Material Information"
        '
        'CreateNewMaterialFromSelectedMaterialToolStripMenuItem
        '
        Me.CreateNewMaterialFromSelectedMaterialToolStripMenuItem.Image = Global.MaterialDatabaseGUI.My.Resources.GUIImageResource.plusSign
        Me.CreateNewMaterialFromSelectedMaterialToolStripMenuItem.Name = "CreateNewMaterialFromSelectedMaterialToolStripMenuItem"
        Me.CreateNewMaterialFromSelectedMaterialToolStripMenuItem.Size = New System.Drawing.Size(305, 22)
        Me.CreateNewMaterialFromSelectedMaterialToolStripMenuItem.Text = "Create New Material From Selected Material"
        '
        'AddMaterialPropertyCorrelationToolStripMenuItem
        '
        Me.AddMaterialPropertyCorrelationToolStripMenuItem.Image = Global.MaterialDatabaseGUI.My.Resources.GUIImageResource.plusSign
        Me.AddMaterialPropertyCorrelationToolStripMenuItem.Name = "AddMaterialPropertyCorrelationToolStripMenuItem"
        Me.AddMaterialPropertyCorrelationToolStripMenuItem.Size = New System.Drawing.Size(305, 22)
        Me.AddMaterialPropertyCorrelationToolStripMenuItem.Text = "Add Material Property Correlation"
        '
        'RemoveDeleteSelectedMaterialToolStripMenuItem
        '
        Me.RemoveDeleteSelectedMaterialToolStripMenuItem.Image = Global.MaterialDatabaseGUI.My.Resources.GUIImageResource.minus_sign
        Me.RemoveDeleteSelectedMaterialToolStripMenuItem.Name = "RemoveDeleteSelectedMaterialToolStripMenuItem"
        Me.RemoveDeleteSelectedMaterialToolStripMenuItem.Size = New System.Drawing.Size(305, 22)
        Me.RemoveDeleteSelectedMaterialToolStripMenuItem.Text = "Remove/Delete Selected Material"
        '
        'NoActionsAvailableContextMenuStrip
        '
        Me.NoActionsAvailableContextMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NoContextsensitiveActionsCurrentlyAvailableForThisItemToolStripMenuItem})
        Me.NoActionsAvailableContextMenuStrip.Name = "NoActionsAvailableContextMenuStrip"
        Me.NoActionsAvailableContextMenuStrip.Size = New System.Drawing.Size(390, 26)
        '
        'NoContextsensitiveActionsCurrentlyAvailableForThisItemToolStripMenuItem
        '
        Me.NoContextsensitiveActionsCurrentlyAvailableForThisItemToolStripMenuItem.Image = Global.MaterialDatabaseGUI.My.Resources.GUIImageResource.DoNot_Icon
        Me.NoContextsensitiveActionsCurrentlyAvailableForThisItemToolStripMenuItem.Name = "NoContextsensitiveActionsCurrentlyAvailableForThisItemToolStripMenuItem"
        Me.NoContextsensitiveActionsCurrentlyAvailableForThisItemToolStripMenuItem.Size = New System.Drawing.Size(389, 22)
        Me.NoContextsensitiveActionsCurrentlyAvailableForThisItemToolStripMenuItem.Text = "No context-sensitive actions currently available for this item"
        '
        'CorrelationInfoContextMenuStrip
        '
        Me.CorrelationInfoContextMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EditSelectedCorrelationToolStripMenuItem, Me.RemoveSelectedCorrelationToolStripMenuItem})
        Me.CorrelationInfoContextMenuStrip.Name = "MaterialInfoContextMenuStrip"
        Me.CorrelationInfoContextMenuStrip.Size = New System.Drawing.Size(234, 48)
        '
        'EditSelectedCorrelationToolStripMenuItem
        '
        Me.EditSelectedCorrelationToolStripMenuItem.Image = Global.MaterialDatabaseGUI.My.Resources.GUIImageResource.doc_edit
        Me.EditSelectedCorrelationToolStripMenuItem.Name = "EditSelectedCorrelationToolStripMenuItem"
        Me.EditSelectedCorrelationToolStripMenuItem.Size = New System.Drawing.Size(233, 22)
        Me.EditSelectedCorrelationToolStripMenuItem.Text = "View/Edit Selected Correlation"
        '
        'RemoveSelectedCorrelationToolStripMenuItem
        '
        Me.RemoveSelectedCorrelationToolStripMenuItem.Image = Global.MaterialDatabaseGUI.My.Resources.GUIImageResource.minus_sign
        Me.RemoveSelectedCorrelationToolStripMenuItem.Name = "RemoveSelectedCorrelationToolStripMenuItem"
        Me.RemoveSelectedCorrelationToolStripMenuItem.Size = New System.Drawing.Size(233, 22)
        Me.RemoveSelectedCorrelationToolStripMenuItem.Text = "Remove Selected Correlation"
        '
        'GroupInfoContextMenuStrip
        '
        Me.GroupInfoContextMenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RemoveGroupToolStripMenuItem})
        Me.GroupInfoContextMenuStrip.Name = "MaterialInfoContextMenuStrip"
        Me.GroupInfoContextMenuStrip.Size = New System.Drawing.Size(201, 26)
        '
        'RemoveGroupToolStripMenuItem
        '
        Me.RemoveGroupToolStripMenuItem.Image = Global.MaterialDatabaseGUI.My.Resources.GUIImageResource.minus_sign
        Me.RemoveGroupToolStripMenuItem.Name = "RemoveGroupToolStripMenuItem"
        Me.RemoveGroupToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.RemoveGroupToolStripMenuItem.Text = "Remove Selected Group"
        Me.RemoveGroupToolStripMenuItem.ToolTipText = "Remove Selected Group"
        '
        'OnOrOffImageList
        '
        Me.OnOrOffImageList.ImageStream = CType(resources.GetObject("OnOrOffImageList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.OnOrOffImageList.TransparentColor = System.Drawing.Color.Transparent
        Me.OnOrOffImageList.Images.SetKeyName(0, "Unchecked.png")
        Me.OnOrOffImageList.Images.SetKeyName(1, "Checked.png")
        '
        'SaveDatabaseToolStripMenuItem2
        '
        Me.SaveDatabaseToolStripMenuItem2.Image = CType(resources.GetObject("SaveDatabaseToolStripMenuItem2.Image"), System.Drawing.Image)
        Me.SaveDatabaseToolStripMenuItem2.Name = "SaveDatabaseToolStripMenuItem2"
        Me.SaveDatabaseToolStripMenuItem2.Size = New System.Drawing.Size(108, 20)
        Me.SaveDatabaseToolStripMenuItem2.Text = "Save Database"
        '
        'MaterialPropertiesExplorerForm
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackColor = System.Drawing.SystemColors.ControlDark
        Me.ClientSize = New System.Drawing.Size(842, 634)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.Panel2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "MaterialPropertiesExplorerForm"
        Me.Text = "EVVOTIX Material Property Explorer"
        Me.Panel1.ResumeLayout(False)
        Me.SplitContainer7.Panel1.ResumeLayout(False)
        Me.SplitContainer7.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer7.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.CorrelationInfoTabControl.ResumeLayout(False)
        Me.CorrDescriptionTabPage.ResumeLayout(False)
        Me.CorrDescriptionTabPage.PerformLayout()
        Me.CorrGraphTabPage.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        CType(Me.CorrGraphChart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.ExploreTabPage.ResumeLayout(False)
        Me.SplitContainer8.Panel1.ResumeLayout(False)
        Me.SplitContainer8.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer8.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.CorrelationCompareTabPage.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.SplitContainer6.Panel1.ResumeLayout(False)
        Me.SplitContainer6.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer6.ResumeLayout(False)
        Me.CorrCompCorrelationInfoTabControl.ResumeLayout(False)
        Me.CorrelationInfoTabPage.ResumeLayout(False)
        Me.CorrelationInfoTabPage.PerformLayout()
        Me.CorrelationCompareGraphTabControl.ResumeLayout(False)
        Me.CorrelationCompareGraphTabPage.ResumeLayout(False)
        CType(Me.CorrelationCompareChart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CorrelationCompareGridTabPage.ResumeLayout(False)
        CType(Me.CorrelationCompareGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CorrelationCompareOptionsTabPage.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        CType(Me.CorrCompareXStepNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CorrCompareMaxXNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CorrCompareMinXNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DatabaseConfigurationTabPage.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.OptionsTabPage.ResumeLayout(False)
        Me.OptionsTabPage.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.MaterialInfoContextMenuStrip.ResumeLayout(False)
        Me.NoActionsAvailableContextMenuStrip.ResumeLayout(False)
        Me.CorrelationInfoContextMenuStrip.ResumeLayout(False)
        Me.GroupInfoContextMenuStrip.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
