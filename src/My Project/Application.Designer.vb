Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Modsort.Main_form
        End Sub
    End Class
End Namespace
