<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class EditCorrelationInfoForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.NotesGridView = New System.Windows.Forms.DataGridView()
        Me.NotesColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SourcesGridView = New System.Windows.Forms.DataGridView()
        Me.SourceColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FunctionalFormDisplayLabel = New System.Windows.Forms.Label()
        Me.CorrelationFunctionalFormComboBox = New System.Windows.Forms.ComboBox()
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.IndependentVariableUnitsComboBox = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.IndependentVariableUOMComboBox = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.IndependentVariableNameTextBox = New System.Windows.Forms.TextBox()
        Me.IndpendentVariableHighValueNumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.IndpendentVariableLowValueNumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.PropertyTableGroupBox = New System.Windows.Forms.GroupBox()
        Me.CorrelationPropertyTableDataGridView = New System.Windows.Forms.DataGridView()
        Me.IndependentVariableColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PropertyValueColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TableInterpolationMethodComboBox = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CorrelationDataGroupBox = New System.Windows.Forms.GroupBox()
        Me.CorrelationDataGridView = New System.Windows.Forms.DataGridView()
        Me.ConstantOrderColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ConstantValueColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ConstantsUnitsColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.DependentVariableUnitsComboBox = New System.Windows.Forms.ComboBox()
        Me.DependentVariableUOMComboBox = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.DependentVariableNameTextBox = New System.Windows.Forms.TextBox()
        Me.DependentVariableHighValueNumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.DependentVariableLowValueNumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.ApplyModificationsButton = New System.Windows.Forms.Button()
        Me.NumberOfLinkedMaterialsLabel = New System.Windows.Forms.Label()
        Me.EditMaterialCorrelationLinksButton = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.GroupBox2.SuspendLayout()
        CType(Me.NotesGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SourcesGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.IndpendentVariableHighValueNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IndpendentVariableLowValueNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PropertyTableGroupBox.SuspendLayout()
        CType(Me.CorrelationPropertyTableDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CorrelationDataGroupBox.SuspendLayout()
        CType(Me.CorrelationDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.DependentVariableHighValueNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DependentVariableLowValueNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.NotesGridView)
        Me.GroupBox2.Controls.Add(Me.SourcesGridView)
        Me.GroupBox2.Location = New System.Drawing.Point(0, 3)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(725, 116)
        Me.GroupBox2.TabIndex = 9
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Correlation Data Information"
        '
        'NotesGridView
        '
        Me.NotesGridView.AllowUserToOrderColumns = True
        Me.NotesGridView.AllowUserToResizeColumns = False
        Me.NotesGridView.AllowUserToResizeRows = False
        Me.NotesGridView.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NotesGridView.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.NotesGridView.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.NotesGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.NotesGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.NotesColumn})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.NotesGridView.DefaultCellStyle = DataGridViewCellStyle2
        Me.NotesGridView.Location = New System.Drawing.Point(254, 28)
        Me.NotesGridView.Name = "NotesGridView"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.NotesGridView.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.NotesGridView.RowHeadersWidth = 10
        Me.NotesGridView.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.NotesGridView.Size = New System.Drawing.Size(465, 80)
        Me.NotesGridView.TabIndex = 4
        '
        'NotesColumn
        '
        Me.NotesColumn.HeaderText = "Notes"
        Me.NotesColumn.Name = "NotesColumn"
        '
        'SourcesGridView
        '
        Me.SourcesGridView.AllowUserToOrderColumns = True
        Me.SourcesGridView.AllowUserToResizeColumns = False
        Me.SourcesGridView.AllowUserToResizeRows = False
        Me.SourcesGridView.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.SourcesGridView.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.SourcesGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.SourcesGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SourceColumn})
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.SourcesGridView.DefaultCellStyle = DataGridViewCellStyle5
        Me.SourcesGridView.Location = New System.Drawing.Point(6, 28)
        Me.SourcesGridView.Name = "SourcesGridView"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.SourcesGridView.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.SourcesGridView.RowHeadersWidth = 10
        Me.SourcesGridView.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.SourcesGridView.Size = New System.Drawing.Size(242, 80)
        Me.SourcesGridView.TabIndex = 4
        '
        'SourceColumn
        '
        Me.SourceColumn.HeaderText = "Sources"
        Me.SourceColumn.Name = "SourceColumn"
        '
        'FunctionalFormDisplayLabel
        '
        Me.FunctionalFormDisplayLabel.AutoSize = True
        Me.FunctionalFormDisplayLabel.Location = New System.Drawing.Point(169, 37)
        Me.FunctionalFormDisplayLabel.Name = "FunctionalFormDisplayLabel"
        Me.FunctionalFormDisplayLabel.Size = New System.Drawing.Size(189, 13)
        Me.FunctionalFormDisplayLabel.TabIndex = 12
        Me.FunctionalFormDisplayLabel.Text = "f(x) = a0 + a1*x + a2*x^2 + ... + an*x^n"
        '
        'CorrelationFunctionalFormComboBox
        '
        Me.CorrelationFunctionalFormComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CorrelationFunctionalFormComboBox.FormattingEnabled = True
        Me.CorrelationFunctionalFormComboBox.Location = New System.Drawing.Point(16, 34)
        Me.CorrelationFunctionalFormComboBox.Name = "CorrelationFunctionalFormComboBox"
        Me.CorrelationFunctionalFormComboBox.Size = New System.Drawing.Size(145, 21)
        Me.CorrelationFunctionalFormComboBox.TabIndex = 10
        '
        'Chart1
        '
        Me.Chart1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Chart1.BorderlineColor = System.Drawing.Color.Black
        Me.Chart1.BorderlineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.Solid
        ChartArea1.AxisY.IsStartedFromZero = False
        ChartArea1.Name = "ChartArea1"
        Me.Chart1.ChartAreas.Add(ChartArea1)
        Legend1.Name = "Legend1"
        Me.Chart1.Legends.Add(Legend1)
        Me.Chart1.Location = New System.Drawing.Point(318, 12)
        Me.Chart1.Name = "Chart1"
        Series1.ChartArea = "ChartArea1"
        Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Spline
        Series1.Legend = "Legend1"
        Series1.Name = "Series1"
        Me.Chart1.Series.Add(Series1)
        Me.Chart1.Size = New System.Drawing.Size(413, 244)
        Me.Chart1.TabIndex = 15
        Me.Chart1.Text = "Chart1"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.IndependentVariableUnitsComboBox)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.IndependentVariableUOMComboBox)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.IndependentVariableNameTextBox)
        Me.GroupBox1.Controls.Add(Me.IndpendentVariableHighValueNumericUpDown)
        Me.GroupBox1.Controls.Add(Me.IndpendentVariableLowValueNumericUpDown)
        Me.GroupBox1.Location = New System.Drawing.Point(324, 125)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(404, 144)
        Me.GroupBox1.TabIndex = 13
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Independent Variable"
        '
        'IndependentVariableUnitsComboBox
        '
        Me.IndependentVariableUnitsComboBox.FormattingEnabled = True
        Me.IndependentVariableUnitsComboBox.Location = New System.Drawing.Point(151, 73)
        Me.IndependentVariableUnitsComboBox.Name = "IndependentVariableUnitsComboBox"
        Me.IndependentVariableUnitsComboBox.Size = New System.Drawing.Size(158, 21)
        Me.IndependentVariableUnitsComboBox.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 97)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(57, 13)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Low Value"
        '
        'IndependentVariableUOMComboBox
        '
        Me.IndependentVariableUOMComboBox.FormattingEnabled = True
        Me.IndependentVariableUOMComboBox.Location = New System.Drawing.Point(9, 73)
        Me.IndependentVariableUOMComboBox.Name = "IndependentVariableUOMComboBox"
        Me.IndependentVariableUOMComboBox.Size = New System.Drawing.Size(136, 21)
        Me.IndependentVariableUOMComboBox.TabIndex = 6
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(148, 97)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(59, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "High Value"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(6, 57)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(115, 13)
        Me.Label12.TabIndex = 5
        Me.Label12.Text = "Physical Quantity Type"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(148, 57)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(31, 13)
        Me.Label11.TabIndex = 5
        Me.Label11.Text = "Units"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 19)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(35, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Name"
        '
        'IndependentVariableNameTextBox
        '
        Me.IndependentVariableNameTextBox.Location = New System.Drawing.Point(9, 35)
        Me.IndependentVariableNameTextBox.Name = "IndependentVariableNameTextBox"
        Me.IndependentVariableNameTextBox.Size = New System.Drawing.Size(300, 20)
        Me.IndependentVariableNameTextBox.TabIndex = 3
        '
        'IndpendentVariableHighValueNumericUpDown
        '
        Me.IndpendentVariableHighValueNumericUpDown.Location = New System.Drawing.Point(151, 113)
        Me.IndpendentVariableHighValueNumericUpDown.Maximum = New Decimal(New Integer() {-1593835520, 466537709, 54210, 0})
        Me.IndpendentVariableHighValueNumericUpDown.Minimum = New Decimal(New Integer() {-1593835520, 466537709, 54210, -2147483648})
        Me.IndpendentVariableHighValueNumericUpDown.Name = "IndpendentVariableHighValueNumericUpDown"
        Me.IndpendentVariableHighValueNumericUpDown.Size = New System.Drawing.Size(158, 20)
        Me.IndpendentVariableHighValueNumericUpDown.TabIndex = 2
        '
        'IndpendentVariableLowValueNumericUpDown
        '
        Me.IndpendentVariableLowValueNumericUpDown.Location = New System.Drawing.Point(9, 113)
        Me.IndpendentVariableLowValueNumericUpDown.Maximum = New Decimal(New Integer() {-1593835520, 466537709, 54210, 0})
        Me.IndpendentVariableLowValueNumericUpDown.Minimum = New Decimal(New Integer() {-1593835520, 466537709, 54210, -2147483648})
        Me.IndpendentVariableLowValueNumericUpDown.Name = "IndpendentVariableLowValueNumericUpDown"
        Me.IndpendentVariableLowValueNumericUpDown.Size = New System.Drawing.Size(136, 20)
        Me.IndpendentVariableLowValueNumericUpDown.TabIndex = 2
        '
        'PropertyTableGroupBox
        '
        Me.PropertyTableGroupBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PropertyTableGroupBox.Controls.Add(Me.CorrelationPropertyTableDataGridView)
        Me.PropertyTableGroupBox.Controls.Add(Me.TableInterpolationMethodComboBox)
        Me.PropertyTableGroupBox.Controls.Add(Me.Label1)
        Me.PropertyTableGroupBox.Location = New System.Drawing.Point(4, 12)
        Me.PropertyTableGroupBox.Name = "PropertyTableGroupBox"
        Me.PropertyTableGroupBox.Size = New System.Drawing.Size(315, 227)
        Me.PropertyTableGroupBox.TabIndex = 14
        Me.PropertyTableGroupBox.TabStop = False
        Me.PropertyTableGroupBox.Text = "Correlation Property Table"
        '
        'CorrelationPropertyTableDataGridView
        '
        Me.CorrelationPropertyTableDataGridView.AllowDrop = True
        Me.CorrelationPropertyTableDataGridView.AllowUserToResizeColumns = False
        Me.CorrelationPropertyTableDataGridView.AllowUserToResizeRows = False
        Me.CorrelationPropertyTableDataGridView.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CorrelationPropertyTableDataGridView.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CorrelationPropertyTableDataGridView.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.CorrelationPropertyTableDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.CorrelationPropertyTableDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.IndependentVariableColumn, Me.PropertyValueColumn})
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CorrelationPropertyTableDataGridView.DefaultCellStyle = DataGridViewCellStyle8
        Me.CorrelationPropertyTableDataGridView.Location = New System.Drawing.Point(6, 48)
        Me.CorrelationPropertyTableDataGridView.Name = "CorrelationPropertyTableDataGridView"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CorrelationPropertyTableDataGridView.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.CorrelationPropertyTableDataGridView.RowHeadersWidth = 10
        Me.CorrelationPropertyTableDataGridView.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.CorrelationPropertyTableDataGridView.Size = New System.Drawing.Size(299, 196)
        Me.CorrelationPropertyTableDataGridView.TabIndex = 4
        '
        'IndependentVariableColumn
        '
        Me.IndependentVariableColumn.FillWeight = 50.0!
        Me.IndependentVariableColumn.HeaderText = "Ind. Variable"
        Me.IndependentVariableColumn.Name = "IndependentVariableColumn"
        '
        'PropertyValueColumn
        '
        Me.PropertyValueColumn.FillWeight = 50.0!
        Me.PropertyValueColumn.HeaderText = "Prop. Value"
        Me.PropertyValueColumn.Name = "PropertyValueColumn"
        '
        'TableInterpolationMethodComboBox
        '
        Me.TableInterpolationMethodComboBox.FormattingEnabled = True
        Me.TableInterpolationMethodComboBox.Location = New System.Drawing.Point(155, 21)
        Me.TableInterpolationMethodComboBox.Name = "TableInterpolationMethodComboBox"
        Me.TableInterpolationMethodComboBox.Size = New System.Drawing.Size(152, 21)
        Me.TableInterpolationMethodComboBox.TabIndex = 6
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(11, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(134, 13)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Table Interpolation Method"
        '
        'CorrelationDataGroupBox
        '
        Me.CorrelationDataGroupBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CorrelationDataGroupBox.Controls.Add(Me.CorrelationDataGridView)
        Me.CorrelationDataGroupBox.Location = New System.Drawing.Point(4, 11)
        Me.CorrelationDataGroupBox.Name = "CorrelationDataGroupBox"
        Me.CorrelationDataGroupBox.Size = New System.Drawing.Size(315, 245)
        Me.CorrelationDataGroupBox.TabIndex = 17
        Me.CorrelationDataGroupBox.TabStop = False
        Me.CorrelationDataGroupBox.Text = "Correlation Constants"
        '
        'CorrelationDataGridView
        '
        Me.CorrelationDataGridView.AllowUserToResizeColumns = False
        Me.CorrelationDataGridView.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CorrelationDataGridView.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CorrelationDataGridView.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.CorrelationDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.CorrelationDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ConstantOrderColumn, Me.ConstantValueColumn, Me.ConstantsUnitsColumn})
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.CorrelationDataGridView.DefaultCellStyle = DataGridViewCellStyle11
        Me.CorrelationDataGridView.Location = New System.Drawing.Point(9, 18)
        Me.CorrelationDataGridView.Name = "CorrelationDataGridView"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CorrelationDataGridView.RowHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.CorrelationDataGridView.RowHeadersWidth = 10
        Me.CorrelationDataGridView.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.CorrelationDataGridView.Size = New System.Drawing.Size(300, 227)
        Me.CorrelationDataGridView.TabIndex = 4
        '
        'ConstantOrderColumn
        '
        Me.ConstantOrderColumn.FillWeight = 25.0!
        Me.ConstantOrderColumn.HeaderText = "Subscript Label"
        Me.ConstantOrderColumn.Name = "ConstantOrderColumn"
        '
        'ConstantValueColumn
        '
        Me.ConstantValueColumn.FillWeight = 37.5!
        Me.ConstantValueColumn.HeaderText = "Constant Value"
        Me.ConstantValueColumn.Name = "ConstantValueColumn"
        '
        'ConstantsUnitsColumn
        '
        Me.ConstantsUnitsColumn.FillWeight = 37.5!
        Me.ConstantsUnitsColumn.HeaderText = "Units"
        Me.ConstantsUnitsColumn.Name = "ConstantsUnitsColumn"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.DependentVariableUnitsComboBox)
        Me.GroupBox3.Controls.Add(Me.DependentVariableUOMComboBox)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.DependentVariableNameTextBox)
        Me.GroupBox3.Controls.Add(Me.DependentVariableHighValueNumericUpDown)
        Me.GroupBox3.Controls.Add(Me.DependentVariableLowValueNumericUpDown)
        Me.GroupBox3.Location = New System.Drawing.Point(4, 125)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(315, 140)
        Me.GroupBox3.TabIndex = 16
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Dependent Variable"
        '
        'DependentVariableUnitsComboBox
        '
        Me.DependentVariableUnitsComboBox.FormattingEnabled = True
        Me.DependentVariableUnitsComboBox.Location = New System.Drawing.Point(155, 74)
        Me.DependentVariableUnitsComboBox.Name = "DependentVariableUnitsComboBox"
        Me.DependentVariableUnitsComboBox.Size = New System.Drawing.Size(153, 21)
        Me.DependentVariableUnitsComboBox.TabIndex = 7
        '
        'DependentVariableUOMComboBox
        '
        Me.DependentVariableUOMComboBox.FormattingEnabled = True
        Me.DependentVariableUOMComboBox.Location = New System.Drawing.Point(9, 74)
        Me.DependentVariableUOMComboBox.Name = "DependentVariableUOMComboBox"
        Me.DependentVariableUOMComboBox.Size = New System.Drawing.Size(136, 21)
        Me.DependentVariableUOMComboBox.TabIndex = 6
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(6, 97)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(57, 13)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Low Value"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(148, 97)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(59, 13)
        Me.Label7.TabIndex = 5
        Me.Label7.Text = "High Value"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(6, 58)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(115, 13)
        Me.Label10.TabIndex = 5
        Me.Label10.Text = "Physical Quantity Type"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(152, 58)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(31, 13)
        Me.Label8.TabIndex = 5
        Me.Label8.Text = "Units"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(6, 19)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(35, 13)
        Me.Label9.TabIndex = 5
        Me.Label9.Text = "Name"
        '
        'DependentVariableNameTextBox
        '
        Me.DependentVariableNameTextBox.Location = New System.Drawing.Point(9, 35)
        Me.DependentVariableNameTextBox.Name = "DependentVariableNameTextBox"
        Me.DependentVariableNameTextBox.Size = New System.Drawing.Size(300, 20)
        Me.DependentVariableNameTextBox.TabIndex = 3
        '
        'DependentVariableHighValueNumericUpDown
        '
        Me.DependentVariableHighValueNumericUpDown.Location = New System.Drawing.Point(151, 113)
        Me.DependentVariableHighValueNumericUpDown.Maximum = New Decimal(New Integer() {-1593835520, 466537709, 54210, 0})
        Me.DependentVariableHighValueNumericUpDown.Minimum = New Decimal(New Integer() {-1593835520, 466537709, 54210, -2147483648})
        Me.DependentVariableHighValueNumericUpDown.Name = "DependentVariableHighValueNumericUpDown"
        Me.DependentVariableHighValueNumericUpDown.Size = New System.Drawing.Size(158, 20)
        Me.DependentVariableHighValueNumericUpDown.TabIndex = 2
        '
        'DependentVariableLowValueNumericUpDown
        '
        Me.DependentVariableLowValueNumericUpDown.Location = New System.Drawing.Point(9, 113)
        Me.DependentVariableLowValueNumericUpDown.Maximum = New Decimal(New Integer() {-1593835520, 466537709, 54210, 0})
        Me.DependentVariableLowValueNumericUpDown.Minimum = New Decimal(New Integer() {-1593835520, 466537709, 54210, -2147483648})
        Me.DependentVariableLowValueNumericUpDown.Name = "DependentVariableLowValueNumericUpDown"
        Me.DependentVariableLowValueNumericUpDown.Size = New System.Drawing.Size(136, 20)
        Me.DependentVariableLowValueNumericUpDown.TabIndex = 2
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.Text = "NotifyIcon1"
        Me.NotifyIcon1.Visible = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.FunctionalFormDisplayLabel)
        Me.GroupBox4.Controls.Add(Me.CorrelationFunctionalFormComboBox)
        Me.GroupBox4.Location = New System.Drawing.Point(12, 25)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(488, 75)
        Me.GroupBox4.TabIndex = 18
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Correlation Functional Form"
        '
        'ApplyModificationsButton
        '
        Me.ApplyModificationsButton.Location = New System.Drawing.Point(605, 12)
        Me.ApplyModificationsButton.Name = "ApplyModificationsButton"
        Me.ApplyModificationsButton.Size = New System.Drawing.Size(134, 34)
        Me.ApplyModificationsButton.TabIndex = 20
        Me.ApplyModificationsButton.Text = "Apply Modifications"
        Me.ApplyModificationsButton.UseVisualStyleBackColor = True
        '
        'NumberOfLinkedMaterialsLabel
        '
        Me.NumberOfLinkedMaterialsLabel.Location = New System.Drawing.Point(506, 54)
        Me.NumberOfLinkedMaterialsLabel.Name = "NumberOfLinkedMaterialsLabel"
        Me.NumberOfLinkedMaterialsLabel.Size = New System.Drawing.Size(233, 16)
        Me.NumberOfLinkedMaterialsLabel.TabIndex = 21
        Me.NumberOfLinkedMaterialsLabel.Text = "This correlation is linked to X materials."
        Me.NumberOfLinkedMaterialsLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'EditMaterialCorrelationLinksButton
        '
        Me.EditMaterialCorrelationLinksButton.Location = New System.Drawing.Point(509, 73)
        Me.EditMaterialCorrelationLinksButton.Name = "EditMaterialCorrelationLinksButton"
        Me.EditMaterialCorrelationLinksButton.Size = New System.Drawing.Size(230, 27)
        Me.EditMaterialCorrelationLinksButton.TabIndex = 20
        Me.EditMaterialCorrelationLinksButton.Text = "Edit Linked Materials"
        Me.EditMaterialCorrelationLinksButton.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Controls.Add(Me.GroupBox3)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(744, 289)
        Me.Panel1.TabIndex = 22
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.Controls.Add(Me.Chart1)
        Me.Panel2.Controls.Add(Me.CorrelationDataGroupBox)
        Me.Panel2.Controls.Add(Me.PropertyTableGroupBox)
        Me.Panel2.Location = New System.Drawing.Point(0, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(747, 259)
        Me.Panel2.TabIndex = 23
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.Location = New System.Drawing.Point(12, 102)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.Panel1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.Panel2)
        Me.SplitContainer1.Size = New System.Drawing.Size(752, 542)
        Me.SplitContainer1.SplitterDistance = 271
        Me.SplitContainer1.TabIndex = 24
        '
        'EditCorrelationInfoForm
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.ClientSize = New System.Drawing.Size(769, 644)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.NumberOfLinkedMaterialsLabel)
        Me.Controls.Add(Me.EditMaterialCorrelationLinksButton)
        Me.Controls.Add(Me.ApplyModificationsButton)
        Me.Controls.Add(Me.GroupBox4)
        Me.Name = "EditCorrelationInfoForm"
        Me.Text = "EditCorrelationInfoForm"
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.NotesGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SourcesGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.IndpendentVariableHighValueNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IndpendentVariableLowValueNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PropertyTableGroupBox.ResumeLayout(False)
        Me.PropertyTableGroupBox.PerformLayout()
        CType(Me.CorrelationPropertyTableDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CorrelationDataGroupBox.ResumeLayout(False)
        CType(Me.CorrelationDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.DependentVariableHighValueNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DependentVariableLowValueNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents NotesGridView As DataGridView
    Friend WithEvents NotesColumn As DataGridViewTextBoxColumn
    Friend WithEvents SourcesGridView As DataGridView
    Friend WithEvents SourceColumn As DataGridViewTextBoxColumn
    Friend WithEvents FunctionalFormDisplayLabel As Label
    Friend WithEvents CorrelationFunctionalFormComboBox As ComboBox
    Friend WithEvents Chart1 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents IndependentVariableNameTextBox As TextBox
    Friend WithEvents IndpendentVariableHighValueNumericUpDown As NumericUpDown
    Friend WithEvents IndpendentVariableLowValueNumericUpDown As NumericUpDown
    Friend WithEvents PropertyTableGroupBox As GroupBox
    Friend WithEvents CorrelationPropertyTableDataGridView As DataGridView
    Friend WithEvents IndependentVariableColumn As DataGridViewTextBoxColumn
    Friend WithEvents PropertyValueColumn As DataGridViewTextBoxColumn
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents DependentVariableNameTextBox As TextBox
    Friend WithEvents DependentVariableHighValueNumericUpDown As NumericUpDown
    Friend WithEvents DependentVariableLowValueNumericUpDown As NumericUpDown
    Friend WithEvents CorrelationDataGroupBox As GroupBox
    Friend WithEvents CorrelationDataGridView As DataGridView
    Friend WithEvents ConstantOrderColumn As DataGridViewTextBoxColumn
    Friend WithEvents ConstantValueColumn As DataGridViewTextBoxColumn
    Friend WithEvents ConstantsUnitsColumn As DataGridViewTextBoxColumn
    Friend WithEvents NotifyIcon1 As NotifyIcon
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents ApplyModificationsButton As Button
    Friend WithEvents NumberOfLinkedMaterialsLabel As Label
    Friend WithEvents EditMaterialCorrelationLinksButton As Button
    Friend WithEvents TableInterpolationMethodComboBox As ComboBox
    Friend WithEvents Label1 As Label
    Friend WithEvents IndependentVariableUnitsComboBox As ComboBox
    Friend WithEvents IndependentVariableUOMComboBox As ComboBox
    Friend WithEvents Label12 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents DependentVariableUnitsComboBox As ComboBox
    Friend WithEvents DependentVariableUOMComboBox As ComboBox
    Friend WithEvents Label10 As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents SplitContainer1 As SplitContainer
End Class
