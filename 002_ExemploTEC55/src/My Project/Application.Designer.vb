Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Exemplo_TEC55.Formtec55
        End Sub
    End Class
End Namespace
