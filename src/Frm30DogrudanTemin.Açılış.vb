' Sizes the form to the primary screen, fills default dates and approver fields, then calls
' loaders that fill the form from the database. OnayYükle reads every dtonay row through conn and
' copies each row's name, duty and unit into one of four approver text box groups, chosen by its
' ünvan value. GridKomisyonÜyeleriDüzenle seeds the commission grid with six fixed rows. The
' principal defaults are set before OnayYükle, so a stored "Müdür" row overrides them.
Imports System.Data.OleDb
Partial Public Class Frm30DogrudanTemin
    Inherits System.Windows.Forms.Form

    Private Sub Frm30DogrudanTemin_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = AnaFrm.Icon
        CBoxMalzemeSeçTümü.Visible = False
        TxtMalzemeAdi.Visible = False
        'Ekran Çözünürlüğüne uygun büyüklükte oluşturması için
        Dim W As Integer = Screen.PrimaryScreen.Bounds.Width
        Dim H As Integer = Screen.PrimaryScreen.Bounds.Height
        ' The form takes four fifths of the screen in each direction; on a 1920x1080 screen that
        ' is 1536x864.
        Me.Size = New Size(CInt(W - W / 5), CInt(H - H / 5))
        ' The offset is one fifteenth of the screen size; on 1920x1080 the form sits at 128,72.
        Me.Location = New Point(CInt(W / 15), CInt(H / 15))
        DTimeTarih.Value = Now
        'bir günlük faturadan yararlanmak için Now.Date den bir gün çıkartıyoruz
        DTFaturaTarihi.Value = DateAdd("d", -1, Now.Date)
        Call KurumBilgileriYükleme()

        txtOnayMüdürAdSoyad.Text = KurumMüdür
        txtOnayMüdürGörev.Text = "Okul Müdürü"
        txtOnayMüdYrdAdSoyad.Text = ""
        txtOnayMüdYrdGörev.Text = ""
        OnayYükle()

        Call GridKomisyonÜyeleriDüzenle()
        Call MalzemeCinsiYükle()
        Call FirmaYükle()
        Call DTYükle()
        Call KomisyonYükle()
        Me.Cursor = System.Windows.Forms.Cursors.Default

    End Sub
    Public Sub OnayYükle()
        Dim SQL1 As String = "select * from dtonay"
        Dim sıra As Double = 0
        rs2 = New ADODB.Recordset
        rs2.Open(SQL1, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' EOF and BOF are both true only for an empty table, and then the defaults set in the load
        ' handler stay.
        If rs2.EOF And rs2.BOF Then
        Else
            rs2.MoveFirst()
            Do While rs2.EOF = False
                ' Rows with any other ünvan are skipped, and if two rows share a title the later
                ' row wins; appending "" turns a Null field into an empty string.
                If rs2.Fields("ünvan").Value = "Müdür" Then
                    txtOnayMüdürAdSoyad.Text = rs2.Fields("adsoyad").Value & ""
                    txtOnayMüdürGörev.Text = rs2.Fields("görev").Value & ""
                    txtOnayMüdürBirim.Text = rs2.Fields("birim").Value & ""
                End If
                If rs2.Fields("ünvan").Value = "Müdür Yardımcısı" Then
                    txtOnayMüdYrdAdSoyad.Text = rs2.Fields("adsoyad").Value & ""
                    txtOnayMüdYrdGörev.Text = rs2.Fields("görev").Value & ""
                    txtOnayMüdYrdBirim.Text = rs2.Fields("birim").Value & ""
                End If
                If rs2.Fields("ünvan").Value = "Malzeme Talep" Then
                    txtOnayMalzemeTalepAdSoyad.Text = rs2.Fields("adsoyad").Value & ""
                    txtOnayMalzemeTalepGörev.Text = rs2.Fields("görev").Value & ""
                    txtOnayMalzemeTalepBirim.Text = rs2.Fields("birim").Value & ""
                End If
                If rs2.Fields("ünvan").Value = "Teknik Müdür Yardımcısı" Then
                    txtOnayTeknikMüdYrdAdSoyad.Text = rs2.Fields("adsoyad").Value & ""
                    txtOnayTeknikMüdYrdGörev.Text = rs2.Fields("görev").Value & ""
                    txtOnayTeknikMüdYrdBirim.Text = rs2.Fields("birim").Value & ""
                End If

                rs2.MoveNext()
            Loop
        End If
        rs2.Close()
        rs2 = Nothing
    End Sub
    Public Sub GridKomisyonÜyeleriDüzenle()
        Dim sira() As String, grup As String
        ' Row 0 gets number 1 and "Başkan", and rows 1 to 5 get "Üye1" to "Üye5"; Rows(i) matches
        ' the new row only while the grid starts empty.
        For i As Integer = 0 To 5
            sira = New String() {(i + 1).ToString()}
            grup = "Üye" & i
            If i = 0 Then grup = "Başkan"
            GridKomisyonÜyeleri.Rows.Add(sira)
            GridKomisyonÜyeleri.Rows(i).Cells(1).Value = grup
        Next

        ' Sorting is turned off so that the chairman stays in the first row.
        For i As Integer = 0 To GridKomisyonÜyeleri.ColumnCount - 1
            GridKomisyonÜyeleri.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
        Next

    End Sub

End Class
