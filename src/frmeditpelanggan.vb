''' <summary>
''' Writes the edited boxes back to the dalbevan.pelanggan row whose plate is shown, with the plate
''' as the key. Each click opens a connection through connection(), refuses any empty box, runs the
''' parameterised update and reports the result in a message box. Finally disposes the connection in
''' every case.
''' </summary>
Public Class frmeditpelanggan
    ''' <summary>
    ''' Saves the boxes into the pelanggan row of the plate shown; the plate itself is not changed.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Call connection()
        Try
            If noplat.Text = "" Or IdNumberBox.Text = "" Or NameBox.Text = "" Or BrandBox.Text = "" Then
                MessageBox.Show("Data ada yang kosong")
            Else
                komen = New MySqlCommand("update dalbevan.pelanggan set noktp=@noktp, nama=@nama, merk=@merk, lastserv=@lastserv where noplat=@noplat", koneksi)
                komen.Parameters.AddWithValue("@noktp", IdNumberBox.Text)
                komen.Parameters.AddWithValue("@nama", NameBox.Text)
                komen.Parameters.AddWithValue("@merk", BrandBox.Text)
                ' The format leaves the month unpadded, so 5 March 2026 is sent as "2026-3-05".
                komen.Parameters.AddWithValue("@lastserv", lastserv.Value.ToString("yyyy-M-dd"))
                komen.Parameters.AddWithValue("@noplat", noplat.Text)
                pembaca = komen.ExecuteReader
                MessageBox.Show("Data Berhasil diupdate")
            End If
            koneksi.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            koneksi.Dispose()
        End Try
    End Sub
End Class
