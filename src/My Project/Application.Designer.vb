Namespace My

    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.TL_KV.Form1
        End Sub

    End Class

End Namespace
