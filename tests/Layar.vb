Imports System.Reflection
Imports System.Threading
Imports WindowsApplication3

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Runs the program's forms on a thread of their own (so each test gets fresh default instances)
' and answers the modal dialogs that they open.
Friend Class Layar
    ' The text of each message box shown, in order.
    Public Shared Pesan As New List(Of String)
    ' The answer given to every message box.
    Public Shared Jawab As DialogResult
    ' Runs once on the first other modal form that opens (frmeditpelanggan), which is then closed.
    Public Shared Dialog As Action(Of Form)

    Public Shared ReadOnly Property Forms As Global.WindowsApplication3.My.MyProject.MyForms
        Get
            Return Global.WindowsApplication3.My.MyProject.Forms
        End Get
    End Property

    Public Shared Sub Jalankan(aksi As Action)
        Dim galat As Exception = Nothing
        Pesan.Clear()
        Jawab = DialogResult.OK
        Dialog = Nothing
        Dim t As New Thread(
            Sub()
                ' Two timers: Mono does not tick a timer again while its own Tick runs, and the
                ' dialog's action opens a message box that the other timer answers.
                Dim timers = {New System.Windows.Forms.Timer With {.Interval = 50}, New System.Windows.Forms.Timer With {.Interval = 50}}
                For Each tm In timers
                    AddHandler tm.Tick, AddressOf Jawabkan
                    tm.Start()
                Next
                Try
                    aksi()
                Catch ex As Exception
                    galat = ex
                End Try
                For Each tm In timers
                    tm.Dispose()
                Next
                For Each f In Application.OpenForms.Cast(Of Form).ToList()
                    f.Dispose()
                Next
            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        t.Join()
        If galat IsNot Nothing Then Throw New Exception(galat.ToString())
    End Sub

    Private Shared Sub Jawabkan(sender As Object, e As EventArgs)
        For Each f In Application.OpenForms.Cast(Of Form).ToList()
            If f.GetType().Name = "MessageBoxForm" Then
                Pesan.Add(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f))
                f.DialogResult = Jawab
            ElseIf f.Modal AndAlso Dialog IsNot Nothing Then
                Dim aksi = Dialog
                Dialog = Nothing
                aksi(f)
                f.Close()
            End If
        Next
    End Sub

    ' Calls a protected On... method of a control, as the user's input raises it.
    Public Shared Sub Picu(kontrol As Control, jenis As Type, nama As String, args As EventArgs)
        jenis.GetMethod(nama, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(kontrol, {args})
    End Sub

    ' Rows of a grid, without the empty row for a new entry.
    Public Shared Function JumlahBaris(grid As DataGridView) As Integer
        Return grid.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow)
    End Function

    ' Runs one statement on dalbevan through the program's own connection() and returns the first value.
    Public Shared Function Sql(query As String) As Object
        connection()
        Try
            Return New MySql.Data.MySqlClient.MySqlCommand(query, koneksi).ExecuteScalar()
        Finally
            koneksi.Dispose()
        End Try
    End Function
End Class
