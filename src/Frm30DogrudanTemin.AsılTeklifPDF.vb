' Clicking the print button passes the first offer box text and chosen date to YazdirTeklif.
Imports System.Data.OleDb


Imports System.Windows.Forms.VisualStyles.VisualStyleElement.Window

Partial Public Class Frm30DogrudanTemin
    Inherits System.Windows.Forms.Form

    Private Sub BtnYazAsilTeklif_Click(sender As Object, e As EventArgs) Handles BtnYazAsilTeklif.Click

        ' ToShortDateString formats the date by the current culture.
        YazdirTeklif("Asıl-Teklif-", CBoxTeklif1.Text, "ASIL TEKLİF", DTAsılTeklif.Value.ToShortDateString)

    End Sub

End Class
