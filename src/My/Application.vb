Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            ' InterfaceGenerale is the form created as the application's main window.
            Me.MainForm = Global.WindowsApplication1.InterfaceGenerale
        End Sub
    End Class
End Namespace
