<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm15PDFihallemalzemeleri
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
        Me.BtnOK = New System.Windows.Forms.Button
        Me.Btniptal = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.RBtnSFR2 = New System.Windows.Forms.RadioButton
        Me.RBtnSFR1 = New System.Windows.Forms.RadioButton
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnOK
        '
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BtnOK.Location = New System.Drawing.Point(0, 96)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(223, 32)
        Me.BtnOK.TabIndex = 4
        Me.BtnOK.Text = "TAMAM"
        Me.BtnOK.UseVisualStyleBackColor = True
        '
        'Btniptal
        '
        Me.Btniptal.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Btniptal.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Btniptal.Location = New System.Drawing.Point(0, 128)
        Me.Btniptal.Name = "Btniptal"
        Me.Btniptal.Size = New System.Drawing.Size(223, 32)
        Me.Btniptal.TabIndex = 5
        Me.Btniptal.Text = "İPTAL"
        Me.Btniptal.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RBtnSFR2)
        Me.GroupBox1.Controls.Add(Me.RBtnSFR1)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(223, 96)
        Me.GroupBox1.TabIndex = 6
        Me.GroupBox1.TabStop = False
        '
        'RBtnSFR2
        '
        Me.RBtnSFR2.AutoSize = True
        Me.RBtnSFR2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.RBtnSFR2.Location = New System.Drawing.Point(31, 53)
        Me.RBtnSFR2.Name = "RBtnSFR2"
        Me.RBtnSFR2.Size = New System.Drawing.Size(108, 19)
        Me.RBtnSFR2.TabIndex = 1
        Me.RBtnSFR2.Text = "Tümünü Yazdır"
        Me.RBtnSFR2.UseVisualStyleBackColor = True
        '
        'RBtnSFR1
        '
        Me.RBtnSFR1.AutoSize = True
        Me.RBtnSFR1.Checked = True
        Me.RBtnSFR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.RBtnSFR1.Location = New System.Drawing.Point(31, 20)
        Me.RBtnSFR1.Name = "RBtnSFR1"
        Me.RBtnSFR1.Size = New System.Drawing.Size(152, 19)
        Me.RBtnSFR1.TabIndex = 0
        Me.RBtnSFR1.TabStop = True
        Me.RBtnSFR1.Text = "SIFIR olanları yazdırma"
        Me.RBtnSFR1.UseVisualStyleBackColor = True
        '
        'Frm15PDFihallemalzemeleri
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.PaleTurquoise
        Me.ClientSize = New System.Drawing.Size(223, 160)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.BtnOK)
        Me.Controls.Add(Me.Btniptal)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "Frm15PDFihallemalzemeleri"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MALZEME SEÇİMİ"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BtnOK As System.Windows.Forms.Button
    Friend WithEvents Btniptal As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RBtnSFR2 As System.Windows.Forms.RadioButton
    Friend WithEvents RBtnSFR1 As System.Windows.Forms.RadioButton
End Class
