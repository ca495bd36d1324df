Namespace My

    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.NameGenerator.frmNameGenerator
        End Sub

    End Class

End Namespace
