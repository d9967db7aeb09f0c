''' <summary>
''' Start window; its start button shows main's default instance.
''' </summary>
Public Class First

    Private Sub btnStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStart.Click

        main.Show()

    End Sub

End Class
