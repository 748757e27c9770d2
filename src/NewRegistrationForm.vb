' Saves a new customer record. On load, the date picker is set to display dates as year-month-day.
' Button1 checks that the plate, ID, name and brand are filled in, then inserts them with the
' last-service date as one parameterized row. It calls connection() first and uses the shared
' koneksi, komen and pembaca variables.
Imports MySql.Data.MySqlClient
Public Class NewRegistrationForm
    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs)

    End Sub

    Private Sub NewRegistrationForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lastserv.Format = DateTimePickerFormat.Custom
        lastserv.CustomFormat = "yyyy-MM-dd"
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Call connection()
        Try
            Dim sqlstr As String
            ' Only an exact empty string counts as missing, so a field holding only spaces passes,
            ' and Or evaluates all four checks.
            If noplat.Text = "" Or IdNumberBox.Text = "" Or NameBox.Text = "" Or BrandBox.Text = "" Then
                MessageBox.Show("Data ada yang kosong")
            Else
                sqlstr = "insert into dalbevan.pelanggan (noplat,noktp,nama,merk,lastserv)" + " values" _
                       + " (@noplat,@noktp,@nama,@merk,@lastserv)"
                komen = New MySqlCommand(sqlstr, koneksi)
                komen.Parameters.AddWithValue("@noplat", noplat.Text)
                komen.Parameters.AddWithValue("@noktp", IdNumberBox.Text)
                komen.Parameters.AddWithValue("@nama", NameBox.Text)
                komen.Parameters.AddWithValue("@merk", BrandBox.Text)
                ' The month is written unpadded, so month 3 is sent as 3 rather than 03, while the
                ' day keeps two digits.
                komen.Parameters.AddWithValue("@lastserv", lastserv.Value.ToString("yyyy-M-dd"))
                pembaca = komen.ExecuteReader
                MessageBox.Show("Data Berhasil disimpan")
            End If
            koneksi.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            ' This runs on every path, including a failed validation and a thrown exception, while
            ' the Close above is skipped when an error is raised.
            koneksi.Dispose()
        End Try
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs)
        frmtransaksi.Show()
        Me.Hide()
    End Sub

    Private Sub Button2_Click_1(sender As Object, e As EventArgs)

    End Sub
End Class
