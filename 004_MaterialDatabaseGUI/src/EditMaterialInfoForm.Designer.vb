<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditMaterialInfoForm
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.MaterialIDLabel = New System.Windows.Forms.Label()
        Me.CodeTextBox = New System.Windows.Forms.TextBox()
        Me.GradeTextBox = New System.Windows.Forms.TextBox()
        Me.ClassTextBox = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TemperTextBox = New System.Windows.Forms.TextBox()
        Me.TypeTextBox = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.NamesGridView = New System.Windows.Forms.DataGridView()
        Me.NamesColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.NomCompTextBox = New System.Windows.Forms.TextBox()
        Me.FormComboBox = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.StrengthTableTextBox = New System.Windows.Forms.TextBox()
        Me.MaxDimNumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.MinDimNumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.ApplyModificationsButton = New System.Windows.Forms.Button()
        Me.MaterialGroupsGridView = New System.Windows.Forms.DataGridView()
        Me.MaterialGroupComboBoxColumn = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ExternalPressureTableComboBox = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DesignationInfoGridView = New System.Windows.Forms.DataGridView()
        Me.DesignationIDColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DesignationCountryColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DesignationTypeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DesignationNumberColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DesignationNomCompColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NomCompAddButtonColumn = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.AddNewDesignationButton = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        CType(Me.NamesGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MaxDimNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MinDimNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MaterialGroupsGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DesignationInfoGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.SuspendLayout()
        '
        'MaterialIDLabel
        '
        Me.MaterialIDLabel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.MaterialIDLabel.AutoSize = True
        Me.MaterialIDLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MaterialIDLabel.Location = New System.Drawing.Point(38, 4)
        Me.MaterialIDLabel.Name = "MaterialIDLabel"
        Me.MaterialIDLabel.Size = New System.Drawing.Size(146, 20)
        Me.MaterialIDLabel.TabIndex = 0
        Me.MaterialIDLabel.Text = "Material ID Label"
        '
        'CodeTextBox
        '
        Me.CodeTextBox.Location = New System.Drawing.Point(6, 72)
        Me.CodeTextBox.Name = "CodeTextBox"
        Me.CodeTextBox.Size = New System.Drawing.Size(149, 20)
        Me.CodeTextBox.TabIndex = 1
        '
        'GradeTextBox
        '
        Me.GradeTextBox.Location = New System.Drawing.Point(6, 151)
        Me.GradeTextBox.Name = "GradeTextBox"
        Me.GradeTextBox.Size = New System.Drawing.Size(149, 20)
        Me.GradeTextBox.TabIndex = 1
        '
        'ClassTextBox
        '
        Me.ClassTextBox.Location = New System.Drawing.Point(6, 190)
        Me.ClassTextBox.Name = "ClassTextBox"
        Me.ClassTextBox.Size = New System.Drawing.Size(149, 20)
        Me.ClassTextBox.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(3, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(96, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Code Specification"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(3, 95)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(70, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Product Form"
        '
        'TemperTextBox
        '
        Me.TemperTextBox.Location = New System.Drawing.Point(178, 31)
        Me.TemperTextBox.Name = "TemperTextBox"
        Me.TemperTextBox.Size = New System.Drawing.Size(149, 20)
        Me.TemperTextBox.TabIndex = 1
        '
        'TypeTextBox
        '
        Me.TypeTextBox.Location = New System.Drawing.Point(178, 72)
        Me.TypeTextBox.Name = "TypeTextBox"
        Me.TypeTextBox.Size = New System.Drawing.Size(149, 20)
        Me.TypeTextBox.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 135)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(36, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Grade"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(6, 174)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(32, 13)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Class"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(175, 15)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(43, 13)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Temper"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(175, 56)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(31, 13)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Type"
        '
        'NamesGridView
        '
        Me.NamesGridView.AllowUserToOrderColumns = True
        Me.NamesGridView.AllowUserToResizeColumns = False
        Me.NamesGridView.AllowUserToResizeRows = False
        Me.NamesGridView.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.NamesGridView.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.NamesGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.NamesGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.NamesColumn})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.NamesGridView.DefaultCellStyle = DataGridViewCellStyle2
        Me.NamesGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NamesGridView.Location = New System.Drawing.Point(0, 0)
        Me.NamesGridView.Name = "NamesGridView"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.NamesGridView.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.NamesGridView.RowHeadersWidth = 10
        Me.NamesGridView.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.NamesGridView.Size = New System.Drawing.Size(204, 131)
        Me.NamesGridView.TabIndex = 15
        '
        'NamesColumn
        '
        Me.NamesColumn.HeaderText = "List of Common Names"
        Me.NamesColumn.Name = "NamesColumn"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(3, 15)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(105, 13)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Nominal Composition"
        '
        'NomCompTextBox
        '
        Me.NomCompTextBox.Location = New System.Drawing.Point(6, 31)
        Me.NomCompTextBox.Name = "NomCompTextBox"
        Me.NomCompTextBox.Size = New System.Drawing.Size(149, 20)
        Me.NomCompTextBox.TabIndex = 1
        '
        'FormComboBox
        '
        Me.FormComboBox.FormattingEnabled = True
        Me.FormComboBox.Location = New System.Drawing.Point(6, 111)
        Me.FormComboBox.Name = "FormComboBox"
        Me.FormComboBox.Size = New System.Drawing.Size(149, 21)
        Me.FormComboBox.TabIndex = 16
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(175, 174)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(77, 13)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Strength Table"
        '
        'StrengthTableTextBox
        '
        Me.StrengthTableTextBox.Location = New System.Drawing.Point(178, 190)
        Me.StrengthTableTextBox.Name = "StrengthTableTextBox"
        Me.StrengthTableTextBox.Size = New System.Drawing.Size(149, 20)
        Me.StrengthTableTextBox.TabIndex = 1
        '
        'MaxDimNumericUpDown
        '
        Me.MaxDimNumericUpDown.Location = New System.Drawing.Point(178, 112)
        Me.MaxDimNumericUpDown.Maximum = New Decimal(New Integer() {-1593835520, 466537709, 54210, 0})
        Me.MaxDimNumericUpDown.Minimum = New Decimal(New Integer() {-1593835520, 466537709, 54210, -2147483648})
        Me.MaxDimNumericUpDown.Name = "MaxDimNumericUpDown"
        Me.MaxDimNumericUpDown.Size = New System.Drawing.Size(149, 20)
        Me.MaxDimNumericUpDown.TabIndex = 17
        '
        'MinDimNumericUpDown
        '
        Me.MinDimNumericUpDown.Location = New System.Drawing.Point(178, 151)
        Me.MinDimNumericUpDown.Maximum = New Decimal(New Integer() {-1593835520, 466537709, 54210, 0})
        Me.MinDimNumericUpDown.Minimum = New Decimal(New Integer() {-1593835520, 466537709, 54210, -2147483648})
        Me.MinDimNumericUpDown.Name = "MinDimNumericUpDown"
        Me.MinDimNumericUpDown.Size = New System.Drawing.Size(149, 20)
        Me.MinDimNumericUpDown.TabIndex = 17
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(175, 135)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(100, 13)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "Minimum Dimension"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(175, 95)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(103, 13)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "Maximum Dimension"
        '
        'ApplyModificationsButton
        '
        Me.ApplyModificationsButton.Location = New System.Drawing.Point(463, 4)
        Me.ApplyModificationsButton.Name = "ApplyModificationsButton"
        Me.ApplyModificationsButton.Size = New System.Drawing.Size(134, 33)
        Me.ApplyModificationsButton.TabIndex = 19
        Me.ApplyModificationsButton.Text = "Apply Modifications"
        Me.ApplyModificationsButton.UseVisualStyleBackColor = True
        '
        'MaterialGroupsGridView
        '
        Me.MaterialGroupsGridView.AllowUserToOrderColumns = True
        Me.MaterialGroupsGridView.AllowUserToResizeColumns = False
        Me.MaterialGroupsGridView.AllowUserToResizeRows = False
        Me.MaterialGroupsGridView.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.MaterialGroupsGridView.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.MaterialGroupsGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.MaterialGroupsGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.MaterialGroupComboBoxColumn})
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.MaterialGroupsGridView.DefaultCellStyle = DataGridViewCellStyle5
        Me.MaterialGroupsGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MaterialGroupsGridView.Location = New System.Drawing.Point(0, 0)
        Me.MaterialGroupsGridView.Name = "MaterialGroupsGridView"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.MaterialGroupsGridView.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.MaterialGroupsGridView.RowHeadersWidth = 10
        Me.MaterialGroupsGridView.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.MaterialGroupsGridView.Size = New System.Drawing.Size(204, 134)
        Me.MaterialGroupsGridView.TabIndex = 15
        '
        'MaterialGroupComboBoxColumn
        '
        Me.MaterialGroupComboBoxColumn.HeaderText = "Material Belongs to the Following Groups"
        Me.MaterialGroupComboBoxColumn.Items.AddRange(New Object() {"A", "B", "C", "D", "E"})
        Me.MaterialGroupComboBoxColumn.Name = "MaterialGroupComboBoxColumn"
        Me.MaterialGroupComboBoxColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.MaterialGroupComboBoxColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ExternalPressureTableComboBox)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.NomCompTextBox)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.CodeTextBox)
        Me.GroupBox1.Controls.Add(Me.MinDimNumericUpDown)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.MaxDimNumericUpDown)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.FormComboBox)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.GradeTextBox)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.StrengthTableTextBox)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.TypeTextBox)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.ClassTextBox)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.TemperTextBox)
        Me.GroupBox1.Location = New System.Drawing.Point(232, 43)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(362, 263)
        Me.GroupBox1.TabIndex = 20
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Material Information"
        '
        'ExternalPressureTableComboBox
        '
        Me.ExternalPressureTableComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ExternalPressureTableComboBox.FormattingEnabled = True
        Me.ExternalPressureTableComboBox.Location = New System.Drawing.Point(6, 236)
        Me.ExternalPressureTableComboBox.Name = "ExternalPressureTableComboBox"
        Me.ExternalPressureTableComboBox.Size = New System.Drawing.Size(149, 21)
        Me.ExternalPressureTableComboBox.TabIndex = 20
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 220)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(119, 13)
        Me.Label1.TabIndex = 18
        Me.Label1.Text = "External Pressure Table"
        '
        'DesignationInfoGridView
        '
        Me.DesignationInfoGridView.AllowUserToOrderColumns = True
        Me.DesignationInfoGridView.AllowUserToResizeColumns = False
        Me.DesignationInfoGridView.AllowUserToResizeRows = False
        Me.DesignationInfoGridView.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DesignationInfoGridView.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.DesignationInfoGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DesignationInfoGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DesignationIDColumn, Me.DesignationCountryColumn, Me.DesignationTypeColumn, Me.DesignationNumberColumn, Me.DesignationNomCompColumn, Me.NomCompAddButtonColumn})
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DesignationInfoGridView.DefaultCellStyle = DataGridViewCellStyle8
        Me.DesignationInfoGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DesignationInfoGridView.Location = New System.Drawing.Point(3, 16)
        Me.DesignationInfoGridView.Name = "DesignationInfoGridView"
        Me.DesignationInfoGridView.ReadOnly = True
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DesignationInfoGridView.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.DesignationInfoGridView.RowHeadersWidth = 10
        Me.DesignationInfoGridView.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.DesignationInfoGridView.Size = New System.Drawing.Size(604, 170)
        Me.DesignationInfoGridView.TabIndex = 21
        '
        'DesignationIDColumn
        '
        Me.DesignationIDColumn.FillWeight = 5.0!
        Me.DesignationIDColumn.HeaderText = "ID"
        Me.DesignationIDColumn.Name = "DesignationIDColumn"
        Me.DesignationIDColumn.ReadOnly = True
        Me.DesignationIDColumn.Visible = False
        '
        'DesignationCountryColumn
        '
        Me.DesignationCountryColumn.FillWeight = 12.0!
        Me.DesignationCountryColumn.HeaderText = "Country"
        Me.DesignationCountryColumn.Name = "DesignationCountryColumn"
        Me.DesignationCountryColumn.ReadOnly = True
        Me.DesignationCountryColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DesignationCountryColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DesignationTypeColumn
        '
        Me.DesignationTypeColumn.FillWeight = 10.0!
        Me.DesignationTypeColumn.HeaderText = "Designation"
        Me.DesignationTypeColumn.Name = "DesignationTypeColumn"
        Me.DesignationTypeColumn.ReadOnly = True
        '
        'DesignationNumberColumn
        '
        Me.DesignationNumberColumn.FillWeight = 12.0!
        Me.DesignationNumberColumn.HeaderText = "Number"
        Me.DesignationNumberColumn.Name = "DesignationNumberColumn"
        Me.DesignationNumberColumn.ReadOnly = True
        '
        'DesignationNomCompColumn
        '
        Me.DesignationNomCompColumn.FillWeight = 40.0!
        Me.DesignationNomCompColumn.HeaderText = "Nominal Compositions"
        Me.DesignationNomCompColumn.Name = "DesignationNomCompColumn"
        Me.DesignationNomCompColumn.ReadOnly = True
        '
        'NomCompAddButtonColumn
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle10.NullValue = Nothing
        Me.NomCompAddButtonColumn.DefaultCellStyle = DataGridViewCellStyle10
        Me.NomCompAddButtonColumn.FillWeight = 3.0!
        Me.NomCompAddButtonColumn.HeaderText = "+"
        Me.NomCompAddButtonColumn.Name = "NomCompAddButtonColumn"
        Me.NomCompAddButtonColumn.ReadOnly = True
        Me.NomCompAddButtonColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.NomCompAddButtonColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.NomCompAddButtonColumn.Text = "+"
        Me.NomCompAddButtonColumn.ToolTipText = "Click to Add New Designation"
        Me.NomCompAddButtonColumn.Visible = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.DesignationInfoGridView)
        Me.GroupBox2.Controls.Add(Me.AddNewDesignationButton)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(610, 220)
        Me.GroupBox2.TabIndex = 22
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Material Designation Information"
        '
        'AddNewDesignationButton
        '
        Me.AddNewDesignationButton.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.AddNewDesignationButton.Location = New System.Drawing.Point(3, 186)
        Me.AddNewDesignationButton.Name = "AddNewDesignationButton"
        Me.AddNewDesignationButton.Size = New System.Drawing.Size(604, 31)
        Me.AddNewDesignationButton.TabIndex = 19
        Me.AddNewDesignationButton.Text = "Click Here To Add a Designation"
        Me.AddNewDesignationButton.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel1.Controls.Add(Me.SplitContainer1)
        Me.Panel1.Controls.Add(Me.MaterialIDLabel)
        Me.Panel1.Location = New System.Drawing.Point(3, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(210, 299)
        Me.Panel1.TabIndex = 23
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainer1.Location = New System.Drawing.Point(3, 27)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.MaterialGroupsGridView)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.NamesGridView)
        Me.SplitContainer1.Size = New System.Drawing.Size(204, 269)
        Me.SplitContainer1.SplitterDistance = 134
        Me.SplitContainer1.TabIndex = 1
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel2.Controls.Add(Me.GroupBox1)
        Me.Panel2.Controls.Add(Me.Panel1)
        Me.Panel2.Controls.Add(Me.ApplyModificationsButton)
        Me.Panel2.Location = New System.Drawing.Point(3, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(605, 309)
        Me.Panel2.TabIndex = 24
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainer2.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.Panel2)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.GroupBox2)
        Me.SplitContainer2.Size = New System.Drawing.Size(610, 539)
        Me.SplitContainer2.SplitterDistance = 315
        Me.SplitContainer2.TabIndex = 25
        '
        'EditMaterialInfoForm
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.ClientSize = New System.Drawing.Size(610, 538)
        Me.Controls.Add(Me.SplitContainer2)
        Me.Name = "EditMaterialInfoForm"
        Me.Text = "EditMaterialInfoForm"
        CType(Me.NamesGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MaxDimNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MinDimNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MaterialGroupsGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.DesignationInfoGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MaterialIDLabel As Label
    Friend WithEvents CodeTextBox As TextBox
    Friend WithEvents GradeTextBox As TextBox
    Friend WithEvents ClassTextBox As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents TemperTextBox As TextBox
    Friend WithEvents TypeTextBox As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents NamesGridView As DataGridView
    Friend WithEvents Label8 As Label
    Friend WithEvents NomCompTextBox As TextBox
    Friend WithEvents FormComboBox As ComboBox
    Friend WithEvents Label9 As Label
    Friend WithEvents StrengthTableTextBox As TextBox
    Friend WithEvents MaxDimNumericUpDown As NumericUpDown
    Friend WithEvents MinDimNumericUpDown As NumericUpDown
    Friend WithEvents Label10 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents ApplyModificationsButton As Button
    Friend WithEvents NamesColumn As DataGridViewTextBoxColumn
    Friend WithEvents MaterialGroupsGridView As DataGridView
    Friend WithEvents MaterialGroupComboBoxColumn As DataGridViewComboBoxColumn
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents DesignationInfoGridView As DataGridView
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents DesignationIDColumn As DataGridViewTextBoxColumn
    Friend WithEvents DesignationCountryColumn As DataGridViewTextBoxColumn
    Friend WithEvents DesignationTypeColumn As DataGridViewTextBoxColumn
    Friend WithEvents DesignationNumberColumn As DataGridViewTextBoxColumn
    Friend WithEvents DesignationNomCompColumn As DataGridViewTextBoxColumn
    Friend WithEvents NomCompAddButtonColumn As DataGridViewButtonColumn
    Friend WithEvents AddNewDesignationButton As Button
    Friend WithEvents ExternalPressureTableComboBox As ComboBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents SplitContainer1 As SplitContainer
    Friend WithEvents Panel2 As Panel
    Friend WithEvents SplitContainer2 As SplitContainer
End Class
