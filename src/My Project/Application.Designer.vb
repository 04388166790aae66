Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.EuroSinging5.Main
        End Sub
    End Class
End Namespace
