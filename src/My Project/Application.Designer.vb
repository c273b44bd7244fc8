Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.ModelaDirect.mainform
        End Sub
    End Class
End Namespace
