<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmtransaksi
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.tothrg = New System.Windows.Forms.TextBox()
        Me.biayatam = New System.Windows.Forms.TextBox()
        Me.tanggalan = New System.Windows.Forms.DateTimePicker()
        Me.keluhan = New System.Windows.Forms.RichTextBox()
        Me.gridtrans = New System.Windows.Forms.DataGridView()
        Me.cbservice = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.edit = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.hrgservis = New System.Windows.Forms.TextBox()
        Me.cbnoplat = New System.Windows.Forms.ComboBox()
        Me.delete = New System.Windows.Forms.Button()
        Me.notrans = New System.Windows.Forms.TextBox()
        CType(Me.gridtrans, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(35, 19)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(45, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "No. Plat"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(44, 50)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(36, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Servis"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(34, 121)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(46, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Tanggal"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(322, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(46, 13)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Keluhan"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 158)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(87, 13)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Biaya Tambahan"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(322, 158)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(63, 13)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Total Harga"
        '
        'tothrg
        '
        Me.tothrg.Location = New System.Drawing.Point(434, 155)
        Me.tothrg.Name = "tothrg"
        Me.tothrg.Size = New System.Drawing.Size(107, 20)
        Me.tothrg.TabIndex = 10
        '
        'biayatam
        '
        Me.biayatam.Location = New System.Drawing.Point(143, 155)
        Me.biayatam.Name = "biayatam"
        Me.biayatam.Size = New System.Drawing.Size(108, 20)
        Me.biayatam.TabIndex = 12
        '
        'tanggalan
        '
        Me.tanggalan.CustomFormat = ""
        Me.tanggalan.Location = New System.Drawing.Point(97, 115)
        Me.tanggalan.Name = "tanggalan"
        Me.tanggalan.Size = New System.Drawing.Size(183, 20)
        Me.tanggalan.TabIndex = 13
        '
        'keluhan
        '
        Me.keluhan.Location = New System.Drawing.Point(410, 13)
        Me.keluhan.Name = "keluhan"
        Me.keluhan.Size = New System.Drawing.Size(172, 96)
        Me.keluhan.TabIndex = 15
        Me.keluhan.Text = ""
        '
        'gridtrans
        '
        Me.gridtrans.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gridtrans.Location = New System.Drawing.Point(39, 237)
        Me.gridtrans.Name = "gridtrans"
        Me.gridtrans.Size = New System.Drawing.Size(543, 150)
        Me.gridtrans.TabIndex = 16
        '
        'cbservice
        '
        Me.cbservice.BackColor = System.Drawing.SystemColors.Window
        Me.cbservice.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbservice.FormattingEnabled = True
        Me.cbservice.Items.AddRange(New Object() {"Tune up motor matic", "Tune up motor bebek", "Turun Mesin"})
        Me.cbservice.Location = New System.Drawing.Point(97, 47)
        Me.cbservice.Name = "cbservice"
        Me.cbservice.Size = New System.Drawing.Size(121, 21)
        Me.cbservice.TabIndex = 17
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(118, 158)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(19, 17)
        Me.Label8.TabIndex = 18
        Me.Label8.Text = "Rp"
        Me.Label8.UseCompatibleTextRendering = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(249, 158)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(22, 13)
        Me.Label9.TabIndex = 19
        Me.Label9.Text = ",00"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(407, 158)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(21, 13)
        Me.Label10.TabIndex = 20
        Me.Label10.Text = "Rp"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(547, 158)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(22, 13)
        Me.Label11.TabIndex = 21
        Me.Label11.Text = ",00"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(39, 197)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 22
        Me.Button2.Text = "Insert"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(507, 197)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(75, 23)
        Me.Button3.TabIndex = 23
        Me.Button3.Text = "Daftar Baru"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'edit
        '
        Me.edit.Location = New System.Drawing.Point(120, 197)
        Me.edit.Name = "edit"
        Me.edit.Size = New System.Drawing.Size(75, 23)
        Me.edit.TabIndex = 24
        Me.edit.Text = "Edit"
        Me.edit.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(13, 83)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(68, 13)
        Me.Label12.TabIndex = 25
        Me.Label12.Text = "Harga Servis"
        '
        'hrgservis
        '
        Me.hrgservis.Location = New System.Drawing.Point(97, 80)
        Me.hrgservis.Name = "hrgservis"
        Me.hrgservis.Size = New System.Drawing.Size(121, 20)
        Me.hrgservis.TabIndex = 26
        '
        'cbnoplat
        '
        Me.cbnoplat.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cbnoplat.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbnoplat.FormattingEnabled = True
        Me.cbnoplat.Location = New System.Drawing.Point(97, 16)
        Me.cbnoplat.Name = "cbnoplat"
        Me.cbnoplat.Size = New System.Drawing.Size(121, 21)
        Me.cbnoplat.TabIndex = 27
        '
        'delete
        '
        Me.delete.Location = New System.Drawing.Point(205, 197)
        Me.delete.Name = "delete"
        Me.delete.Size = New System.Drawing.Size(75, 23)
        Me.delete.TabIndex = 28
        Me.delete.Text = "Delete"
        Me.delete.UseVisualStyleBackColor = True
        '
        'notrans
        '
        Me.notrans.Location = New System.Drawing.Point(268, 63)
        Me.notrans.Name = "notrans"
        Me.notrans.Size = New System.Drawing.Size(100, 20)
        Me.notrans.TabIndex = 29
        Me.notrans.Visible = False
        '
        'frmtransaksi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(618, 418)
        Me.Controls.Add(Me.notrans)
        Me.Controls.Add(Me.delete)
        Me.Controls.Add(Me.cbnoplat)
        Me.Controls.Add(Me.hrgservis)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.edit)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.cbservice)
        Me.Controls.Add(Me.gridtrans)
        Me.Controls.Add(Me.keluhan)
        Me.Controls.Add(Me.tanggalan)
        Me.Controls.Add(Me.biayatam)
        Me.Controls.Add(Me.tothrg)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.MaximizeBox = False
        Me.Name = "frmtransaksi"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Transaksi"
        CType(Me.gridtrans, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents tothrg As System.Windows.Forms.TextBox
    Friend WithEvents biayatam As System.Windows.Forms.TextBox
    Friend WithEvents tanggalan As System.Windows.Forms.DateTimePicker
    Friend WithEvents keluhan As System.Windows.Forms.RichTextBox
    Friend WithEvents gridtrans As System.Windows.Forms.DataGridView
    Friend WithEvents cbservice As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents edit As System.Windows.Forms.Button
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents hrgservis As System.Windows.Forms.TextBox
    Friend WithEvents cbnoplat As System.Windows.Forms.ComboBox
    Friend WithEvents delete As System.Windows.Forms.Button
    Friend WithEvents notrans As System.Windows.Forms.TextBox
End Class
