' Shows the pelanggan table from MySQL in a grid and lets the user search it by plate, refresh it,
' open a registration form, and edit or delete a customer through a right-click menu. load_table
' and Cari_data both fill gridpelanggan and then set the width and header of its first five
' columns by index. A right-click on a cell stores that row's plate in getcode. The Edit and
' Delete menu items then act on whatever plate getcode holds, so a right-click must come first.
' After an edit or a delete, load_table reloads the full list.
Imports MySql.Data.MySqlClient
Public Class frmdatapelanggan
    ''' <summary>
    ''' Reloads every customer row into the grid through a BindingSource, with the columns aliased
    ''' to display names. Any exception is shown in a message box. A failure before the DataSource
    ''' assignment leaves the grid showing what it had before.
    ''' </summary>
    Private Sub load_table()
        Dim adapter As New MySqlDataAdapter()
        Dim tabel As New DataTable()
        Dim bs As New BindingSource()
        connection()
        Try
            Dim query As String = "select noplat as 'No. Plat', noktp as 'No. KTP', nama as 'Nama Pelanggan', merk as 'Merk', lastserv as 'Servis Terakhir' from dalbevan.pelanggan"
            komen = New MySqlCommand(query, koneksi)
            adapter.SelectCommand = komen
            adapter.Fill(tabel)
            bs.DataSource = tabel
            gridpelanggan.DataSource = bs
            ' The column settings go by position, so the select list must keep noplat, noktp,
            ' nama, merk and lastserv in that order. With fewer than five columns these lines
            ' throw and land in the Catch.
            gridpelanggan.Columns(0).Width = 100
            gridpelanggan.Columns(0).HeaderText = "No. Plat"
            gridpelanggan.Columns(1).Width = 150
            gridpelanggan.Columns(1).HeaderText = "No. KTP"
            gridpelanggan.Columns(2).Width = 100
            gridpelanggan.Columns(2).HeaderText = "Nama"
            gridpelanggan.Columns(3).Width = 50
            gridpelanggan.Columns(3).HeaderText = "Merk"
            gridpelanggan.Columns(4).Width = 70
            gridpelanggan.Columns(4).HeaderText = "Last Service"
            adapter.Update(tabel)
            koneksi.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            koneksi.Dispose()
        End Try
    End Sub

    Private Sub frmdatapelanggan_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call load_table()
        ' When level is 2, the context menu that carries Edit and Delete is disabled.
        If (level = 2) Then
            ContextMenuStrip1.Enabled = False
        End If
    End Sub

    Private Sub gridpelanggan_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles gridpelanggan.CellContentClick
    End Sub
    'buat ngecari data
    Public Sub Cari_data()
        'deklarasi data adapter
        Dim adapter As MySqlDataAdapter
        ' Runs on every keystroke in TextBox1. The text is wrapped in % signs, so typing AB
        ' matches any plate containing AB anywhere. An empty box matches every row with a non-null
        ' plate.
        Dim tabel As New DataSet()
        connection()
        Try
            ' This selects every column under its raw name. The headers set below assume the
            ' table's first five columns come in the same order as load_table's select list.
            adapter = New MySqlDataAdapter("select * from pelanggan where noplat like @noplat", koneksi)
            adapter.SelectCommand.Parameters.AddWithValue("@noplat", "%" & TextBox1.Text & "%")
            adapter.Fill(tabel, "pelanggan")
            gridpelanggan.DataSource = tabel.Tables("pelanggan")
            gridpelanggan.Columns(0).Width = 100
            gridpelanggan.Columns(0).HeaderText = "No. Plat"
            gridpelanggan.Columns(1).Width = 150
            gridpelanggan.Columns(1).HeaderText = "No. KTP"
            gridpelanggan.Columns(2).Width = 100
            gridpelanggan.Columns(2).HeaderText = "Nama"
            gridpelanggan.Columns(3).Width = 50
            gridpelanggan.Columns(3).HeaderText = "Merk"
            gridpelanggan.Columns(4).Width = 70
            gridpelanggan.Columns(4).HeaderText = "Last Service"
        Catch ex As Exception
            MsgBox("Proses Pencarian Data Gagal, Silakan Cek Server" & vbCrLf & ex.Message, MsgBoxStyle.Information, "Cek Server")
        End Try
    End Sub
    'buat kalo search data
    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged
        Call Cari_data()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs)

    End Sub
    'insert data baru ke database
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        NewRegistrationForm.Show()
    End Sub
    'refresh data lama
    Private Sub Button4_Click_1(sender As Object, e As EventArgs) Handles Button4.Click
        Call load_table()
    End Sub

    Private Sub ContextMenuStrip1_Opening(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip1.Opening

    End Sub
    'edit di context menu
    Private Sub EditToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EditToolStripMenuItem.Click
        Call tampil_edit()
    End Sub

    Private Sub gridpelanggan_CellMouseUp(sender As Object, e As DataGridViewCellMouseEventArgs) Handles gridpelanggan.CellMouseUp
        If e.Button = Windows.Forms.MouseButtons.Right AndAlso e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 Then
            ' Select the row under mouse pointer
            gridpelanggan.Rows(e.RowIndex).Selected = True
            Dim RowIndex As Integer = e.RowIndex
            'set the second cell of that row as the current cell
            gridpelanggan.CurrentCell = gridpelanggan.Rows(e.RowIndex).Cells(1)
            'show the ContextMenuStrip at the relative position
            ContextMenuStrip1.Show(gridpelanggan, e.Location)
            'show the ContextMenuStrip at the absolute position
            ContextMenuStrip1.Show(System.Windows.Forms.Cursor.Position)
            ' getcode takes the plate in column 0, whichever cell was clicked. ContextMenuStrip.Show
            ' returns immediately, so this runs before the user picks Edit or Delete.
            getcode = gridpelanggan.Rows(e.RowIndex).Cells(0).Value
        End If

    End Sub

    Private Sub DeleteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteToolStripMenuItem.Click
        ' delete asks for confirmation itself, and the grid is reloaded afterwards whether or not
        ' the user confirmed.
        Call delete()
        Call load_table()
    End Sub

    'tampilkan data pelanggan getcode di form edit
    Private Sub tampil_edit()
        ' ketemu records whether a row with the stored plate was found. The edit dialog opens only
        ' in that case, after the connection has been released.
        Dim ketemu As Boolean = False
        connection()
        Try
            komen = New MySqlCommand("select * from dalbevan.pelanggan where noplat = @noplat", koneksi)
            komen.Parameters.AddWithValue("@noplat", getcode)
            pembaca = komen.ExecuteReader
            If pembaca.Read Then
                ketemu = True
                ' A DBNull in any of these columns throws and goes to the Catch. Because ketemu is
                ' already True by then, the dialog still opens with whatever fields were filled
                ' before the error.
                frmeditpelanggan.noplat.Text = pembaca("noplat")
                frmeditpelanggan.IdNumberBox.Text = pembaca("noktp")
                frmeditpelanggan.NameBox.Text = pembaca("nama")
                frmeditpelanggan.BrandBox.Text = pembaca("merk")
                frmeditpelanggan.lastserv.Value = pembaca("lastserv")
            End If
            koneksi.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            koneksi.Dispose()
        End Try
        If ketemu Then
            ' ShowDialog blocks until the edit form closes, so the reload runs only after it is
            ' dismissed.
            frmeditpelanggan.ShowDialog()
            Call load_table()
        End If
    End Sub

    'hapus pelanggan getcode
    Private Sub delete()
        Dim pesan As DialogResult
        ' Nothing touches the database unless the user answers Yes. getcode is the plate stored by
        ' the last right-click.
        pesan = MessageBox.Show("Yakin ingin menghapus data dengan nomer plat : " & getcode, "Informasi", MessageBoxButtons.YesNo)
        If pesan = DialogResult.Yes Then
            connection()
            Try
                komen = New MySqlCommand("delete from dalbevan.pelanggan where noplat = @noplat", koneksi)
                komen.Parameters.AddWithValue("@noplat", getcode)
                pembaca = komen.ExecuteReader
                ' The success message appears whenever the command runs without an exception, even
                ' if no row had that plate.
                MessageBox.Show("Data berhasil di delete")
                koneksi.Close()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            Finally
                koneksi.Dispose()
            End Try
        End If
    End Sub

    Private Sub gridpelanggan_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles gridpelanggan.CellContentDoubleClick

    End Sub

    Private Sub gridpelanggan_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles gridpelanggan.CellClick

    End Sub
End Class
