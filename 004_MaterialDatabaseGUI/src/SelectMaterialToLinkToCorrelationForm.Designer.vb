<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SelectMaterialToLinkToCorrelationForm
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
        Me.MaterialSelectTreeView = New System.Windows.Forms.TreeView()
        Me.MaterialInfoTextBox = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.LinkMaterialButton = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'MaterialSelectTreeView
        '
        Me.MaterialSelectTreeView.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.MaterialSelectTreeView.Location = New System.Drawing.Point(4, 29)
        Me.MaterialSelectTreeView.Name = "MaterialSelectTreeView"
        Me.MaterialSelectTreeView.Size = New System.Drawing.Size(223, 421)
        Me.MaterialSelectTreeView.TabIndex = 0
        '
        'MaterialInfoTextBox
        '
        Me.MaterialInfoTextBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MaterialInfoTextBox.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MaterialInfoTextBox.Location = New System.Drawing.Point(233, 29)
        Me.MaterialInfoTextBox.Multiline = True
        Me.MaterialInfoTextBox.Name = "MaterialInfoTextBox"
        Me.MaterialInfoTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.MaterialInfoTextBox.Size = New System.Drawing.Size(494, 376)
        Me.MaterialInfoTextBox.TabIndex = 8
        Me.MaterialInfoTextBox.WordWrap = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(230, 13)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(132, 13)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Selected Material Info"
        '
        'LinkMaterialButton
        '
        Me.LinkMaterialButton.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.LinkMaterialButton.Location = New System.Drawing.Point(359, 411)
        Me.LinkMaterialButton.Name = "LinkMaterialButton"
        Me.LinkMaterialButton.Size = New System.Drawing.Size(248, 39)
        Me.LinkMaterialButton.TabIndex = 18
        Me.LinkMaterialButton.Text = "Link Selected Material To Correlation"
        Me.LinkMaterialButton.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(1, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(132, 13)
        Me.Label1.TabIndex = 19
        Me.Label1.Text = "Selected Material Info"
        '
        'SelectMaterialToLinkToCorrelationForm
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.ClientSize = New System.Drawing.Size(739, 462)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.LinkMaterialButton)
        Me.Controls.Add(Me.MaterialInfoTextBox)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.MaterialSelectTreeView)
        Me.Name = "SelectMaterialToLinkToCorrelationForm"
        Me.Text = "SelectMaterialInfoForm"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MaterialSelectTreeView As TreeView
    Friend WithEvents MaterialInfoTextBox As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents LinkMaterialButton As Button
    Friend WithEvents Label1 As Label
End Class
