''' <summary>
''' Shows every transaction with its customer's name, and the sum of Total Harga. The load fills a
''' DataTable through an adapter on a new connection, binds it to the grid, adds up the rows and
''' disposes the connection in Finally.
''' </summary>
Public Class frmlaporan
    ''' <summary>
    ''' Lists every transaction and sums Total Harga over the rows shown.
    ''' </summary>
    Private Sub frmlaporan_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim adapter As New MySqlDataAdapter()
        Dim tabel As New DataTable()
        Dim total As Double = 0
        connection()
        Try
            ' The inner join drops any transaction whose plate has no pelanggan row.
            Dim query As String = "SELECT t.notrans AS 'No. Transaksi', p.nama AS 'Nama Pelanggan', t.noplat AS 'No. Plat', t.service AS 'Service', t.tanggal AS 'Tanggal', t.biayatbh AS 'Biaya Tambahan', t.tothrg AS 'Total Harga'
FROM dalbevan.transaksi AS t
JOIN dalbevan.pelanggan AS p ON t.noplat = p.noplat"
            komen = New MySqlCommand(query, koneksi)
            adapter.SelectCommand = komen
            adapter.Fill(tabel)
            gridlaporan.DataSource = tabel
            For Each baris As DataRow In tabel.Rows
                ' Val reads empty text as 0. Rows of 135000 and 30000 make the label read "Total
                ' Harga : Rp 165000,00".
                total = total + Val(baris("Total Harga").ToString)
            Next
            totalharga.Text = "Total Harga : Rp " & total & ",00"
            koneksi.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            koneksi.Dispose()
        End Try
    End Sub
End Class
