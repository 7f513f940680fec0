Public Class Form1
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If Not IsNumeric(TextBox1.Text) Then
            MsgBox("Bitte den Breitengrad als Zahl eingeben.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Beta = CSng(TextBox1.Text)
        Berechnen()
        ' Closing an open Form2 lets its Load draw the chart again.
        Form2.Close()
        Form2.Show()
    End Sub
End Class
