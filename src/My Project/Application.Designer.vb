Namespace My

    'Starts the program with Formularz as its main form.
    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Biorytmy.Formularz
        End Sub
    End Class
End Namespace
