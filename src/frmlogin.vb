''' <summary>
''' Checks a username and password against dalbevan.login. On a match it stores the account's level
''' in the shared level field, shows frmowner and hides the login form. Empty boxes are refused
''' before any query, and Finally disposes the connection that connection() opened.
''' </summary>
Public Class frmlogin
    ''' <summary>
    ''' Looks the pair up in dalbevan.login; found, level takes the account's level and Form Owner opens.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Call connection()
        Try
            If username.Text = "" Or password.Text = "" Then
                MessageBox.Show("Data ada yang kosong")
            Else
                komen = New MySqlCommand("select level from dalbevan.login where username = @username and password = @password", koneksi)
                komen.Parameters.AddWithValue("@username", username.Text)
                komen.Parameters.AddWithValue("@password", password.Text)
                pembaca = komen.ExecuteReader
                ' Any matching row is enough; if there are several, the first row read gives the
                ' level.
                If pembaca.Read Then
                    level = pembaca.GetInt32("level")
                    frmowner.Show()
                    Me.Hide()
                Else
                    MessageBox.Show("Username atau password salah")
                End If
            End If
            koneksi.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            koneksi.Dispose()
        End Try
    End Sub
End Class
