Imports WindowsApplication3.Tests.Layar

''' <summary>
''' Checks the monitor and report forms against two seeded transactions for one customer: one still
''' in service ('BS') and one with status 'SL'. The constructor empties and reseeds the tables
''' before each test, and each form runs inside Jalankan.
''' </summary>
Public Class LaporanTests
    Public Sub New()
        Sql("delete from transaksi; delete from pelanggan; insert into pelanggan values ('B 1 AA','111','Budi','Honda','2020-01-02');" &
            "insert into transaksi (noplat,service,tanggal,keluhan,biayatbh,tothrg,status) values " &
            "('B 1 AA','Turun mesin','2026-12-01','bocor oli','5000','135000','BS'),('B 1 AA','Tune up motor matic','2026-11-01','','','30000','SL')")
    End Sub

    <Fact>
    Public Sub Monitor_HanyaTransaksiYangMasihServis()
        Jalankan(Sub()
                     Dim f = Forms.frmmonitor
                     f.Show()
                     Assert.Equal(1, f.gridmonitor.Rows.Count)
                     Assert.Equal("Budi", f.gridmonitor.Rows(0).Cells("Nama Pelanggan").Value)
                     Assert.Equal("bocor oli", f.gridmonitor.Rows(0).Cells("Keluhan").Value)
                 End Sub)
    End Sub

    <Fact>
    Public Sub Laporan_SemuaTransaksiDanJumlahTotalHarga()
        Jalankan(Sub()
                     Dim f = Forms.frmlaporan
                     f.Show()
                     Assert.Equal(2, f.gridlaporan.Rows.Count)
                     ' Only Total Harga is summed, so 135000 + 30000 = 165000. The 5000 in Biaya
                     ' Tambahan is not added on top.
                     Assert.Equal("Total Harga : Rp 165000,00", f.totalharga.Text)
                 End Sub)
    End Sub
End Class
