''' <summary>
''' Form whose cmdVazgec button sets Vazgec.Text to 1, then closes the form.
''' </summary>
Public Class FrmDataProgress

    Private Sub FrmDataProgress_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub cmdVazgec_Click(sender As Object, e As EventArgs) Handles cmdVazgec.Click
        ' This is set before Close, so the value is already there when the form closes.
        Vazgec.Text = 1
        Me.Close()

    End Sub
End Class
