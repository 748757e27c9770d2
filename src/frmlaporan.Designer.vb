<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmlaporan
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
        Me.gridlaporan = New System.Windows.Forms.DataGridView()
        Me.totalharga = New System.Windows.Forms.Label()
        CType(Me.gridlaporan, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gridlaporan
        '
        Me.gridlaporan.AllowUserToAddRows = False
        Me.gridlaporan.AllowUserToDeleteRows = False
        Me.gridlaporan.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gridlaporan.Location = New System.Drawing.Point(12, 12)
        Me.gridlaporan.Name = "gridlaporan"
        Me.gridlaporan.ReadOnly = True
        Me.gridlaporan.Size = New System.Drawing.Size(640, 289)
        Me.gridlaporan.TabIndex = 0
        '
        'totalharga
        '
        Me.totalharga.AutoSize = True
        Me.totalharga.Location = New System.Drawing.Point(12, 310)
        Me.totalharga.Name = "totalharga"
        Me.totalharga.Size = New System.Drawing.Size(63, 13)
        Me.totalharga.TabIndex = 1
        Me.totalharga.Text = "Total Harga"
        '
        'frmlaporan
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(664, 335)
        Me.Controls.Add(Me.totalharga)
        Me.Controls.Add(Me.gridlaporan)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frmlaporan"
        Me.Text = "Laporan Transaksi"
        CType(Me.gridlaporan, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents gridlaporan As DataGridView
    Friend WithEvents totalharga As Label
End Class
