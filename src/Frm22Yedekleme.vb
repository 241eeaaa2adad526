''' <summary>
''' Copies the application's database file, whose path is in mdbYolu, to a location picked in a save
''' dialog. VeriTabanıYedekle closes the shared connection before the copy and reopens it
''' afterwards. Any error jumps to a handler that reports through RealHata and reopens the
''' connection when conn is Nothing.
''' </summary>
Public Class Frm22Yedekleme
    Dim Bugün As Date
    Dim YedekYolu As String
    Dim ConnYedek   As New ADODB.Connection
    Dim rsYedek     As New ADODB.Recordset

    Private Sub BtnKapat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnKapat.Click
        Me.Close()
    End Sub

    Private Sub BtnYedekle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnYedekle.Click
        VeriTabanıYedekle()
    End Sub
    Sub VeriTabanıYedekle()
5:      On Error GoTo Hata
        Dim YeniYedekYolu As String
        Dim SaveFD As New SaveFileDialog
        SaveFD.Title = "YEDEK VERİ TABANI KAYDET"
        SaveFD.Filter = "İHALE-TAKİP veri tabanı dosyası(*.itk)|*.itk|Tüm Dosyalar(*.*)|*.*"
        Dim DosyaVarMı As Boolean
        ' Cancelling skips the copy entirely; only the dialog is disposed.
        If SaveFD.ShowDialog <> Windows.Forms.DialogResult.Cancel Then
            YeniYedekYolu = SaveFD.FileName
            DosyaVarMı = False
            DosyaVarMı = System.IO.File.Exists(YeniYedekYolu)
            ' File.Copy below runs without overwrite and throws if the target already exists, so
            ' any other file at the chosen path is deleted first.
            If DosyaVarMı = True AndAlso Not String.Equals(System.IO.Path.GetFullPath(YeniYedekYolu), System.IO.Path.GetFullPath(mdbYolu), StringComparison.OrdinalIgnoreCase) Then
                System.IO.File.Delete(YeniYedekYolu)
            End If
            ' The chosen path is kept in the form field YedekYolu, which the copy reads.
            YedekYolu = YeniYedekYolu
            BaglantıKapat()
    10:     System.IO.File.Copy((mdbYolu), YedekYolu)
            ' Reached only if the copy succeeded; a failed copy goes to Hata instead.
            BaglantıAc()
            MsgBox("Veritabanı Yedekleme İşlemi Tamamlandı.", MsgBoxStyle.Information, "BİLGİ")
        End If

        SaveFD.Dispose()
        ' Keeps the normal path from running into the error handler.
        Exit Sub
Hata:
        RealHata(Err.Number, Err.Description)
        ' A failed copy leaves the database closed: it is opened again.
        If conn Is Nothing Then BaglantıAc()
        If SaveFD IsNot Nothing Then SaveFD.Dispose()
    End Sub
End Class
