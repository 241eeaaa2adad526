<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm15PDFmalzeme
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
        Me.BtnOK = New System.Windows.Forms.Button()
        Me.Btniptal = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CboxMalzemeCins = New System.Windows.Forms.CheckedListBox()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnOK
        '
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BtnOK.Location = New System.Drawing.Point(0, 282)
        Me.BtnOK.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(417, 44)
        Me.BtnOK.TabIndex = 2
        Me.BtnOK.Text = "TAMAM"
        Me.BtnOK.UseVisualStyleBackColor = True
        '
        'Btniptal
        '
        Me.Btniptal.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Btniptal.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Btniptal.Location = New System.Drawing.Point(0, 326)
        Me.Btniptal.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Btniptal.Name = "Btniptal"
        Me.Btniptal.Size = New System.Drawing.Size(417, 44)
        Me.Btniptal.TabIndex = 3
        Me.Btniptal.Text = "İPTAL"
        Me.Btniptal.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CboxMalzemeCins)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox1.Size = New System.Drawing.Size(417, 282)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "MALZEMELER"
        '
        'CboxMalzemeCins
        '
        Me.CboxMalzemeCins.CheckOnClick = True
        Me.CboxMalzemeCins.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CboxMalzemeCins.FormattingEnabled = True
        Me.CboxMalzemeCins.Location = New System.Drawing.Point(4, 21)
        Me.CboxMalzemeCins.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.CboxMalzemeCins.Name = "CboxMalzemeCins"
        Me.CboxMalzemeCins.Size = New System.Drawing.Size(409, 257)
        Me.CboxMalzemeCins.Sorted = True
        Me.CboxMalzemeCins.TabIndex = 0
        '
        'Frm15PDFmalzeme
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Cornsilk
        Me.ClientSize = New System.Drawing.Size(417, 370)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.BtnOK)
        Me.Controls.Add(Me.Btniptal)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm15PDFmalzeme"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "YAZDIRALACAK MALZEME  SEÇİMİ"
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BtnOK As System.Windows.Forms.Button
    Friend WithEvents Btniptal As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CboxMalzemeCins As System.Windows.Forms.CheckedListBox
End Class
