Public Class Form1

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        ' Val reads "1013.25" with a decimal point whatever the culture, and an empty field as 0.
        pM = Val(TextBox1.Text)
        H = Val(TextBox2.Text)
        T = T0 + Val(TextBox3.Text)
        pB = Val(TextBox4.Text)
        Form2.Show()

    End Sub
End Class
