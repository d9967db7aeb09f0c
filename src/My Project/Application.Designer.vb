Namespace My

    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.BloodPressure.First
        End Sub

    End Class

End Namespace
