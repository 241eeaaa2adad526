''' <summary>
''' Lets the user tick eight groups of tables and empties them after confirmation, optionally
''' copying the database file to a user-chosen backup first. Every checkbox change and the
''' select-all button recompute whether the clear button is enabled, so it is enabled only while at
''' least one box is ticked. The clear handler asks twice, may call VeriTabanıYedekle, and reads the
''' shared YedekHatası flag that the backup's error handler sets to decide whether to go on. Then
''' TabloSil is called for each table of the ticked groups, and TablolarınKontrolü runs once at the
''' end.
''' </summary>
Public Class Frm21DataTemizleme

    Private Sub BtnSeç_Click(sender As System.Object, e As System.EventArgs) Handles BtnSeç.Click
        ' The button caption doubles as the toggle state. Each box whose value actually changes
        ' raises its own CheckedChanged, so the enable check may already run several times here.
        If BtnSeç.Text = "Tümünü Seç" Then
            CheckBox1.Checked = True : CheckBox2.Checked = True
            CheckBox3.Checked = True : CheckBox4.Checked = True
            CheckBox5.Checked = True : CheckBox6.Checked = True
            CheckBox7.Checked = True : CheckBox8.Checked = True
            BtnSeç.Text = "Seçimleri Kaldır"
        Else
            CheckBox1.Checked = False : CheckBox2.Checked = False
            CheckBox3.Checked = False : CheckBox4.Checked = False
            CheckBox5.Checked = False : CheckBox6.Checked = False
            CheckBox7.Checked = False : CheckBox8.Checked = False
            BtnSeç.Text = "Tümünü Seç"
        End If
        ' Runs even when no box changed value, so the button state is always refreshed.
        BtnTemizleENBtrue()
    End Sub
    ''' <summary>
    ''' Starts disabled and lets any ticked box enable it. With only CheckBox5 ticked, it goes
    ''' False, then True at that box's check.
    ''' </summary>
    Public Sub BtnTemizleENBtrue()
        BtnTemizle.Enabled = False
        If CheckBox1.Checked = True Then BtnTemizle.Enabled = True
        If CheckBox2.Checked = True Then BtnTemizle.Enabled = True
        If CheckBox3.Checked = True Then BtnTemizle.Enabled = True
        If CheckBox4.Checked = True Then BtnTemizle.Enabled = True
        If CheckBox5.Checked = True Then BtnTemizle.Enabled = True
        If CheckBox6.Checked = True Then BtnTemizle.Enabled = True
        If CheckBox7.Checked = True Then BtnTemizle.Enabled = True
        If CheckBox8.Checked = True Then BtnTemizle.Enabled = True
    End Sub
    Private Sub Frm21DataTemizleme_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.Icon = AnaFrm.Icon
        ' Applies the rule to the boxes' initial state before any user change.
        Call BtnTemizleENBtrue()
    End Sub
    Private Sub CheckBox1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox1.CheckedChanged
        Call BtnTemizleENBtrue()
    End Sub
    Private Sub CheckBox2_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Call BtnTemizleENBtrue()
    End Sub
    Private YedekYolu As String
    Private ConnYedek As New ADODB.Connection
    Private rsYedek As New ADODB.Recordset

    Private Bugün As Date
    Private YedekHatası As Boolean

    Private Sub BtnTemizle_Click(sender As System.Object, e As System.EventArgs) Handles BtnTemizle.Click
        On Error GoTo Hata
        Cursor = Cursors.WaitCursor
        Dim msj As String
        If MsgBox("Seçtiğiniz tabloların içeriğini temizlemek / silmek istiyor musunuz?", vbQuestion + vbYesNo, "UYARI") = vbYes Then
            msj = "VERİTABANINI (DATAYI) TEMİZLEMEDEN / SİLMEDEN ÖNCE YEDEK ALMANIZ TAVSİYE EDİLİR."
            ' Reset before the backup offer. Only the backup's error handler sets it, so declining
            ' the backup or cancelling the save dialog leaves it False and clearing goes ahead.
            YedekHatası = False
            If MsgBox(msj & vbNewLine & vbNewLine & "Şimdi yedek almak istiyor musunuz?", vbQuestion + vbYesNo, "UYARI") = vbYes Then VeriTabanıYedekle()
            If YedekHatası = True Then
                Cursor = Cursors.Default
                Exit Sub
            End If

            If CheckBox1.Checked = True Then TabloSil("kurum")
            If CheckBox2.Checked = True Then TabloSil("firma")
            If CheckBox3.Checked = True Then TabloSil("malzeme")
            If CheckBox4.Checked = True Then TabloSil("ihale")
            If CheckBox5.Checked = True Then TabloSil("ihalemalzeme")
            If CheckBox6.Checked = True Then TabloSil("faturalar")
            ' This group covers seven tables and the next group three. They are cleared in the
            ' listed order.
            If CheckBox7.Checked = True Then   'DT
                TabloSil("dogrudantemin")
                TabloSil("dtteklifler")
                TabloSil("dtmaliyet")
                TabloSil("dtmalzemeler")
                TabloSil("dtfirmalar")
                TabloSil("dtkomisyonlar")
                TabloSil("dtonay")
            End If
            If CheckBox8.Checked = True Then
                TabloSil("sözlesmeler")
                TabloSil("sözmalzemeler")
                TabloSil("sözmetni")
            End If
            ' Runs once, after all the selected deletions.
            TablolarınKontrolü()
            MsgBox("Data temizleme/silme işlemi tamamlandı.", vbInformation, "BİLGİ")
        End If
        Cursor = Cursors.Default
        Exit Sub
' An error stops the remaining deletions. Tables already passed to TabloSil are not restored, and
' the check and completion message are skipped.
Hata:
        Cursor = Cursors.Default
        Call RealHata(Err.Number, Err.Description)
    End Sub

    Public Sub VeriTabanıYedekle()
5:      On Error GoTo Hata
        Dim YedekAdı As String
        Dim saveDialog As New SaveFileDialog
        saveDialog.Title = "YEDEK VERİ TABANI KAYDET"
        saveDialog.Filter = "İHALE-TAKİP veri tabanı dosyası(*.itk)|*.itk|Tüm Dosyalar(*.*)|*.*"

        ' Cancelling copies nothing and raises no error.
        If saveDialog.ShowDialog <> DialogResult.Cancel Then
            YedekAdı = saveDialog.FileName
            Dim DosyaVarmı As Boolean = False
            DosyaVarmı = System.IO.File.Exists(YedekAdı)
            YedekYolu = YedekAdı
            If DosyaVarmı = True Then
                ' A file the user chose to replace is only swapped out after the new copy
                ' has been written completely.
                YedekYolu = YedekAdı & ".tmp"
            End If

            ' The connection is closed around the copy and reopened afterwards. Overwrite is True,
            ' so a leftover .tmp from an earlier run is replaced.
            Call BaglantıKapat()
10:         System.IO.File.Copy(mdbYolu, YedekYolu, True)
            ' Choosing an existing a.itk copies to a.itk.tmp, then deletes a.itk and renames the
            ' temporary file to a.itk.
            If DosyaVarmı = True Then
                System.IO.File.Delete(YedekAdı)
                System.IO.File.Move(YedekYolu, YedekAdı)
                YedekYolu = YedekAdı
            End If
            Call BaglantıAc()
            MsgBox("Veritabanı Yedekleme İşlemi Tamamlandı.", vbInformation, "BİLGİ")

        End If
        saveDialog.Dispose()
        Exit Sub
Hata:
        ' Makes BtnTemizle_Click return before any table is cleared.
        YedekHatası = True
        Call RealHata(Err.Number, Err.Description)
        ' A failed copy leaves the database closed: it is opened again.
        If conn Is Nothing Then BaglantıAc()
        If saveDialog IsNot Nothing Then saveDialog.Dispose()
    End Sub

    Private Sub CheckBox3_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox3.CheckedChanged
        Call BtnTemizleENBtrue()
    End Sub
    Private Sub CheckBox4_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox4.CheckedChanged
        Call BtnTemizleENBtrue()
    End Sub
    Private Sub CheckBox5_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox5.CheckedChanged
        Call BtnTemizleENBtrue()
    End Sub
    ''' <summary>
    ''' One handler serves three boxes.
    ''' </summary>
    Private Sub CheckBox6_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox6.CheckedChanged, CheckBox8.CheckedChanged, CheckBox7.CheckedChanged
        Call BtnTemizleENBtrue()
    End Sub
    Private Sub BtnKapat_Click(sender As System.Object, e As System.EventArgs) Handles BtnKapat.Click
        Call Me.Close()
    End Sub
End Class
