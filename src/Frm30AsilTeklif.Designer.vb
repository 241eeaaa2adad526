<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm30AsilTeklif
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GridKalemler = New System.Windows.Forms.DataGridView()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.LBLtoplam = New System.Windows.Forms.Label()
        Me.BtnKaydet = New System.Windows.Forms.Button()
        Me.Btniptal = New System.Windows.Forms.Button()
        CType(Me.GridKalemler, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GridKalemler: SR, CİNSİ, KODU, ADI, BİRİMİ, MİKTAR, BİRİM FİYAT, KDV %, TUTAR, KDV TUTARI, TOPLAM
        '
        Me.GridKalemler.AllowUserToAddRows = False
        Me.GridKalemler.AllowUserToDeleteRows = False
        Me.GridKalemler.RowHeadersVisible = False
        For Each başlık As String In {"SR", "CİNSİ", "KODU", "ADI", "BİRİMİ", "MİKTAR", "BİRİM FİYAT", "KDV %", "TUTAR", "KDV TUTARI", "TOPLAM"}
            Me.GridKalemler.Columns.Add(New System.Windows.Forms.DataGridViewTextBoxColumn With {.HeaderText = başlık, .ReadOnly = başlık <> "MİKTAR" AndAlso başlık <> "BİRİM FİYAT", .SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable})
        Next
        Me.GridKalemler.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.GridKalemler.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridKalemler.Name = "GridKalemler"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.LBLtoplam)
        Me.GroupBox1.Controls.Add(Me.BtnKaydet)
        Me.GroupBox1.Controls.Add(Me.Btniptal)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(900, 55)
        '
        'LBLtoplam
        '
        Me.LBLtoplam.AutoSize = True
        Me.LBLtoplam.Location = New System.Drawing.Point(12, 24)
        Me.LBLtoplam.Name = "LBLtoplam"
        Me.LBLtoplam.Text = "0"
        '
        'BtnKaydet
        '
        Me.BtnKaydet.Location = New System.Drawing.Point(560, 17)
        Me.BtnKaydet.Name = "BtnKaydet"
        Me.BtnKaydet.Size = New System.Drawing.Size(160, 27)
        Me.BtnKaydet.Text = "KAYDET"
        '
        'Btniptal
        '
        Me.Btniptal.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Btniptal.Location = New System.Drawing.Point(730, 17)
        Me.Btniptal.Name = "Btniptal"
        Me.Btniptal.Size = New System.Drawing.Size(160, 27)
        Me.Btniptal.Text = "İPTAL"
        '
        'Frm30AsilTeklif
        '
        Me.CancelButton = Me.Btniptal
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(900, 450)
        Me.Controls.Add(Me.GridKalemler)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "Frm30AsilTeklif"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.GridKalemler, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GridKalemler As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents LBLtoplam As System.Windows.Forms.Label
    Friend WithEvents BtnKaydet As System.Windows.Forms.Button
    Friend WithEvents Btniptal As System.Windows.Forms.Button
End Class
