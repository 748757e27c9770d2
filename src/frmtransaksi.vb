' Runs a service-transaction form over a MySQL database through the shared koneksi connection,
' komen command and pembaca reader, which each handler opens with connection() and then closes or
' disposes. On load the grid shows transactions joined to their customers, the plate list is
' filled from pelanggan, and the three service choices are set. Typing a plate reruns a LIKE
' search on transaksi. Double-clicking a row copies it into the input boxes, and edit and delete
' then find that row through notrans. Saving inserts a transaction and then stamps the customer's
' lastserv with the same date.
Imports MySql.Data.MySqlClient
Public Class frmtransaksi
    ''' <summary>
    ''' Rebinds the grid straight to transaksi, filtered by the plate text typed so far, and then
    ''' renames and sizes its first eight columns.
    ''' </summary>
    Sub Cari_data()
        Dim ds As New DataSet
        Dim adapter As MySqlDataAdapter

        connection()
        Try
            adapter = New MySqlDataAdapter("select * from transaksi where noplat like @noplat", koneksi)
            ' The text is wrapped in % on both sides, so typing "12" becomes "%12%" and matches
            ' every plate that contains 12 anywhere. An empty box matches all rows.
            adapter.SelectCommand.Parameters.AddWithValue("@noplat", "%" & cbnoplat.Text & "%")

            adapter.Fill(ds, "transaksi")
            ' The grid now shows transaksi's own columns in table order, so the header setup below
            ' needs at least eight of them. A table with fewer columns throws on the missing index
            ' and ends in the Catch message.
            gridtrans.DataSource = ds.Tables("transaksi")

            gridtrans.Columns(0).Width = 50
            gridtrans.Columns(0).HeaderText = "No. Transaksi"
            gridtrans.Columns(1).Width = 60
            gridtrans.Columns(1).HeaderText = "No. Plat"
            gridtrans.Columns(2).Width = 50
            gridtrans.Columns(2).HeaderText = "Service"
            gridtrans.Columns(3).Width = 80
            gridtrans.Columns(3).HeaderText = "Tanggal"
            gridtrans.Columns(4).Width = 100
            gridtrans.Columns(4).HeaderText = "Keluhan"
            gridtrans.Columns(5).Width = 100
            gridtrans.Columns(5).HeaderText = "Biaya Tambahan"
            gridtrans.Columns(6).Width = 100
            gridtrans.Columns(6).HeaderText = "Total Harga"
            gridtrans.Columns(7).Width = 20
            gridtrans.Columns(7).HeaderText = "Status"
        Catch ex As Exception
            MsgBox("Proses Pencarian Data Gagal, Silakan Cek Server" & vbCrLf & ex.Message, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Cek Server")
        End Try
    End Sub
    ''' <summary>
    ''' Fills the grid through a BindingSource with transactions joined to the customer name. The
    ''' form reloads this view after writes.
    ''' </summary>
    Private Sub load_table()
        Dim da As New MySqlDataAdapter
        Dim ds As New DataTable
        Dim bs As New BindingSource
        Dim query As String
        connection()
        Try
            ' The join condition sits in WHERE, so a transaction whose plate has no pelanggan row
            ' is left out. The aliases become the grid headers, in the order 0 notrans, 1 name, 2
            ' plate, 3 service, 4 date, 5 complaint, 6 extra cost, 7 total.
            query = "SELECT t.notrans AS  'No. Transaksi', p.nama AS  'Nama Pelanggan', t.noplat AS  'No. Plat', t.service AS  'Service', t.tanggal AS  'Tanggal', t.keluhan AS  'Keluhan', t.biayatbh AS  'Biaya Tambahan', t.tothrg AS  'Total Harga'
FROM dalbevan.transaksi AS t
JOIN dalbevan.pelanggan AS p
WHERE t.noplat = p.noplat"
            komen = New MySqlCommand(query, koneksi)
            da.SelectCommand = komen
            da.Fill(ds)
            bs.DataSource = ds
            gridtrans.DataSource = bs
            da.Update(ds)

            koneksi.Close()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            koneksi.Dispose()
        End Try

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs)
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        NewRegistrationForm.Show()
    End Sub

    Private Sub frmtransaksi_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim nopl As String
        ' The grid is loaded first, and then the plate list is read on its own fresh connection.
        load_table()

        ''AUTO NOPLAT FILL
        connection()
        Try
            Dim query As String
            query = "select * from dalbevan.pelanggan"
            komen = New MySqlCommand(query, koneksi)
            pembaca = komen.ExecuteReader
            ' Each customer row adds its plate. The list is not cleared first, so it holds one
            ' entry per pelanggan row.
            While (pembaca.Read = True)
                nopl = pembaca.GetString("noplat")
                cbnoplat.Items.Add(nopl)

            End While
            koneksi.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            koneksi.Dispose()
        End Try

        '' AUTO ITEM FILLLL
        cbservice.Items.Clear()
        cbservice.Items.Add("Tune up motor bebek")
        cbservice.Items.Add("Tune up motor matic")
        cbservice.Items.Add("Turun mesin")
        ' Selecting index 0 raises SelectedIndexChanged, which sets hrgservis to 25000. That in
        ' turn recomputes tothrg, so the form opens with a price and a total already filled.
        cbservice.SelectedIndex = 0

        ' When level is 2, this form allows only inserting and listing.
        If level = 2 Then
            edit.Visible = False
            delete.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Saves in two steps on separate connections: it inserts the transaction, then writes the same
    ''' date into the customer's lastserv.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim query As String

        'TRANSAKSI INSERT KE TABELTRANSAKSI
        connection()
        Try
            If cbnoplat.Text = "" Then
                MessageBox.Show("Nomer Plat tidak boleh kosong")
            Else
                ' notrans is not supplied, so the database assigns it. Every new row gets the
                ' literal status 'BS'.
                query = "insert into dalbevan.transaksi (noplat,service,tanggal,keluhan,biayatbh,tothrg,status) values (@noplat,@service,@tanggal,@keluhan,@biayatbh,@tothrg,'BS')"
                komen = New MySqlCommand(query, koneksi)
                komen.Parameters.AddWithValue("@noplat", cbnoplat.Text)
                komen.Parameters.AddWithValue("@service", cbservice.Text)
                ' The format gives the month without padding, so month 3, day 5 becomes "-3-05".
                komen.Parameters.AddWithValue("@tanggal", tanggalan.Value.ToString("yyyy-M-dd"))
                komen.Parameters.AddWithValue("@keluhan", keluhan.Text)
                ' The extra cost and total go in as the raw box text and are not checked as
                ' numbers.
                komen.Parameters.AddWithValue("@biayatbh", biayatam.Text)
                komen.Parameters.AddWithValue("@tothrg", tothrg.Text)
                pembaca = komen.ExecuteReader
                MessageBox.Show("Data Berhasil disimpan")
                koneksi.Close()
                load_table()
            End If
            koneksi.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            ' A failed insert ends here, so lastserv is not updated and no success is shown.
            Return
        Finally
            koneksi.Dispose()
        End Try

        'UPDATE KE TABEL PELANGGAN
        connection()
        Try
            ' The plate check is repeated here, so an empty plate shows the warning once from each
            ' block.
            If cbnoplat.Text = "" Then
                MessageBox.Show("Nomer Plat tidak boleh kosong")
            Else
                ' The customer is matched by plate. A plate with no pelanggan row updates nothing,
                ' and the success message still shows.
                query = "UPDATE `pelanggan` SET `lastserv`=@lastserv WHERE noplat = @noplat"
                komen = New MySqlCommand(query, koneksi)
                komen.Parameters.AddWithValue("@lastserv", tanggalan.Value.ToString("yyyy-M-dd"))
                komen.Parameters.AddWithValue("@noplat", cbnoplat.Text)
                pembaca = komen.ExecuteReader
                MessageBox.Show("Data Berhasil disimpan")
                koneksi.Close()
                load_table()
            End If
            koneksi.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            koneksi.Dispose()
        End Try
    End Sub

    Private Sub tanggalan_ValueChanged(sender As Object, e As EventArgs) Handles tanggalan.ValueChanged

    End Sub

    ''' <summary>
    ''' TextUpdate fires on user typing, so each keystroke runs a new database search and rebinds
    ''' the grid.
    ''' </summary>
    Private Sub cbnoplat_TextUpdate(sender As Object, e As EventArgs) Handles cbnoplat.TextUpdate
        Cari_data()
    End Sub

    Private Sub gridtrans_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles gridtrans.CellContentClick

    End Sub

    Private Sub tothrg_TextChanged(sender As Object, e As EventArgs) Handles tothrg.TextChanged

    End Sub

    Private Sub cbservice_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbservice.SelectedIndexChanged
        ' Index 0 gives 25000 and index 1 gives 30000. Any other index, including the third
        ' service, gives 130000.
        If cbservice.SelectedIndex = 0 Then
            hrgservis.Text = "25000"
        ElseIf cbservice.SelectedIndex = 1 Then
            hrgservis.Text = "30000"
        Else
            hrgservis.Text = "130000"
        End If

    End Sub

    Private Sub hrgservis_TextChanged(sender As Object, e As EventArgs) Handles hrgservis.TextChanged

    End Sub

    Private Sub biayatam_TextChanged(sender As Object, e As EventArgs) Handles biayatam.TextChanged, hrgservis.TextChanged
        ' Val reads only the leading digits of each box and treats an empty box as 0, so "25000"
        ' plus "5000" gives "30000". This runs when the extra cost or the service price changes.
        tothrg.Text = Val(hrgservis.Text) + Val(biayatam.Text)
    End Sub

    Private Sub gridtrans_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles gridtrans.CellContentDoubleClick

    End Sub

    ''' <summary>
    ''' Copies the current row into the input boxes, reading cells by position in load_table's
    ''' column order and skipping column 1, the customer name.
    ''' </summary>
    Private Sub gridtrans_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles gridtrans.CellDoubleClick
        If (gridtrans.RowCount > 0) Then
            Dim row As Integer
            With gridtrans
                row = .CurrentRow.Index
                notrans.Text = .Item(0, row).Value
                cbnoplat.SelectedItem = .Item(2, row).Value
                cbservice.SelectedItem = .Item(3, row).Value
                ' The cell value is converted implicitly to the picker's date.
                tanggalan.Value = .Item(4, row).Value
                keluhan.Text = .Item(5, row).Value
                ' Setting the extra cost recomputes tothrg from hrgservis. The next line then
                ' replaces it with the stored total.
                biayatam.Text = .Item(6, row).Value
                tothrg.Text = .Item(7, row).Value

            End With
        End If
    End Sub

    Private Sub edit_Click(sender As Object, e As EventArgs) Handles edit.Click
        Dim query As String

        connection()
        Try
            If cbnoplat.Text = "" Then
                MessageBox.Show("Nomer Plat tidak boleh kosong")
            Else
                ' The row is chosen by the hidden notrans. With no row double-clicked first,
                ' notrans is empty, no row is updated and the failure is shown.
                query = "update dalbevan.transaksi set noplat=@noplat, service=@service, tanggal=@tanggal, keluhan=@keluhan, biayatbh=@biayatbh, tothrg=@tothrg where notrans = @notrans"
                komen = New MySqlCommand(query, koneksi)
                komen.Parameters.AddWithValue("@noplat", cbnoplat.Text)
                komen.Parameters.AddWithValue("@service", cbservice.Text)
                komen.Parameters.AddWithValue("@tanggal", tanggalan.Value.ToString("yyyy-M-dd"))
                komen.Parameters.AddWithValue("@keluhan", keluhan.Text)
                komen.Parameters.AddWithValue("@biayatbh", biayatam.Text)
                komen.Parameters.AddWithValue("@tothrg", tothrg.Text)
                komen.Parameters.AddWithValue("@notrans", notrans.Text)
                pembaca = komen.ExecuteReader
                ' RecordsAffected reports how many rows the update matched, and 0 means no
                ' transaction had that notrans.
                If pembaca.RecordsAffected > 0 Then
                    MessageBox.Show("Data Berhasil diupdate")
                Else
                    MessageBox.Show("Data gagal diupdate")
                End If
                koneksi.Close()
                load_table()
            End If
            koneksi.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            koneksi.Dispose()
        End Try
    End Sub

    Private Sub delete_Click(sender As Object, e As EventArgs) Handles delete.Click
        Dim pesan As String

        connection()
        Try
            If (cbnoplat.Text = "") Then
                MessageBox.Show("Nomer Plat tidak boleh kosong")
            Else
                ' The prompt names the plate in the box, and the delete below needs that same
                ' plate together with the notrans from the last double-click.
                pesan = MessageBox.Show("Yakin ingin menghapus data dengan nomer plat : " & cbnoplat.Text, "Informasi", MessageBoxButtons.YesNo)
                If pesan = vbYes Then
                    Try
                        connection()
                        Dim query As String

                        ' The row removed is the one whose notrans was last filled by a
                        ' double-click, and only while its plate is the one the prompt showed.
                        query = "Delete from transaksi where notrans = @notrans and noplat = @noplat"
                        komen = New MySqlCommand(query, koneksi)
                        komen.Parameters.AddWithValue("@notrans", notrans.Text)
                        komen.Parameters.AddWithValue("@noplat", cbnoplat.Text)
                        pembaca = komen.ExecuteReader
                        ' A mismatched or empty notrans leaves zero rows affected, which shows the
                        ' failure message.
                        If pembaca.RecordsAffected > 0 Then
                            MessageBox.Show("Data berhasil di delete")
                        Else
                            MessageBox.Show("Data gagal di delete")
                        End If
                        koneksi.Close()
                    Catch ex As Exception
                        MessageBox.Show(ex.Message)
                    End Try

                ElseIf pesan = vbNo Then

                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            koneksi.Dispose()
        End Try
        ' The grid is reloaded after every path here, including a "No" answer and an empty plate.
        Call load_table()
    End Sub

End Class
