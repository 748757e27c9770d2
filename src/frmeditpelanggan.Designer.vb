<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmeditpelanggan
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.noplat = New System.Windows.Forms.TextBox()
        Me.IdNumberBox = New System.Windows.Forms.TextBox()
        Me.NameBox = New System.Windows.Forms.TextBox()
        Me.BrandBox = New System.Windows.Forms.TextBox()
        Me.lastserv = New System.Windows.Forms.DateTimePicker()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(29, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(45, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "No. Plat"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(29, 45)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "No. KTP"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(29, 80)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(35, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Nama"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(29, 120)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(31, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Merk"
        '
        'noplat
        '
        Me.noplat.Location = New System.Drawing.Point(146, 6)
        Me.noplat.Name = "noplat"
        Me.noplat.ReadOnly = True
        Me.noplat.Size = New System.Drawing.Size(100, 20)
        Me.noplat.TabIndex = 4
        '
        'IdNumberBox
        '
        Me.IdNumberBox.Location = New System.Drawing.Point(146, 38)
        Me.IdNumberBox.Name = "IdNumberBox"
        Me.IdNumberBox.Size = New System.Drawing.Size(100, 20)
        Me.IdNumberBox.TabIndex = 5
        '
        'NameBox
        '
        Me.NameBox.Location = New System.Drawing.Point(146, 73)
        Me.NameBox.Name = "NameBox"
        Me.NameBox.Size = New System.Drawing.Size(100, 20)
        Me.NameBox.TabIndex = 6
        '
        'BrandBox
        '
        Me.BrandBox.Location = New System.Drawing.Point(146, 113)
        Me.BrandBox.Name = "BrandBox"
        Me.BrandBox.Size = New System.Drawing.Size(100, 20)
        Me.BrandBox.TabIndex = 7
        '
        'lastserv
        '
        Me.lastserv.CustomFormat = "yyyy-MM-dd"
        Me.lastserv.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.lastserv.Location = New System.Drawing.Point(146, 156)
        Me.lastserv.Name = "lastserv"
        Me.lastserv.Size = New System.Drawing.Size(100, 20)
        Me.lastserv.TabIndex = 8
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(29, 162)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(78, 13)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Servis Terakhir"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(32, 190)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(214, 31)
        Me.Button1.TabIndex = 11
        Me.Button1.Text = "Update"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'frmeditpelanggan
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(273, 237)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.lastserv)
        Me.Controls.Add(Me.BrandBox)
        Me.Controls.Add(Me.NameBox)
        Me.Controls.Add(Me.IdNumberBox)
        Me.Controls.Add(Me.noplat)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmeditpelanggan"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Edit Pelanggan"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents noplat As TextBox
    Friend WithEvents IdNumberBox As TextBox
    Friend WithEvents NameBox As TextBox
    Friend WithEvents BrandBox As TextBox
    Friend WithEvents lastserv As DateTimePicker
    Friend WithEvents Label5 As Label
    Friend WithEvents Button1 As Button
End Class
