Imports WindowsApplication3
Imports WindowsApplication3.Tests.Layar

''' <summary>
''' Tests the customer screens: registering, searching by plate, and editing or deleting a
''' right-clicked customer. The constructor empties transaksi and pelanggan, seeds Budi on B 1 AA
''' and Ani on D 2 BB, and sets owner level 1. Each test drives the forms inside Jalankan, where
''' Jawab and Dialog answer the modal windows, and then checks the stored row through Pelanggan.
''' </summary>
Public Class PelangganTests
    Public Sub New()
        Sql("delete from transaksi; delete from pelanggan; insert into pelanggan values ('B 1 AA','111','Budi','Honda','2020-01-02'),('D 2 BB','222','Ani','Yamaha','2021-03-04')")
        level = 1
    End Sub

    Private Shared Function Pelanggan(noplat As String) As Object
        ' Returns the row's fields joined by '|', or Nothing when the plate has no row; the Null
        ' asserts rely on that. A stored 5 March 2026 reads 2026-03-05.
        Return Sql("select concat_ws('|',noktp,nama,merk,lastserv) from pelanggan where noplat='" & noplat & "'")
    End Function

    ' A right-click on the grid's cell, as the mouse gives it to gridpelanggan_CellMouseUp.
    Private Shared Sub KlikKanan(f As frmdatapelanggan, baris As Integer, kolom As Integer)
        ' The cell arguments take the column before the row. The mouse arguments give the right
        ' button, one click and no wheel delta.
        Picu(f.gridpelanggan, GetType(DataGridView), "OnCellMouseUp",
             New DataGridViewCellMouseEventArgs(kolom, baris, 1, 1, New MouseEventArgs(MouseButtons.Right, 1, 1, 1, 0)))
    End Sub

    <Fact>
    Public Sub DaftarBaru_MenyimpanPelangganDanMenolakKotakKosong()
        Jalankan(Sub()
                     Forms.frmdatapelanggan.Show()
                     Forms.frmdatapelanggan.Button1.PerformClick()
                     Dim f = Forms.NewRegistrationForm
                     Assert.True(f.Visible)
                     f.noplat.Text = "F 3 CC"
                     f.IdNumberBox.Text = "333"
                     f.NameBox.Text = "Cici"
                     f.BrandBox.Text = "Suzuki"
                     f.lastserv.Value = New Date(2026, 3, 5)
                     ' The first save stores F 3 CC. The second, with the name box blank, is
                     ' refused before any insert, so F 4 DD never appears.
                     f.Button1.PerformClick()
                     f.noplat.Text = "F 4 DD"
                     f.NameBox.Text = ""
                     f.Button1.PerformClick()
                 End Sub)
        Assert.Equal({"Data Berhasil disimpan", "Data ada yang kosong"}, Pesan)
        Assert.Equal("333|Cici|Suzuki|2026-03-05", Pelanggan("F 3 CC"))
        Assert.Null(Pelanggan("F 4 DD"))
    End Sub

    <Fact>
    Public Sub Cari_MenampilkanPlatYangCocok()
        Jalankan(Sub()
                     Dim f = Forms.frmdatapelanggan
                     f.Show()
                     Assert.Equal(2, JumlahBaris(f.gridpelanggan))
                     Assert.Equal("Nama", f.gridpelanggan.Columns(2).HeaderText)
                     ' Setting the search text is enough to refilter the grid to the plates
                     ' matching D 2, and the column headers survive the refill.
                     f.TextBox1.Text = "D 2"
                     Assert.Equal(1, JumlahBaris(f.gridpelanggan))
                     Assert.Equal("D 2 BB", f.gridpelanggan.Rows(0).Cells(0).Value)
                     Assert.Equal("Last Service", f.gridpelanggan.Columns(4).HeaderText)
                 End Sub)
    End Sub

    <Fact>
    Public Sub Edit_MengubahPelangganYangDiklikKanan()
        Dim isi As String = Nothing
        Jalankan(Sub()
                     Dim f = Forms.frmdatapelanggan
                     f.Show()
                     ' Row 1, column 2 is Ani's name cell.
                     KlikKanan(f, 1, 2)
                     ' Dialog is set before the menu click because the edit form opens modally.
                     ' Layar's timer then runs this action on that form and closes it.
                     Dialog = Sub(d As Form)
                                  Dim edit = DirectCast(d, frmeditpelanggan)
                                  isi = edit.noplat.Text & "|" & edit.NameBox.Text & "|" & edit.lastserv.Value.ToString("yyyy-MM-dd")
                                  edit.NameBox.Text = "Ani Baru"
                                  edit.lastserv.Value = New Date(2026, 12, 1)
                                  edit.Button1.PerformClick()
                              End Sub
                     f.EditToolStripMenuItem.PerformClick()
                     Assert.Equal("Ani Baru", f.gridpelanggan.Rows(1).Cells(2).Value)
                 End Sub)
        ' The edit form opened with the clicked customer's values, and only the name and date
        ' changed in the table.
        Assert.Equal("D 2 BB|Ani|2021-03-04", isi)
        Assert.Equal({"Data Berhasil diupdate"}, Pesan)
        Assert.Equal("222|Ani Baru|Yamaha|2026-12-01", Pelanggan("D 2 BB"))
    End Sub

    ' The right-click lands on the name, not the plate: Delete still takes the row's plate.
    <Fact>
    Public Sub Delete_DariSelNama_TidakMenyimpanDanYaMenghapus()
        Jalankan(Sub()
                     Dim f = Forms.frmdatapelanggan
                     f.Show()
                     KlikKanan(f, 1, 2)
                     ' With No the customer stays. With Yes it is deleted and the grid drops to
                     ' one row. The same question is asked both times.
                     Jawab = DialogResult.No
                     f.DeleteToolStripMenuItem.PerformClick()
                     Assert.NotNull(Pelanggan("D 2 BB"))
                     Jawab = DialogResult.Yes
                     f.DeleteToolStripMenuItem.PerformClick()
                     Assert.Equal(1, JumlahBaris(f.gridpelanggan))
                 End Sub)
        Dim tanya = "Yakin ingin menghapus data dengan nomer plat : D 2 BB"
        Assert.Equal({tanya, tanya, "Data berhasil di delete"}, Pesan)
        Assert.Null(Pelanggan("D 2 BB"))
        Assert.NotNull(Pelanggan("B 1 AA"))
    End Sub
End Class
