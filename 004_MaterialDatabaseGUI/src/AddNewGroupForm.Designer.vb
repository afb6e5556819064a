<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AddNewGroupForm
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
        Me.NewMaterialGroupTextBox = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.AddGroupButton = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'NewMaterialGroupTextBox
        '
        Me.NewMaterialGroupTextBox.Location = New System.Drawing.Point(35, 35)
        Me.NewMaterialGroupTextBox.Name = "NewMaterialGroupTextBox"
        Me.NewMaterialGroupTextBox.Size = New System.Drawing.Size(141, 20)
        Me.NewMaterialGroupTextBox.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(32, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(144, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Name of New Material Group"
        '
        'AddGroupButton
        '
        Me.AddGroupButton.Location = New System.Drawing.Point(191, 32)
        Me.AddGroupButton.Name = "AddGroupButton"
        Me.AddGroupButton.Size = New System.Drawing.Size(81, 24)
        Me.AddGroupButton.TabIndex = 2
        Me.AddGroupButton.Text = "Add Group"
        Me.AddGroupButton.UseVisualStyleBackColor = True
        '
        'AddNewGroupForm
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.ClientSize = New System.Drawing.Size(310, 81)
        Me.Controls.Add(Me.AddGroupButton)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.NewMaterialGroupTextBox)
        Me.Name = "AddNewGroupForm"
        Me.Text = "Add New Group"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents NewMaterialGroupTextBox As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents AddGroupButton As Button
End Class
