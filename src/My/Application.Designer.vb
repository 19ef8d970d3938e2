Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Sistema_koordinat.Form1
        End Sub
    End Class
End Namespace
