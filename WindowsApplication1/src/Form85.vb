''' <summary>
''' Error notice of the line monitor (Form131): the 40401 start request did not succeed. Form131
''' shows it with ShowDialog on its worker thread and carries on when it is closed.
''' </summary>
Public Class Form85

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
