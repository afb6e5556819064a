Imports System.ComponentModel
Imports System.Windows.Forms

Namespace GUIUtilitesCode
''' <summary>
''' An empty designer category keeps Visual Studio from opening this class in the designer.
''' </summary>
<DesignerCategory("")>
Public Class CorrelationInfoTabPage
    Inherits TabPage

    ''' <summary>
    ''' Builds the page's only child, a docked read-only-style monospace text box with wrap off and
    ''' scroll bars both ways.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' InitializeComponent assigns a fresh TextBox here, and that one is the box added to the page.
    ''' </summary>
    Public Property CorrelationInfoTextBox As TextBox = New TextBox()
    Friend Sub InitializeComponent()

        CorrelationInfoTextBox = New TextBox()
        Me.SuspendLayout()

        Controls.Add(CorrelationInfoTextBox)

        Me.ResumeLayout()

        CorrelationInfoTextBox.Multiline = True
        CorrelationInfoTextBox.Dock = DockStyle.Fill
        CorrelationInfoTextBox.WordWrap = False
        CorrelationInfoTextBox.Font = New Drawing.Font("Courier New", 8)
        CorrelationInfoTextBox.ScrollBars = ScrollBars.Both

    End Sub

End Class
End Namespace
