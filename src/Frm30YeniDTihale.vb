Public Class Frm30YeniDTihale

    ''' <summary>
    ''' The type chosen on OK: "NORMAL" or "SÖZLEŞMELİ" (NDT or SDT serials); "TÜMÜ" when neither is
    ''' ticked, as Frm30ListeYazdir offers.
    ''' </summary>
    Public SözlesmeTürü As String

    Private Sub BtnOK_Click(sender As Object, e As EventArgs) Handles BtnOK.Click
        SözlesmeTürü = "TÜMÜ"
        If RBnormal.Checked Then SözlesmeTürü = "NORMAL"
        If RBsözlesmeli.Checked Then SözlesmeTürü = "SÖZLEŞMELİ"
    End Sub
End Class
