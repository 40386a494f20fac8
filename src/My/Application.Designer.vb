Namespace My

    Partial Friend Class MyApplication

        ' The default instance, so that Module1's Machine and the running window are one form.
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.SlotMachine.Machine
        End Sub

    End Class

End Namespace
