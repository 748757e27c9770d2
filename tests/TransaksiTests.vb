Imports WindowsApplication3
Imports WindowsApplication3.Tests.Layar

''' <summary>
''' Tests the transaction form: price totals, plate search, insert, edit, delete, and what a staff
''' account sees. The constructor reseeds two customers and two transactions with the fixed numbers
''' 1 and 2, so Transaksi can fetch them by number, and sets owner level 1. KlikGanda and Picu raise
''' the grid and combo box events that a user's input would raise.
''' </summary>
Public Class TransaksiTests
    Public Sub New()
        Sql("delete from transaksi; delete from pelanggan; insert into pelanggan values ('B 1 AA','111','Budi','Honda','2020-01-02'),('D 2 BB','222','Ani','Yamaha','2021-03-04');" &
            "insert into transaksi (notrans,noplat,service,tanggal,keluhan,biayatbh,tothrg,status) values " &
            "(1,'B 1 AA','Turun mesin','2026-12-01','bocor oli','5000','135000','BS'),(2,'D 2 BB','Tune up motor matic','2026-11-01','','','30000','SL')")
        level = 1
    End Sub

    Private Shared Function Transaksi(notrans As Integer) As Object
        ' concat_ws skips NULLs but keeps empty strings, so transaction 2, with empty keluhan and
        ' biayatbh, reads "D 2 BB|Tune up motor matic|2026-11-01|||30000|SL".
        Return Sql("select concat_ws('|',noplat,service,tanggal,keluhan,biayatbh,tothrg,status) from transaksi where notrans=" & notrans)
    End Function

    Private Shared Sub KlikGanda(f As frmtransaksi, baris As Integer)
        ' The current cell is set first, as a real double-click would select it.
        f.gridtrans.CurrentCell = f.gridtrans.Rows(baris).Cells(1)
        Picu(f.gridtrans, GetType(DataGridView), "OnCellDoubleClick", New DataGridViewCellEventArgs(1, baris))
    End Sub

    <Fact>
    Public Sub TotalHarga_MengikutiServiceDanBiayaTambahan()
        Jalankan(Sub()
                     Dim f = Forms.frmtransaksi
                     f.Show()
                     ' The service shown first costs 25000, so adding 5000 gives 30000. Index 2
                     ' costs 130000, so adding 5000 gives 135000.
                     Assert.Equal("25000", f.tothrg.Text)
                     f.biayatam.Text = "5000"
                     Assert.Equal("30000", f.tothrg.Text)
                     f.cbservice.SelectedIndex = 2
                     Assert.Equal("130000", f.hrgservis.Text)
                     Assert.Equal("135000", f.tothrg.Text)
                 End Sub)
    End Sub

    <Fact>
    Public Sub Cari_MenampilkanTransaksiPlatYangDiketik()
        Jalankan(Sub()
                     Dim f = Forms.frmtransaksi
                     f.Show()
                     Assert.Equal(2, JumlahBaris(f.gridtrans))
                     f.cbnoplat.Text = "D 2"
                     ' Setting Text from code does not raise TextUpdate, which a ComboBox raises
                     ' only for typed input, so the test raises it to run the search.
                     Picu(f.cbnoplat, GetType(ComboBox), "OnTextUpdate", EventArgs.Empty)
                     Assert.Equal(1, JumlahBaris(f.gridtrans))
                     Assert.Equal("D 2 BB", f.gridtrans.Rows(0).Cells(1).Value)
                     Assert.Equal("Status", f.gridtrans.Columns(7).HeaderText)
                 End Sub)
    End Sub

    <Fact>
    Public Sub Insert_MenyimpanTransaksiDanLastservSertaMenolakPlatKosong()
        Jalankan(Sub()
                     Dim f = Forms.frmtransaksi
                     f.Show()
                     Assert.Equal({"B 1 AA", "D 2 BB"}, f.cbnoplat.Items.Cast(Of String))
                     f.cbnoplat.SelectedItem = "D 2 BB"
                     f.cbservice.SelectedIndex = 1
                     f.tanggalan.Value = New Date(2026, 12, 15)
                     f.keluhan.Text = "rem blong"
                     f.biayatam.Text = "7000"
                     ' Tune up motor matic costs 30000, so with 7000 extra the stored total is
                     ' 37000 with status BS, and D 2 BB's lastserv moves to 2026-12-15.
                     f.Button2.PerformClick()
                     Assert.Equal(3, JumlahBaris(f.gridtrans))
                     f.cbnoplat.SelectedItem = "B 1 AA"
                     ' This fee text is too long for biayatbh. The database's error appears in
                     ' Pesan, the count stays at 3, and B 1 AA's lastserv is unchanged.
                     f.biayatam.Text = "5000 ganti busi dan oli"
                     f.Button2.PerformClick()
                     ' Clearing both the selection and the text leaves no plate, which the form
                     ' refuses.
                     f.cbnoplat.SelectedIndex = -1
                     f.cbnoplat.Text = ""
                     f.Button2.PerformClick()
                 End Sub)
        Assert.Equal({"Data Berhasil disimpan", "Data Berhasil disimpan", "Data too long for column 'biayatbh' at row 1", "Nomer Plat tidak boleh kosong", "Nomer Plat tidak boleh kosong"}, Pesan)
        Assert.Equal("D 2 BB|Tune up motor matic|2026-12-15|rem blong|7000|37000|BS", Transaksi(Sql("select max(notrans) from transaksi")))
        Assert.Equal(3L, Sql("select count(*) from transaksi"))
        Assert.Equal("2026-12-15", Sql("select date_format(lastserv,'%Y-%m-%d') from pelanggan where noplat='D 2 BB'"))
        Assert.Equal("2020-01-02", Sql("select date_format(lastserv,'%Y-%m-%d') from pelanggan where noplat='B 1 AA'"))
    End Sub

    <Fact>
    Public Sub Edit_MengubahTransaksiYangDiklikGanda()
        Jalankan(Sub()
                     Dim f = Forms.frmtransaksi
                     f.Show()
                     ' Double-clicking row 0 loads transaction 1 into the boxes, including its
                     ' number.
                     KlikGanda(f, 0)
                     Assert.Equal("1|B 1 AA|Turun mesin|2026-12-01|bocor oli|5000|135000",
                                  String.Join("|", f.notrans.Text, f.cbnoplat.Text, f.cbservice.Text, f.tanggalan.Value.ToString("yyyy-MM-dd"), f.keluhan.Text, f.biayatam.Text, f.tothrg.Text))
                     ' Index 0 is Tune up motor bebek at 25000, so with the kept 5000 the total
                     ' becomes 30000. Transaction 2 must stay untouched.
                     f.cbservice.SelectedIndex = 0
                     f.keluhan.Text = "ganti oli"
                     f.edit.PerformClick()
                 End Sub)
        Assert.Equal({"Data Berhasil diupdate"}, Pesan)
        Assert.Equal("B 1 AA|Tune up motor bebek|2026-12-01|ganti oli|5000|30000|BS", Transaksi(1))
        Assert.Equal("D 2 BB|Tune up motor matic|2026-11-01|||30000|SL", Transaksi(2))
    End Sub

    <Fact>
    Public Sub Delete_MenghapusHanyaJikaYa()
        Jalankan(Sub()
                     Dim f = Forms.frmtransaksi
                     f.Show()
                     KlikGanda(f, 1)
                     Jawab = DialogResult.No
                     f.delete.PerformClick()
                     Assert.Equal(2L, Sql("select count(*) from transaksi"))
                     Jawab = DialogResult.Yes
                     ' With Yes but the plate box switched to B 1 AA, the form asks about B 1 AA,
                     ' reports "Data gagal di delete" and removes nothing.
                     f.cbnoplat.SelectedItem = "B 1 AA"
                     f.delete.PerformClick()
                     Assert.Equal(2L, Sql("select count(*) from transaksi"))
                     f.cbnoplat.SelectedItem = "D 2 BB"
                     f.delete.PerformClick()
                 End Sub)
        Assert.Equal({"Yakin ingin menghapus data dengan nomer plat : D 2 BB", "Yakin ingin menghapus data dengan nomer plat : B 1 AA", "Data gagal di delete",
                      "Yakin ingin menghapus data dengan nomer plat : D 2 BB", "Data berhasil di delete"}, Pesan)
        Assert.Null(Transaksi(2))
        Assert.NotNull(Transaksi(1))
    End Sub

    <Fact>
    Public Sub Staf_TidakMelihatEditDanDelete()
        ' The level is set before the form is shown. At staff level 2, the edit and delete buttons
        ' are hidden while Button2 stays visible.
        level = 2
        Jalankan(Sub()
                     Dim f = Forms.frmtransaksi
                     f.Show()
                     Assert.False(f.edit.Visible)
                     Assert.False(f.delete.Visible)
                     Assert.True(f.Button2.Visible)
                 End Sub)
    End Sub
End Class
