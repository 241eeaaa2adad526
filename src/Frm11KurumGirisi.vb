''' <summary>
''' Windows form for entering the institution's details, held in shared Kurum… variables. On load it
''' calls KurumBilgileriYükleme and then TxtDoldur, which copies those variables into the text
''' boxes. On save, the button handler copies the boxes back into the variables, and
''' KurumBilgiKaydet writes them to the kurum table.
''' </summary>
Public Class Frm11KurumGirisi

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub BtnKaydet_Click(sender As Object, e As EventArgs) Handles BtnKaydet.Click

        On Error GoTo HataVar
        ' The shared variables are set before KurumBilgiKaydet runs because it reads them, not the
        ' text boxes. An error here, or one thrown inside the save, jumps to HataVar and is passed
        ' to RealHata.
        KurumAdı = TxtKurumAdi.Text
        KurumKodu = TxtKurumKodu.Text
        Kurumili = Txtil.Text
        Kurumilçe = Txtilçe.Text
        KurumTelNo = TxtTelNo.Text
        KurumAdres = TxtAdres.Text
        KurumMüdür = TxtMüdür.Text
        KurumVergiDairesi = TxtVergiAdresi.Text
        KurumVergiNo = TxtVergiNo.Text
        KurumMail = TxtMail.Text
        KurumBilgiKaydet()
        Exit Sub
HataVar:
        Call RealHata(Err.Number, Err.Description)
    End Sub

    ''' <summary>
    ''' Edits the stored institution record in place, or adds it when there is none, so a failed
    ''' save leaves the old record. The kurum table is there: the start, data cleaning and restore
    ''' all make it.
    ''' </summary>
    Public Sub KurumBilgiKaydet()
        Dim Sorgu As String
        Sorgu = "select * from kurum"
        rs = New ADODB.Recordset
        Try
        rs.Open(Sorgu, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' EOF and BOF both true means the table has no rows, so one is added. Otherwise the
        ' assignments below overwrite whichever row the recordset is on first.
        If rs.EOF And rs.BOF Then rs.AddNew()
        rs.Fields("kurumkodu").Value = KurumKodu
        rs.Fields("kurumadi").Value = KurumAdı
        rs.Fields("kurumil").Value = Kurumili
        rs.Fields("kurumilce").Value = Kurumilçe
        rs.Fields("kurumtelno").Value = KurumTelNo
        rs.Fields("kurumadres").Value = KurumAdres
        rs.Fields("kurummüdür").Value = KurumMüdür
        rs.Fields("kurumvergidairesi").Value = KurumVergiDairesi
        rs.Fields("kurumvergino").Value = KurumVergiNo
        rs.Fields("kurummail").Value = KurumMail
        rs.Update()
        Finally
            ' The recordset is closed even when Open or Update throws. In that case the success
            ' message below is skipped.
            KayıtKapat(rs)
        End Try
        rs = Nothing
        MsgBox("KAYIT TAMAMLANDI.", MsgBoxStyle.Information, "BİLGİ")

    End Sub

    Private Sub Frm11KurumGirisi_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = AnaFrm.Icon
        ' TxtDoldur reads the shared variables, so it must run after KurumBilgileriYükleme.
        Call KurumBilgileriYükleme()
        Call TxtDoldur()
        Me.Cursor = Cursors.Default

    End Sub

    Sub TxtDoldur()
        On Error GoTo HataVar
        TxtKurumAdi.Text = KurumAdı
        TxtKurumKodu.Text = KurumKodu
        Txtil.Text = Kurumili
        Txtilçe.Text = Kurumilçe
        TxtTelNo.Text = KurumTelNo
        TxtAdres.Text = KurumAdres
        TxtMüdür.Text = KurumMüdür
        TxtVergiAdresi.Text = KurumVergiDairesi
        TxtVergiNo.Text = KurumVergiNo
        TxtMail.Text = KurumMail
        Exit Sub

' Errors while filling the boxes are only shown; the form still opens.
HataVar:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "HATA UYARISI ...")
    End Sub

End Class
