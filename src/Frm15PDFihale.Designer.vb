<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm15PDFihale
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.CboxİHLtürü = New System.Windows.Forms.CheckedListBox
        Me.BtnOK = New System.Windows.Forms.Button
        Me.Btniptal = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.RBsonaEren = New System.Windows.Forms.RadioButton
        Me.RBdevamEden = New System.Windows.Forms.RadioButton
        Me.RBdurumTümü = New System.Windows.Forms.RadioButton
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CboxİHLtürü)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(300, 103)
        Me.GroupBox1.TabIndex = 7
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "İHALE TÜRLERİ"
        '
        'CboxİHLtürü
        '
        Me.CboxİHLtürü.CheckOnClick = True
        Me.CboxİHLtürü.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CboxİHLtürü.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.CboxİHLtürü.FormattingEnabled = True
        Me.CboxİHLtürü.Items.AddRange(New Object() {"21/F (PAZARLIK)", "22/D (DOĞRUDAN TEMİN)", "AÇIK İHALE"})
        Me.CboxİHLtürü.Location = New System.Drawing.Point(4, 21)
        Me.CboxİHLtürü.Margin = New System.Windows.Forms.Padding(4)
        Me.CboxİHLtürü.Name = "CboxİHLtürü"
        Me.CboxİHLtürü.Size = New System.Drawing.Size(292, 78)
        Me.CboxİHLtürü.Sorted = True
        Me.CboxİHLtürü.TabIndex = 0
        '
        'BtnOK
        '
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BtnOK.Enabled = False
        Me.BtnOK.Location = New System.Drawing.Point(0, 234)
        Me.BtnOK.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(300, 44)
        Me.BtnOK.TabIndex = 5
        Me.BtnOK.Text = "TAMAM"
        Me.BtnOK.UseVisualStyleBackColor = True
        '
        'Btniptal
        '
        Me.Btniptal.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Btniptal.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Btniptal.Location = New System.Drawing.Point(0, 278)
        Me.Btniptal.Margin = New System.Windows.Forms.Padding(4)
        Me.Btniptal.Name = "Btniptal"
        Me.Btniptal.Size = New System.Drawing.Size(300, 44)
        Me.Btniptal.TabIndex = 6
        Me.Btniptal.Text = "İPTAL"
        Me.Btniptal.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.RBsonaEren)
        Me.GroupBox2.Controls.Add(Me.RBdevamEden)
        Me.GroupBox2.Controls.Add(Me.RBdurumTümü)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(0, 103)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(300, 131)
        Me.GroupBox2.TabIndex = 8
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "İHALE DURUMU"
        '
        'RBsonaEren
        '
        Me.RBsonaEren.AutoSize = True
        Me.RBsonaEren.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.RBsonaEren.Location = New System.Drawing.Point(69, 91)
        Me.RBsonaEren.Name = "RBsonaEren"
        Me.RBsonaEren.Size = New System.Drawing.Size(143, 22)
        Me.RBsonaEren.TabIndex = 0
        Me.RBsonaEren.Text = "SONA ERENLER"
        Me.RBsonaEren.UseVisualStyleBackColor = True
        '
        'RBdevamEden
        '
        Me.RBdevamEden.AutoSize = True
        Me.RBdevamEden.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.RBdevamEden.Location = New System.Drawing.Point(69, 63)
        Me.RBdevamEden.Name = "RBdevamEden"
        Me.RBdevamEden.Size = New System.Drawing.Size(153, 22)
        Me.RBdevamEden.TabIndex = 0
        Me.RBdevamEden.Text = "DEVAM EDENLER"
        Me.RBdevamEden.UseVisualStyleBackColor = True
        '
        'RBdurumTümü
        '
        Me.RBdurumTümü.AutoSize = True
        Me.RBdurumTümü.Checked = True
        Me.RBdurumTümü.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.RBdurumTümü.Location = New System.Drawing.Point(69, 35)
        Me.RBdurumTümü.Name = "RBdurumTümü"
        Me.RBdurumTümü.Size = New System.Drawing.Size(70, 22)
        Me.RBdurumTümü.TabIndex = 0
        Me.RBdurumTümü.TabStop = True
        Me.RBdurumTümü.Text = "TÜMÜ"
        Me.RBdurumTümü.UseVisualStyleBackColor = True
        '
        'Frm15PDFihale
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.SpringGreen
        Me.ClientSize = New System.Drawing.Size(300, 322)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.BtnOK)
        Me.Controls.Add(Me.Btniptal)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm15PDFihale"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "YAZDIRILACAK İHALE TÜRÜ SEÇİMİ"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CboxİHLtürü As System.Windows.Forms.CheckedListBox
    Friend WithEvents BtnOK As System.Windows.Forms.Button
    Friend WithEvents Btniptal As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents RBsonaEren As System.Windows.Forms.RadioButton
    Friend WithEvents RBdevamEden As System.Windows.Forms.RadioButton
    Friend WithEvents RBdurumTümü As System.Windows.Forms.RadioButton
End Class
