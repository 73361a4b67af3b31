Public Class Pagados
    ' Tecnicos fills db1 with AHist_tecnico before showing the window; Load does not empty it.
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        AHist_tecnico(date1.Text, lbltotal1.Text)
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
        Me.Dispose()
    End Sub
End Class
