Namespace My

    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Adcontrol.splitcontainer
        End Sub

    End Class

End Namespace
