''' <summary>
''' A menu form whose buttons open the transaction, customer-data, monitor and report forms, and
''' whose Button5 closes this form and then shows the login form.
''' </summary>
Public Class frmowner
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        frmtransaksi.Show()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        frmdatapelanggan.Show()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        frmmonitor.Show()
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Me.Close()
        frmlogin.Show()
    End Sub

    ''' <summary>
    ''' The Handles clause ties Button4's click to this handler, which opens the report form.
    ''' </summary>
    Private Sub Button4_Click_1(sender As Object, e As EventArgs) Handles Button4.Click
        frmlaporan.Show()
    End Sub
End Class
