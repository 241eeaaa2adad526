<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm30YeniDTihale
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RBnormal = New System.Windows.Forms.RadioButton()
        Me.RBsözlesmeli = New System.Windows.Forms.RadioButton()
        Me.BtnOK = New System.Windows.Forms.Button()
        Me.Btniptal = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RBnormal)
        Me.GroupBox1.Controls.Add(Me.RBsözlesmeli)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(260, 100)
        Me.GroupBox1.Text = "DOĞRUDAN TEMİN TÜRÜ"
        '
        'RBnormal
        '
        Me.RBnormal.AutoSize = True
        Me.RBnormal.Checked = True
        Me.RBnormal.Location = New System.Drawing.Point(15, 25)
        Me.RBnormal.Name = "RBnormal"
        Me.RBnormal.Text = "NORMAL"
        '
        'RBsözlesmeli
        '
        Me.RBsözlesmeli.AutoSize = True
        Me.RBsözlesmeli.Location = New System.Drawing.Point(15, 50)
        Me.RBsözlesmeli.Name = "RBsözlesmeli"
        Me.RBsözlesmeli.Text = "SÖZLEŞMELİ"
        '
        'BtnOK
        '
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.Location = New System.Drawing.Point(12, 120)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(125, 27)
        Me.BtnOK.Text = "TAMAM"
        '
        'Btniptal
        '
        Me.Btniptal.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Btniptal.Location = New System.Drawing.Point(147, 120)
        Me.Btniptal.Name = "Btniptal"
        Me.Btniptal.Size = New System.Drawing.Size(125, 27)
        Me.Btniptal.Text = "İPTAL"
        '
        'Frm30YeniDTihale
        '
        Me.AcceptButton = Me.BtnOK
        Me.CancelButton = Me.Btniptal
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 159)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.BtnOK)
        Me.Controls.Add(Me.Btniptal)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "Frm30YeniDTihale"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "YENİ DOĞRUDAN TEMİN"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RBnormal As System.Windows.Forms.RadioButton
    Friend WithEvents RBsözlesmeli As System.Windows.Forms.RadioButton
    Friend WithEvents BtnOK As System.Windows.Forms.Button
    Friend WithEvents Btniptal As System.Windows.Forms.Button
End Class
