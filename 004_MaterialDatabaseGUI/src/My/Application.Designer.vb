Namespace My
    ' Starts the explorer as the main form of the application.
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.MaterialDatabaseGUI.My.MyProject.Forms.MaterialPropertiesExplorerForm
        End Sub
    End Class
End Namespace
