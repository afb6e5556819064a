Imports System.Threading

' The forms share one display and the working folder, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the explorer on the test's own thread, as the program runs it on its main thread: a
''' Windows Forms synchronization context lets the background tree builder report back, and Pump
''' runs the messages until the awaited state is reached.
''' </summary>
Friend Module UI
    Public ReadOnly BinDir As String = Path.GetDirectoryName(GetType(UI).Assembly.Location)

    Public Sub Pump(ByVal Done As Func(Of Boolean), ByVal What As String)
        Dim Deadline As DateTime = DateTime.Now.AddSeconds(30)
        Do
            Application.DoEvents()
            If Done() Then Return
            Thread.Sleep(10)
        Loop While DateTime.Now < Deadline
        Assert.True(False, "Timed out waiting for " & What)
    End Sub

    ''' <summary>Opens the explorer with Folder as working folder (where the user file is found) and waits for its tree.</summary>
    Public Function Start(Optional ByVal Folder As String = Nothing) As MaterialPropertiesExplorerForm
        SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
        Environment.CurrentDirectory = If(Folder, BinDir)
        Dim f As New MaterialPropertiesExplorerForm()
        f.Show()
        WaitTree(f)
        Return f
    End Function

    Public Sub WaitTree(ByVal f As MaterialPropertiesExplorerForm)
        Pump(Function() f.LastActionToolStripStatusLabel.Text.Contains("Rebuilt"), "the tree")
    End Sub

    Public Function AllNodes(ByVal Nodes As TreeNodeCollection) As IEnumerable(Of TreeNode)
        Return Nodes.Cast(Of TreeNode).SelectMany(Function(n) {n}.Concat(AllNodes(n.Nodes)))
    End Function

    ''' <summary>The first node of the explorer tree whose Tag is a T that fits.</summary>
    Public Function Find(Of T)(ByVal f As MaterialPropertiesExplorerForm, Optional ByVal Fits As Func(Of T, Boolean) = Nothing) As TreeNode
        Return AllNodes(f.ExploreMaterialsTreeView.Nodes).First(Function(n) TypeOf n.Tag Is T AndAlso (Fits Is Nothing OrElse Fits(CType(n.Tag, T))))
    End Function

    ''' <summary>Selects materials until one shows a correlation (their properties are filled on selection), and returns that correlation's node.</summary>
    Public Function FirstCorrelation(ByVal f As MaterialPropertiesExplorerForm, Optional ByVal Fits As Func(Of CorrelationInfoView, Boolean) = Nothing) As TreeNode
        For Each MatNode In AllNodes(f.ExploreMaterialsTreeView.Nodes).Where(Function(n) TypeOf n.Tag Is MaterialInfoView).ToList()
            Pick(f, MatNode)
            Dim Found = AllNodes(MatNode.Nodes).FirstOrDefault(Function(n) TypeOf n.Tag Is CorrelationInfoView AndAlso (Fits Is Nothing OrElse Fits(CType(n.Tag, CorrelationInfoView))))
            If Found IsNot Nothing Then Return Found
        Next
        Return Nothing
    End Function

    Public Function Pick(ByVal f As MaterialPropertiesExplorerForm, ByVal Node As TreeNode) As TreeNode
        f.ExploreMaterialsTreeView.SelectedNode = Node
        Return Node
    End Function

    ''' <summary>The last opened form of type T, once its Shown handler has set its title.</summary>
    Public Function Shown(Of T As Form)(ByVal TitleStart As String) As T
        Pump(Function() Application.OpenForms.OfType(Of T).Any(Function(x) x.Text.StartsWith(TitleStart)), TitleStart)
        Return Application.OpenForms.OfType(Of T).Last()
    End Function

    ''' <summary>Runs Act while a timer closes each message box it raises; returns how many it closed.</summary>
    Public Function AnswerMessageBoxes(ByVal Act As Action) As Integer
        Dim Count As Integer = 0
        Using Answer As New Windows.Forms.Timer() With {.Interval = 200}
            AddHandler Answer.Tick, Sub()
                                        For Each Box In Application.OpenForms.Cast(Of Form).Where(Function(b) b.GetType().FullName.Contains("MessageBox")).ToList()
                                            Box.Close()
                                            Count += 1
                                        Next
                                    End Sub
            Answer.Start()
            Act()
        End Using
        Return Count
    End Function

    ''' <summary>The control as it draws itself, as the bytes of a bitmap.</summary>
    Public Function Render(ByVal c As Control) As Byte()
        Using Bmp As New Drawing.Bitmap(c.Width, c.Height), Stream As New MemoryStream()
            c.DrawToBitmap(Bmp, New Drawing.Rectangle(0, 0, c.Width, c.Height))
            Bmp.Save(Stream, Drawing.Imaging.ImageFormat.Bmp)
            Return Stream.ToArray()
        End Using
    End Function

    Public Sub CloseAll()
        For Each Frm In Application.OpenForms.Cast(Of Form).ToList()
            Frm.Dispose()
        Next
    End Sub
End Module
