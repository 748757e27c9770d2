Imports WindowsApplication3
Imports WindowsApplication3.Tests.Layar

''' <summary>
''' Tests the login against one seeded account, staff with password rahasia at level 2. The
''' constructor resets level to 0, so a test can tell whether the form wrote it.
''' </summary>
Public Class LoginTests
    Public Sub New()
        Sql("delete from login; insert into login values ('staff','rahasia',2)")
        level = 0
    End Sub

    <Fact>
    Public Sub PasanganBenar_MengisiLevelDanMembukaFormOwner()
        Jalankan(Sub()
                     Dim f = Forms.frmlogin
                     f.Show()
                     f.username.Text = "staff"
                     f.password.Text = "rahasia"
                     f.Button1.PerformClick()
                     Assert.Equal(2, level)
                     Assert.True(Forms.frmowner.Visible)
                     Assert.False(f.Visible)
                 End Sub)
    End Sub

    <Fact>
    Public Sub PasswordSalahAtauKotakKosong_Ditolak()
        Jalankan(Sub()
                     Dim f = Forms.frmlogin
                     f.Show()
                     f.username.Text = "staff"
                     f.password.Text = "salah"
                     f.Button1.PerformClick()
                     f.password.Text = ""
                     f.Button1.PerformClick()
                     Assert.True(f.Visible)
                     Assert.False(Forms.frmowner.Visible)
                 End Sub)
        ' Pesan is read after Jalankan returns, in the order the messages appeared. The wrong
        ' password reaches the query and finds no row, while the emptied password box is refused
        ' before any query runs.
        Assert.Equal({"Username atau password salah", "Data ada yang kosong"}, Pesan)
        Assert.Equal(0, level)
    End Sub
End Class
