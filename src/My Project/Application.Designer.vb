Namespace My

    Partial Friend Class MyApplication

        'Form1 is the program's main window.
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Lavanderia.Form1
        End Sub

    End Class

End Namespace
