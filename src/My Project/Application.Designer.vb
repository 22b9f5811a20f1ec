Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.EasyK111.Procedura_guidata
        End Sub
    End Class
End Namespace
