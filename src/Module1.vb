Module Module1
    Public koneksi As MySqlConnection
    Public komen As MySqlCommand
    Public pembaca As MySqlDataReader
    ' Level of the logged-in account: 1 the owner, 2 the staff who may only insert and list.
    Public level As Integer
    ' Plate of the customer right-clicked in frmdatapelanggan, for its Edit and Delete.
    Public getcode As String

    ''' <summary>
    ''' Makes a new koneksi to the database dalbevan and opens it.
    ''' </summary>
    Public Sub connection()
        koneksi = New MySqlConnection("server=localhost;user id=dalbevan;password=dalbevan;database=dalbevan")
        koneksi.Open()
    End Sub
End Module
