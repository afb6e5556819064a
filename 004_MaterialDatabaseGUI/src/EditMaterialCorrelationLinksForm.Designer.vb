<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditMaterialCorrelationLinksForm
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
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.MaterialInfoGridView = New System.Windows.Forms.DataGridView()
        Me.DesignationIDColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NamesColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NomCompColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CodeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FormColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ClassColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GradeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TypeColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TemperColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AddNewMaterialLinkButton = New System.Windows.Forms.Button()
        Me.CorrelationInfoTabControl = New System.Windows.Forms.TabControl()
        Me.CorrDescriptionTabPage = New System.Windows.Forms.TabPage()
        Me.CorrelationInfoTextBox = New System.Windows.Forms.TextBox()
        Me.CorrGraphTabPage = New System.Windows.Forms.TabPage()
        Me.CorrGraphChart = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ApplyModificationsButton = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.GroupBox2.SuspendLayout()
        CType(Me.MaterialInfoGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CorrelationInfoTabControl.SuspendLayout()
        Me.CorrDescriptionTabPage.SuspendLayout()
        Me.CorrGraphTabPage.SuspendLayout()
        CType(Me.CorrGraphChart, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.GroupBox2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.MaterialInfoGridView)
        Me.GroupBox2.Controls.Add(Me.AddNewMaterialLinkButton)
        Me.GroupBox2.Location = New System.Drawing.Point(-4, -2)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(535, 207)
        Me.GroupBox2.TabIndex = 23
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Edit Materials Linked to This Correlation (select a row and press delete to remov" &
    "e a material link; use the button to add a material link)"
        '
        'MaterialInfoGridView
        '
        Me.MaterialInfoGridView.AllowUserToOrderColumns = True
        Me.MaterialInfoGridView.AllowUserToResizeColumns = False
        Me.MaterialInfoGridView.AllowUserToResizeRows = False
        Me.MaterialInfoGridView.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MaterialInfoGridView.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.MaterialInfoGridView.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.MaterialInfoGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.MaterialInfoGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DesignationIDColumn, Me.NamesColumn, Me.NomCompColumn, Me.CodeColumn, Me.FormColumn, Me.ClassColumn, Me.GradeColumn, Me.TypeColumn, Me.TemperColumn})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.MaterialInfoGridView.DefaultCellStyle = DataGridViewCellStyle2
        Me.MaterialInfoGridView.Location = New System.Drawing.Point(6, 31)
        Me.MaterialInfoGridView.Name = "MaterialInfoGridView"
        Me.MaterialInfoGridView.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.MaterialInfoGridView.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.MaterialInfoGridView.RowHeadersWidth = 10
        Me.MaterialInfoGridView.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.MaterialInfoGridView.Size = New System.Drawing.Size(523, 130)
        Me.MaterialInfoGridView.TabIndex = 21
        '
        'DesignationIDColumn
        '
        Me.DesignationIDColumn.FillWeight = 50.0!
        Me.DesignationIDColumn.HeaderText = "ID"
        Me.DesignationIDColumn.Name = "DesignationIDColumn"
        Me.DesignationIDColumn.ReadOnly = True
        '
        'NamesColumn
        '
        Me.NamesColumn.FillWeight = 300.0!
        Me.NamesColumn.HeaderText = "Names"
        Me.NamesColumn.Name = "NamesColumn"
        Me.NamesColumn.ReadOnly = True
        '
        'NomCompColumn
        '
        Me.NomCompColumn.FillWeight = 200.0!
        Me.NomCompColumn.HeaderText = "Nom. Comp."
        Me.NomCompColumn.Name = "NomCompColumn"
        Me.NomCompColumn.ReadOnly = True
        '
        'CodeColumn
        '
        Me.CodeColumn.HeaderText = "Code"
        Me.CodeColumn.Name = "CodeColumn"
        Me.CodeColumn.ReadOnly = True
        '
        'FormColumn
        '
        Me.FormColumn.HeaderText = "Form"
        Me.FormColumn.Name = "FormColumn"
        Me.FormColumn.ReadOnly = True
        '
        'ClassColumn
        '
        Me.ClassColumn.HeaderText = "Class"
        Me.ClassColumn.Name = "ClassColumn"
        Me.ClassColumn.ReadOnly = True
        '
        'GradeColumn
        '
        Me.GradeColumn.HeaderText = "Grade"
        Me.GradeColumn.Name = "GradeColumn"
        Me.GradeColumn.ReadOnly = True
        '
        'TypeColumn
        '
        Me.TypeColumn.HeaderText = "Type"
        Me.TypeColumn.Name = "TypeColumn"
        Me.TypeColumn.ReadOnly = True
        '
        'TemperColumn
        '
        Me.TemperColumn.HeaderText = "Temper"
        Me.TemperColumn.Name = "TemperColumn"
        Me.TemperColumn.ReadOnly = True
        '
        'AddNewMaterialLinkButton
        '
        Me.AddNewMaterialLinkButton.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.AddNewMaterialLinkButton.Location = New System.Drawing.Point(3, 167)
        Me.AddNewMaterialLinkButton.Name = "AddNewMaterialLinkButton"
        Me.AddNewMaterialLinkButton.Size = New System.Drawing.Size(529, 37)
        Me.AddNewMaterialLinkButton.TabIndex = 19
        Me.AddNewMaterialLinkButton.Text = "Click Here To Link an Existing Material To This Correlation"
        Me.AddNewMaterialLinkButton.UseVisualStyleBackColor = True
        '
        'CorrelationInfoTabControl
        '
        Me.CorrelationInfoTabControl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CorrelationInfoTabControl.Controls.Add(Me.CorrDescriptionTabPage)
        Me.CorrelationInfoTabControl.Controls.Add(Me.CorrGraphTabPage)
        Me.CorrelationInfoTabControl.Location = New System.Drawing.Point(0, 26)
        Me.CorrelationInfoTabControl.Name = "CorrelationInfoTabControl"
        Me.CorrelationInfoTabControl.SelectedIndex = 0
        Me.CorrelationInfoTabControl.Size = New System.Drawing.Size(528, 198)
        Me.CorrelationInfoTabControl.TabIndex = 25
        '
        'CorrDescriptionTabPage
        '
        Me.CorrDescriptionTabPage.Controls.Add(Me.CorrelationInfoTextBox)
        Me.CorrDescriptionTabPage.Location = New System.Drawing.Point(4, 22)
        Me.CorrDescriptionTabPage.Name = "CorrDescriptionTabPage"
        Me.CorrDescriptionTabPage.Padding = New System.Windows.Forms.Padding(3)
        Me.CorrDescriptionTabPage.Size = New System.Drawing.Size(520, 172)
        Me.CorrDescriptionTabPage.TabIndex = 0
        Me.CorrDescriptionTabPage.Text = "Description"
        Me.CorrDescriptionTabPage.UseVisualStyleBackColor = True
        '
        'CorrelationInfoTextBox
        '
        Me.CorrelationInfoTextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CorrelationInfoTextBox.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CorrelationInfoTextBox.Location = New System.Drawing.Point(3, 3)
        Me.CorrelationInfoTextBox.Multiline = True
        Me.CorrelationInfoTextBox.Name = "CorrelationInfoTextBox"
        Me.CorrelationInfoTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.CorrelationInfoTextBox.Size = New System.Drawing.Size(514, 166)
        Me.CorrelationInfoTextBox.TabIndex = 10
        Me.CorrelationInfoTextBox.WordWrap = False
        '
        'CorrGraphTabPage
        '
        Me.CorrGraphTabPage.Controls.Add(Me.CorrGraphChart)
        Me.CorrGraphTabPage.Location = New System.Drawing.Point(4, 22)
        Me.CorrGraphTabPage.Name = "CorrGraphTabPage"
        Me.CorrGraphTabPage.Padding = New System.Windows.Forms.Padding(3)
        Me.CorrGraphTabPage.Size = New System.Drawing.Size(520, 172)
        Me.CorrGraphTabPage.TabIndex = 1
        Me.CorrGraphTabPage.Text = "Graph"
        Me.CorrGraphTabPage.UseVisualStyleBackColor = True
        '
        'CorrGraphChart
        '
        ChartArea1.Name = "ChartArea1"
        Me.CorrGraphChart.ChartAreas.Add(ChartArea1)
        Me.CorrGraphChart.Dock = System.Windows.Forms.DockStyle.Fill
        Legend1.Name = "Legend1"
        Me.CorrGraphChart.Legends.Add(Legend1)
        Me.CorrGraphChart.Location = New System.Drawing.Point(3, 3)
        Me.CorrGraphChart.Name = "CorrGraphChart"
        Series1.ChartArea = "ChartArea1"
        Series1.Legend = "Legend1"
        Series1.Name = "Series1"
        Me.CorrGraphChart.Series.Add(Series1)
        Me.CorrGraphChart.Size = New System.Drawing.Size(514, 166)
        Me.CorrGraphChart.TabIndex = 0
        Me.CorrGraphChart.Text = "Chart3"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(-2, 11)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(94, 13)
        Me.Label7.TabIndex = 24
        Me.Label7.Text = "Correlation Info"
        '
        'ApplyModificationsButton
        '
        Me.ApplyModificationsButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ApplyModificationsButton.Location = New System.Drawing.Point(408, 0)
        Me.ApplyModificationsButton.Name = "ApplyModificationsButton"
        Me.ApplyModificationsButton.Size = New System.Drawing.Size(119, 39)
        Me.ApplyModificationsButton.TabIndex = 26
        Me.ApplyModificationsButton.Text = "Apply Modifications"
        Me.ApplyModificationsButton.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.ApplyModificationsButton)
        Me.Panel1.Controls.Add(Me.CorrelationInfoTabControl)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(531, 227)
        Me.Panel1.TabIndex = 27
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.GroupBox2)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(531, 224)
        Me.Panel2.TabIndex = 28
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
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
        Me.SplitContainer1.Size = New System.Drawing.Size(531, 455)
        Me.SplitContainer1.SplitterDistance = 227
        Me.SplitContainer1.TabIndex = 29
        '
        'EditMaterialCorrelationLinksForm
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.ClientSize = New System.Drawing.Size(531, 455)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "EditMaterialCorrelationLinksForm"
        Me.Text = "EditMaterialCorrelationLinksForm"
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.MaterialInfoGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CorrelationInfoTabControl.ResumeLayout(False)
        Me.CorrDescriptionTabPage.ResumeLayout(False)
        Me.CorrDescriptionTabPage.PerformLayout()
        Me.CorrGraphTabPage.ResumeLayout(False)
        CType(Me.CorrGraphChart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents MaterialInfoGridView As DataGridView
    Friend WithEvents AddNewMaterialLinkButton As Button
    Friend WithEvents CorrelationInfoTabControl As TabControl
    Friend WithEvents CorrDescriptionTabPage As TabPage
    Friend WithEvents CorrelationInfoTextBox As TextBox
    Friend WithEvents CorrGraphTabPage As TabPage
    Friend WithEvents CorrGraphChart As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents Label7 As Label
    Friend WithEvents DesignationIDColumn As DataGridViewTextBoxColumn
    Friend WithEvents NamesColumn As DataGridViewTextBoxColumn
    Friend WithEvents NomCompColumn As DataGridViewTextBoxColumn
    Friend WithEvents CodeColumn As DataGridViewTextBoxColumn
    Friend WithEvents FormColumn As DataGridViewTextBoxColumn
    Friend WithEvents ClassColumn As DataGridViewTextBoxColumn
    Friend WithEvents GradeColumn As DataGridViewTextBoxColumn
    Friend WithEvents TypeColumn As DataGridViewTextBoxColumn
    Friend WithEvents TemperColumn As DataGridViewTextBoxColumn
    Friend WithEvents ApplyModificationsButton As Button
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents SplitContainer1 As SplitContainer
End Class
