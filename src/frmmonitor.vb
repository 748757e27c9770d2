''' <summary>
''' Lists the transactions whose status is 'BS', with each customer's name and complaint. The newest
''' date comes first, and on the same date the higher transaction number comes first. The load fills
''' a DataTable through an adapter on a new connection, binds it to gridmonitor and disposes the
''' connection in Finally.
''' </summary>
Public Class frmmonitor
    ''' <summary>
    ''' Lists the transactions still in service (status 'BS'), the newest first.
    ''' </summary>
    Private Sub frmmonitor_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim adapter As New MySqlDataAdapter()
        Dim tabel As New DataTable()
        connection()
        Try
            Dim query As String = "SELECT t.notrans AS 'No. Transaksi', p.nama AS 'Nama Pelanggan', t.noplat AS 'No. Plat', t.service AS 'Service', t.tanggal AS 'Tanggal', t.keluhan AS 'Keluhan'
FROM dalbevan.transaksi AS t
JOIN dalbevan.pelanggan AS p ON t.noplat = p.noplat
WHERE t.status = @status
ORDER BY t.tanggal DESC, t.notrans DESC"
            komen = New MySqlCommand(query, koneksi)
            komen.Parameters.AddWithValue("@status", "BS")
            adapter.SelectCommand = komen
            adapter.Fill(tabel)
            gridmonitor.DataSource = tabel
            koneksi.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            koneksi.Dispose()
        End Try
    End Sub
End Class
