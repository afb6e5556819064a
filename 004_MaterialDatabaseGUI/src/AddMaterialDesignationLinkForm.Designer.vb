<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AddMaterialDesignationLinkForm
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
        Me.CreateNewDesignationButton = New System.Windows.Forms.Button()
        Me.CountryFilterComboBox = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.DesignationTypeFilterComboBox = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.NomCompGridView = New System.Windows.Forms.DataGridView()
        Me.NamesColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NewDesignationNumberTextBox = New System.Windows.Forms.TextBox()
        Me.NewDesignationTypeTextBox = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.NewCountryTextBox = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ExistingDesigationComboBox = New System.Windows.Forms.ComboBox()
        Me.LinkDesignationButton = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.SelectedDesignationLabel = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.SelectExistingDesignationTabPage = New System.Windows.Forms.TabPage()
        Me.CreateNewDesignationTabPage = New System.Windows.Forms.TabPage()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.NomCompGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.SelectExistingDesignationTabPage.SuspendLayout()
        Me.CreateNewDesignationTabPage.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'CreateNewDesignationButton
        '
        Me.CreateNewDesignationButton.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CreateNewDesignationButton.Location = New System.Drawing.Point(80, 145)
        Me.CreateNewDesignationButton.Name = "CreateNewDesignationButton"
        Me.CreateNewDesignationButton.Size = New System.Drawing.Size(232, 29)
        Me.CreateNewDesignationButton.TabIndex = 11
        Me.CreateNewDesignationButton.Text = "Create New Designation"
        Me.CreateNewDesignationButton.UseVisualStyleBackColor = True
        '
        'CountryFilterComboBox
        '
        Me.CountryFilterComboBox.FormattingEnabled = True
        Me.CountryFilterComboBox.Location = New System.Drawing.Point(16, 39)
        Me.CountryFilterComboBox.Name = "CountryFilterComboBox"
        Me.CountryFilterComboBox.Size = New System.Drawing.Size(201, 21)
        Me.CountryFilterComboBox.TabIndex = 12
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(16, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(43, 13)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "Country"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(13, 62)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(90, 13)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "Designation Type"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.DesignationTypeFilterComboBox)
        Me.GroupBox1.Controls.Add(Me.CountryFilterComboBox)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(34, 19)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(342, 113)
        Me.GroupBox1.TabIndex = 14
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Filters"
        '
        'DesignationTypeFilterComboBox
        '
        Me.DesignationTypeFilterComboBox.FormattingEnabled = True
        Me.DesignationTypeFilterComboBox.Location = New System.Drawing.Point(16, 78)
        Me.DesignationTypeFilterComboBox.Name = "DesignationTypeFilterComboBox"
        Me.DesignationTypeFilterComboBox.Size = New System.Drawing.Size(201, 21)
        Me.DesignationTypeFilterComboBox.TabIndex = 12
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(47, 145)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(150, 13)
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "Select an Existing Designation"
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.NomCompGridView)
        Me.GroupBox2.Controls.Add(Me.NewDesignationNumberTextBox)
        Me.GroupBox2.Controls.Add(Me.NewDesignationTypeTextBox)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.NewCountryTextBox)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.CreateNewDesignationButton)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(365, 186)
        Me.GroupBox2.TabIndex = 14
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Create a New Designation"
        '
        'NomCompGridView
        '
        Me.NomCompGridView.AllowUserToOrderColumns = True
        Me.NomCompGridView.AllowUserToResizeColumns = False
        Me.NomCompGridView.AllowUserToResizeRows = False
        Me.NomCompGridView.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NomCompGridView.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.NomCompGridView.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.NomCompGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.NomCompGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.NamesColumn})
        Me.NomCompGridView.Location = New System.Drawing.Point(150, 40)
        Me.NomCompGridView.Name = "NomCompGridView"
        Me.NomCompGridView.RowHeadersWidth = 10
        Me.NomCompGridView.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.NomCompGridView.Size = New System.Drawing.Size(205, 92)
        Me.NomCompGridView.TabIndex = 16
        '
        'NamesColumn
        '
        Me.NamesColumn.HeaderText = "List of Nominal Compositions or Names for this Designation"
        Me.NamesColumn.Name = "NamesColumn"
        '
        'NewDesignationNumberTextBox
        '
        Me.NewDesignationNumberTextBox.Location = New System.Drawing.Point(9, 121)
        Me.NewDesignationNumberTextBox.Name = "NewDesignationNumberTextBox"
        Me.NewDesignationNumberTextBox.Size = New System.Drawing.Size(135, 20)
        Me.NewDesignationNumberTextBox.TabIndex = 14
        '
        'NewDesignationTypeTextBox
        '
        Me.NewDesignationTypeTextBox.Location = New System.Drawing.Point(9, 82)
        Me.NewDesignationTypeTextBox.Name = "NewDesignationTypeTextBox"
        Me.NewDesignationTypeTextBox.Size = New System.Drawing.Size(135, 20)
        Me.NewDesignationTypeTextBox.TabIndex = 14
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(6, 105)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(44, 13)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "Number"
        '
        'NewCountryTextBox
        '
        Me.NewCountryTextBox.Location = New System.Drawing.Point(9, 40)
        Me.NewCountryTextBox.Name = "NewCountryTextBox"
        Me.NewCountryTextBox.Size = New System.Drawing.Size(135, 20)
        Me.NewCountryTextBox.TabIndex = 14
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(6, 66)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(90, 13)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "Designation Type"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(6, 24)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(43, 13)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "Country"
        '
        'ExistingDesigationComboBox
        '
        Me.ExistingDesigationComboBox.FormattingEnabled = True
        Me.ExistingDesigationComboBox.Location = New System.Drawing.Point(50, 161)
        Me.ExistingDesigationComboBox.Name = "ExistingDesigationComboBox"
        Me.ExistingDesigationComboBox.Size = New System.Drawing.Size(245, 21)
        Me.ExistingDesigationComboBox.TabIndex = 12
        '
        'LinkDesignationButton
        '
        Me.LinkDesignationButton.Location = New System.Drawing.Point(80, 71)
        Me.LinkDesignationButton.Name = "LinkDesignationButton"
        Me.LinkDesignationButton.Size = New System.Drawing.Size(248, 39)
        Me.LinkDesignationButton.TabIndex = 11
        Me.LinkDesignationButton.Text = "Link Selected Designation To Material ID"
        Me.LinkDesignationButton.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.GroupBox1)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.ExistingDesigationComboBox)
        Me.GroupBox3.Location = New System.Drawing.Point(3, 6)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(382, 198)
        Me.GroupBox3.TabIndex = 16
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Select a Designation To Add"
        '
        'SelectedDesignationLabel
        '
        Me.SelectedDesignationLabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SelectedDesignationLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SelectedDesignationLabel.Location = New System.Drawing.Point(3, 16)
        Me.SelectedDesignationLabel.Name = "SelectedDesignationLabel"
        Me.SelectedDesignationLabel.Size = New System.Drawing.Size(381, 43)
        Me.SelectedDesignationLabel.TabIndex = 15
        Me.SelectedDesignationLabel.Text = "Currently Selected Designation:"
        Me.SelectedDesignationLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.SelectedDesignationLabel)
        Me.GroupBox4.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(387, 62)
        Me.GroupBox4.TabIndex = 17
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Selected Designation"
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.SelectExistingDesignationTabPage)
        Me.TabControl1.Controls.Add(Me.CreateNewDesignationTabPage)
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(400, 226)
        Me.TabControl1.TabIndex = 18
        '
        'SelectExistingDesignationTabPage
        '
        Me.SelectExistingDesignationTabPage.Controls.Add(Me.GroupBox3)
        Me.SelectExistingDesignationTabPage.Location = New System.Drawing.Point(4, 22)
        Me.SelectExistingDesignationTabPage.Name = "SelectExistingDesignationTabPage"
        Me.SelectExistingDesignationTabPage.Padding = New System.Windows.Forms.Padding(3)
        Me.SelectExistingDesignationTabPage.Size = New System.Drawing.Size(392, 200)
        Me.SelectExistingDesignationTabPage.TabIndex = 0
        Me.SelectExistingDesignationTabPage.Text = "Select an Existing Designation"
        Me.SelectExistingDesignationTabPage.UseVisualStyleBackColor = True
        '
        'CreateNewDesignationTabPage
        '
        Me.CreateNewDesignationTabPage.Controls.Add(Me.GroupBox2)
        Me.CreateNewDesignationTabPage.Location = New System.Drawing.Point(4, 22)
        Me.CreateNewDesignationTabPage.Name = "CreateNewDesignationTabPage"
        Me.CreateNewDesignationTabPage.Padding = New System.Windows.Forms.Padding(3)
        Me.CreateNewDesignationTabPage.Size = New System.Drawing.Size(392, 200)
        Me.CreateNewDesignationTabPage.TabIndex = 1
        Me.CreateNewDesignationTabPage.Text = "Create a New Designation"
        Me.CreateNewDesignationTabPage.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.Controls.Add(Me.GroupBox4)
        Me.Panel1.Controls.Add(Me.LinkDesignationButton)
        Me.Panel1.Location = New System.Drawing.Point(11, 240)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(397, 111)
        Me.Panel1.TabIndex = 19
        '
        'AddMaterialDesignationLinkForm
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.ClientSize = New System.Drawing.Size(421, 367)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.TabControl1)
        Me.Name = "AddMaterialDesignationLinkForm"
        Me.Text = "EditMaterialDesignationInfo"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.NomCompGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.SelectExistingDesignationTabPage.ResumeLayout(False)
        Me.CreateNewDesignationTabPage.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents CreateNewDesignationButton As Button
    Friend WithEvents CountryFilterComboBox As ComboBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents DesignationTypeFilterComboBox As ComboBox
    Friend WithEvents Label4 As Label
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents NewDesignationNumberTextBox As TextBox
    Friend WithEvents NewDesignationTypeTextBox As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents NewCountryTextBox As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents ExistingDesigationComboBox As ComboBox
    Friend WithEvents LinkDesignationButton As Button
    Friend WithEvents NomCompGridView As DataGridView
    Friend WithEvents NamesColumn As DataGridViewTextBoxColumn
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents SelectedDesignationLabel As Label
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents SelectExistingDesignationTabPage As TabPage
    Friend WithEvents CreateNewDesignationTabPage As TabPage
    Friend WithEvents Panel1 As Panel
End Class
