Public Class Frm23GeriYükleme
    Dim Bugün As Date
    Dim YedekYolu As String
    Dim ConnYedek   As New ADODB.Connection
    Dim rsYedek     As New ADODB.Recordset
    Private Sub BtnKapat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnKapat.Click
        Me.Close()
    End Sub
    Private Sub BtnYedekle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnYedekle.Click
        On Error GoTo Hata
        Dim YeniYedekYolu As String
        Dim OpenFD As New OpenFileDialog
        OpenFD.Title = "YEDEK VERİ TABANI KAYDET"
        OpenFD.Filter = "İHALE-TAKİP veri tabanı dosyası(*.itk)|*.itk|Tüm Dosyalar(*.*)|*.*"
10:     If OpenFD.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
            YeniYedekYolu = OpenFD.FileName
            ' An empty file name jumps back to label 10 and shows the dialog again.
            If YeniYedekYolu = "" Then
                GoTo 10
            End If


            YedekYolu = YeniYedekYolu
            BaglantıKapat()
            ' The backup is copied beside the current database first; the current database is deleted
            ' only after that copy succeeds. The connection is closed above before the file is touched.
            System.IO.File.Copy(YedekYolu, mdbYolu & ".tmp", True)
            System.IO.File.Delete(mdbYolu)

            System.IO.File.Move(mdbYolu & ".tmp", (mdbYolu))

            BaglantıAc()
            TablolarınKontrolü()

            MsgBox("Veritabanı geri yükleme işlemi tamamlandı.", MsgBoxStyle.Information, "BİLGİ")
        End If

        OpenFD.Dispose()
        Exit Sub
Hata:
        RealHata(Err.Number, Err.Description)
        ' A failed copy leaves the database closed: it is opened again.
        If conn Is Nothing Then BaglantıAc()
        If OpenFD IsNot Nothing Then OpenFD.Dispose()
    End Sub
End Class
