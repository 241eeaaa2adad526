''' <summary>
''' Which records the list PDF holds: the new-record dialog with a third choice for all of them.
''' </summary>
Public Class Frm30ListeYazdir
    Inherits Frm30YeniDTihale

    Friend WithEvents RBtümü As New System.Windows.Forms.RadioButton With {.AutoSize = True, .Location = New System.Drawing.Point(15, 75), .Name = "RBtümü", .Text = "TÜMÜ"}

    Public Sub New()
        MyBase.New()
        GroupBox1.Controls.Add(RBtümü)
        RBtümü.Checked = True
        GroupBox1.Text = "YAZDIRILACAK KAYITLAR"
        Text = "DOĞRUDAN TEMİN LİSTESİ"
    End Sub
End Class
