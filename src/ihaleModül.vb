' Holds the program's shared database state and helpers: module-wide ADO connections and
' recordsets, openers and closers for the main Jet database and the users database, and a schema
' pass that creates any missing table or column as Text. KurumBilgileriYükleme and
' TablolarınKontrolü work on conn, so BaglantıAc must run before them, while the user-database
' methods open and close connKUL themselves. TabloKontrol, KurumBilgileriYükleme,
' KullanıcıİslemKayder and RealHata reassign or clear the same global rs, and KolonKontrolEt_Ekle
' does the same with rs2, so these calls must not overlap with other use of those recordsets.
' Smaller helpers parse cell values, open documents, drop tables and spell amounts out in Turkish
' words through cevir.
Imports System.Runtime.InteropServices

Module ihaleModül
    ''' <summary>
    ''' Created with the module; each KolonKontrolEt_Ekle call replaces rs2 and leaves it Nothing,
    ''' so anything held in it is lost after a schema check.
    ''' </summary>
    Public rs0 As New ADODB.Recordset
    Public rs1 As New ADODB.Recordset
    Public rs2 As New ADODB.Recordset
    ''' <summary>
    ''' conn points at dataitkp.mdb and connKUL at ihlkul.mdb; each is Nothing until its opener runs
    ''' and again after its closer, so every closer needs a matching open before it.
    ''' </summary>
    Public conn As ADODB.Connection, connKUL As ADODB.Connection
    Public mdbYoluKUL As String  'kullanıcılar veritabanının yolu
    Public KulKontrol As Boolean, KullanıcıTipi As String, KulAdı As String, KulSifre As String
    ''' <summary>
    ''' Shared working recordset: TabloKontrol, KurumBilgileriYükleme and KullanıcıİslemKayder each
    ''' assign a new one and leave it Nothing, so a caller must not keep its own rows in rs across
    ''' these calls.
    ''' </summary>
    Public rs As ADODB.Recordset
    Public mdbYolu As String    'dataitkp.mdb veri tabanının yolu
    Public YöneticiSifre As String    'Veri tanları denetim tablolarına müdahalede kullanılan büyük Yönetici Sifresi bu değişken tarafından tutulur
    Public VTsifre As String 'Veri tabanı şifresi bu değişken tarafından tutulur
    Public bClose As Boolean    'Formların yükleme işlemin de formun penceresinde kapatma özelliği etkisiz kılınır. Kapatmak içim işi bitince aktif kılınır.
    'KURUM KONTROL
    Public KurumAdı As String, KurumKodu As String, Kurumili As String, Kurumilçe As String,
        KurumTelNo As String, KurumAdres As String, KurumMüdür As String, KurumVergiDairesi As String,
        KurumVergiNo As String, KurumMail As String
    'INPUT BOX DÖNEN DEĞER
    Public intInputBoxCancel As Integer
    '==========================================================================================
    Public Sub KurumBilgileriYükleme()
1:      On Error GoTo Hata

        ' Copies the kurum table into the Kurum globals and needs conn already opened by
        ' BaglantıAc. Any error jumps to Hata, which closes whatever rs is left and shows the
        ' message instead of raising it.
        Dim Tsql As String

        Tsql = "select * from kurum"

2:      rs = New ADODB.Recordset
3:      rs.Open(Tsql, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' An empty table leaves every Kurum global with whatever value it had before; with several
        ' rows each one overwrites the same globals, so the last row read wins.
        If (rs.EOF And rs.BOF) Then
4:      Else
5:          rs.MoveFirst()
6:          Do While (rs.EOF = False) 'BOF SONU KADAR OLUŞTURULUR
7:              KurumAdı = rs.Fields("kurumadi").Value & ""
                ' Appending "" to each field value turns a Null field into an empty string; these
                ' field names must match the kurum columns that TablolarınKontrolü adds.
                KurumKodu = rs.Fields("kurumkodu").Value & ""
                Kurumili = rs.Fields("kurumil").Value & ""
                Kurumilçe = rs.Fields("kurumilce").Value & ""
                KurumMüdür = rs.Fields("kurummüdür").Value & ""
                KurumTelNo = rs.Fields("kurumtelno").Value & ""
                KurumAdres = rs.Fields("kurumadres").Value & ""
                KurumVergiDairesi = rs.Fields("kurumvergidairesi").Value & ""
                KurumVergiNo = rs.Fields("kurumvergino").Value & ""
                KurumMail = rs.Fields("kurummail").Value & ""

8:              rs.MoveNext()
9:          Loop
10:     End If
        ' Reached only on success; the error path below closes through KayıtKapat, which also
        ' copes with rs never having opened.
        rs.Close()
        rs = Nothing

        Exit Sub
' The error is shown with Err.Description and not raised again, so a caller cannot tell a failed
' load from an empty table.
Hata:
11:     KayıtKapat(rs)
12:     rs = Nothing
13:     MsgBox(Err.Description.ToString, MsgBoxStyle.MsgBoxHelp, "Hata Uyarısı")

    End Sub
    '======================================================================================================================
    Public Sub BaglantıAc()
        ' Builds a Jet 4.0 OLE DB connection string for dataitkp.mdb in the executable's folder
        ' and opens conn; it also sets YöneticiSifre and VTsifre. TabloSil calls it again to
        ' reopen conn.
        Dim bosluk As Boolean = False
1:      conn = New ADODB.Connection
2:      mdbYolu = Application.StartupPath & "\dataitkp.mdb"    'Veri tabanı geçici olarak Debug Klasörünüz altında bulunmaktadır
3:      YöneticiSifre = "SIFRE_PLACEHOLDER"  'Büyük Yönetici Şifresi
        VTsifre = "SIFRE_PLACEHOLDER"    'Veri Tabanı Şİfresi

        ' The password goes in the Jet OLEDB:Database Password property and the file path in Data
        ' Source.
        Dim TümYol As String = "Provider=Microsoft.Jet.OLEDB.4.0;Jet OLEDB:Database Password= " & VTsifre & " ;Data Source=" & mdbYolu
4:      conn.Open(TümYol)
    End Sub
    '======================================================================================================================
    Public Sub BaglantıKapat()
        ' Needs an open conn; afterwards conn is Nothing, so BaglantıAc must run again before any
        ' method that uses conn.
        conn.Close()
        conn = Nothing
    End Sub
    '======================================================================================================================
    Public Sub BaglantıAcKul()
        ' Same pattern as BaglantıAc but for ihlkul.mdb on connKUL; it writes YöneticiSifre and
        ' VTsifre too, so those globals hold whatever the last opener set.
        Dim bosluk As Boolean = False
1:      connKUL = New ADODB.Connection


2:      mdbYoluKUL = Application.StartupPath & "\ihlkul.mdb"
3:      YöneticiSifre = "SIFRE_PLACEHOLDER"  'Büyük Yönetici Şifresi
        VTsifre = "SIFRE_PLACEHOLDER"    'Veri Tabanı Şİfresi

        Dim TümYol As String = "Provider=Microsoft.Jet.OLEDB.4.0;Jet OLEDB:Database Password= " & VTsifre & " ;Data Source=" & mdbYoluKUL
4:      connKUL.Open(TümYol)

    End Sub
    '======================================================================================================================
    Public Sub BaglantıKapatKul()
        ' Needs connKUL open; both user-database methods call this at their end, leaving connKUL
        ' Nothing.
        connKUL.Close()
        connKUL = Nothing
    End Sub
    '======================================================================================================================
    Public Sub KullanıcıİslemKayder(xKullanıcıTipi As String, xKullanıcıAdi As String, xKulSifre As String, xİslem As String)

        ' Opened outside Try, so a failed open raises to the caller without reaching the Finally
        ' that closes connKUL.
        BaglantıAcKul()
        Try

        Dim Tsql As String

        rs = New ADODB.Recordset
        ' The whole table is opened only to get an updatable recordset for AddNew; each call
        ' appends one row and never edits an existing one.
        Tsql = "Select * from kullanıcılar"

        rs.Open(Tsql, connKUL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        rs.AddNew()
        rs.Fields("kultipi").Value = xKullanıcıTipi
        rs.Fields("kuladi").Value = xKullanıcıAdi
        ' The stored password is the output of ihaleModülPssw.Sifrele, not the argument as given;
        ' tarih gets the local time of the call.
        rs.Fields("parola").Value = ihaleModülPssw.Sifrele(xKulSifre)
        rs.Fields("tarih").Value = Now()
        rs.Fields("islem").Value = xİslem
        rs.Update()
        Finally
            ' Runs on success and failure: KayıtKapat cancels an AddNew left pending by a failed
            ' Update before closing, then connKUL is closed. There is no Catch, so the error still
            ' reaches the caller.
            KayıtKapat(rs)
            rs = Nothing
            BaglantıKapatKul()
        End Try
    End Sub
    '======================================================================================================================
    Public Function BelgeAç(ByVal DosyaYolu As String) As Process
        ' Process.Start opens a document through the Windows shell; Mono elsewhere starts only
        ' programs that way, so there the document goes to xdg-open, its path with folder slashes.
        If Environment.OSVersion.Platform = PlatformID.Win32NT Then Return Process.Start(DosyaYolu)
        ' Quoting the path keeps one that contains spaces as a single argument to xdg-open.
        Return Process.Start(New ProcessStartInfo("xdg-open", """" & DosyaYolu.Replace("\", "/") & """") With {.UseShellExecute = False})
    End Function
    '======================================================================================================================
    Public Function StrPtr(ByVal obj As Object) As Integer


        ' Pins obj only long enough to read its address, frees the handle, and returns that
        ' address narrowed to Int32 by ToInt32.
        Dim objHandle As GCHandle = GCHandle.Alloc((obj), GCHandleType.Pinned)
        Dim strPointerValue As Integer = objHandle.AddrOfPinnedObject().ToInt32()
        objHandle.Free()
        StrPtr = strPointerValue
    End Function
    '======================================================================================================================
    Public Sub TabloSil(ByRef Ad As String)
        ' The name is joined into the SQL as given; afterwards conn is closed and reopened through
        ' BaglantıAc, so conn must be open before the call and is a new connection after it.
        conn.Execute("Drop TABLE " & Ad)
        conn.Close()
        conn = Nothing
        Call BaglantıAc()

    End Sub
    '======================================================================================================================
    Public Sub TabloKontrolKullanıcı()
        ' Opens connKUL itself and closes it at the end, unlike TablolarınKontrolü, which expects
        ' conn to be open already.
        BaglantıAcKul()
        Dim Ad As String
        Ad = "kullanıcılar"
        'KULLANICILAR
        If Not TabloKontrol(connKUL, Ad) Then
            ' A new table gets only a Text column named sıra; every other column is added by the
            ' KolonKontrolEt_Ekle calls that follow, so rerunning on an existing database only
            ' fills in what is missing.
            connKUL.Execute("Create TABLE " & Ad & " (sıra Text)")

        End If
        KolonKontrolEt_Ekle(connKUL, Ad, "kultipi")
        KolonKontrolEt_Ekle(connKUL, Ad, "kuladi")
        KolonKontrolEt_Ekle(connKUL, Ad, "parola")
        KolonKontrolEt_Ekle(connKUL, Ad, "tarih")
        KolonKontrolEt_Ekle(connKUL, Ad, "islem")

        'ALT KULLANICILAR
        Ad = "altkullanıcılar"
        If Not TabloKontrol(connKUL, Ad) Then
            connKUL.Execute("Create TABLE " & Ad & " (sıra Text)")

        End If

        KolonKontrolEt_Ekle(connKUL, Ad, "kuladi")
        KolonKontrolEt_Ekle(connKUL, Ad, "parola")

        BaglantıKapatKul()

    End Sub
    '======================================================================================================================
    Public Sub TablolarınKontrolü()
        ' Schema pass over the main database on conn, which must already be open: each table is
        ' created if absent, then each listed column that is missing is added. Columns are always
        ' added as Text, and existing ones are never altered, removed or retyped.
        Dim Ad As String
        Ad = "kurum"
        'KURUM TABLOSU
        If Not TabloKontrol(conn, Ad) Then
            conn.Execute("Create TABLE " & Ad & " (sıra Text)")
        End If

        'KURUM tablosu alanları

        KolonKontrolEt_Ekle(conn, Ad, "kurumadi")
        ' These are the columns KurumBilgileriYükleme reads; a name dropped here makes that load
        ' fail on a database built from scratch.
        KolonKontrolEt_Ekle(conn, Ad, "kurumkodu")
        KolonKontrolEt_Ekle(conn, Ad, "kurumil")
        KolonKontrolEt_Ekle(conn, Ad, "kurumilce")
        KolonKontrolEt_Ekle(conn, Ad, "kurummüdür")
        KolonKontrolEt_Ekle(conn, Ad, "kurumtelno")
        KolonKontrolEt_Ekle(conn, Ad, "kurumadres")
        KolonKontrolEt_Ekle(conn, Ad, "kurumvergidairesi")
        KolonKontrolEt_Ekle(conn, Ad, "kurumvergino")
        KolonKontrolEt_Ekle(conn, Ad, "kurummail")


        'Malzeme cinsleri tablosu kontrolü

        Ad = "malzemecinsi"
        If Not TabloKontrol(conn, Ad) Then
            conn.Execute("Create TABLE " & Ad & " (sıra Text)")


        End If

        'malzemecinsi tablosu alanları
        KolonKontrolEt_Ekle(conn, Ad, "cins")

        'Firmalar tablosu kontrolleri
        Ad = "firma"
        If Not TabloKontrol(conn, Ad) Then
            conn.Execute("Create TABLE " & Ad & " (sıra Text)")

        End If

        'Firmalar tablosu alanları
        KolonKontrolEt_Ekle(conn, Ad, "kodu")
        KolonKontrolEt_Ekle(conn, Ad, "adi")
        KolonKontrolEt_Ekle(conn, Ad, "il")
        KolonKontrolEt_Ekle(conn, Ad, "ilce")
        KolonKontrolEt_Ekle(conn, Ad, "adres")
        KolonKontrolEt_Ekle(conn, Ad, "email")
        KolonKontrolEt_Ekle(conn, Ad, "ibanno")
        KolonKontrolEt_Ekle(conn, Ad, "vergidairesi")
        KolonKontrolEt_Ekle(conn, Ad, "vergino")
        KolonKontrolEt_Ekle(conn, Ad, "yetkili1")
        KolonKontrolEt_Ekle(conn, Ad, "tel1")
        KolonKontrolEt_Ekle(conn, Ad, "yetkili2")
        KolonKontrolEt_Ekle(conn, Ad, "tel2")

        'Malzemeler tablosu kontrolü
        Ad = "malzeme"
        If Not TabloKontrol(conn, Ad) Then
            conn.Execute("Create TABLE " & Ad & " (sıra Text)")

        End If

        'malzemeler tablosu alanları
        KolonKontrolEt_Ekle(conn, Ad, "kodu")
        KolonKontrolEt_Ekle(conn, Ad, "cinsi")
        KolonKontrolEt_Ekle(conn, Ad, "adi")
        KolonKontrolEt_Ekle(conn, Ad, "birimi")
        KolonKontrolEt_Ekle(conn, Ad, "kdv")

        'İhaleler tablosu kontrolleri
        Ad = "ihale"
        If Not TabloKontrol(conn, Ad) Then
            conn.Execute("Create TABLE " & Ad & " (sıra Text)")

        End If

        'ihaleler tablosu alanları

        KolonKontrolEt_Ekle(conn, Ad, "kayitno")
        ' Dates such as bastarih and amounts are kept in Text columns like everything else, so
        ' they come back as strings and need converting, as Sayı does for numbers.
        KolonKontrolEt_Ekle(conn, Ad, "firma")
        KolonKontrolEt_Ekle(conn, Ad, "bastarih")
        KolonKontrolEt_Ekle(conn, Ad, "bittarih")
        KolonKontrolEt_Ekle(conn, Ad, "ihltarih")
        KolonKontrolEt_Ekle(conn, Ad, "türü")
        KolonKontrolEt_Ekle(conn, Ad, "adi")
        KolonKontrolEt_Ekle(conn, Ad, "cinsi")
        KolonKontrolEt_Ekle(conn, Ad, "süre")
        KolonKontrolEt_Ekle(conn, Ad, "durum")

        'ihalemalzeme  tablosu kontrolü
        Ad = "ihalemalzeme"
        If Not TabloKontrol(conn, Ad) Then
            conn.Execute("Create TABLE " & Ad & " (sıra Text)")

        End If

        'ihalemalzeme tablosu alanları

        KolonKontrolEt_Ekle(conn, Ad, "kayitno")
        KolonKontrolEt_Ekle(conn, Ad, "cins")
        KolonKontrolEt_Ekle(conn, Ad, "malkodu")
        KolonKontrolEt_Ekle(conn, Ad, "maladi")
        KolonKontrolEt_Ekle(conn, Ad, "birim")
        KolonKontrolEt_Ekle(conn, Ad, "miktar")
        KolonKontrolEt_Ekle(conn, Ad, "fiyat")
        KolonKontrolEt_Ekle(conn, Ad, "tutar")
        KolonKontrolEt_Ekle(conn, Ad, "kdv")
        KolonKontrolEt_Ekle(conn, Ad, "toptutar")
        KolonKontrolEt_Ekle(conn, Ad, "faturatarihi")
        KolonKontrolEt_Ekle(conn, Ad, "faturano")
        KolonKontrolEt_Ekle(conn, Ad, "alimmiktari")
        KolonKontrolEt_Ekle(conn, Ad, "öncekimiktari")

        'faturalar tablosu kontrolü
        Ad = "faturalar"
        If Not TabloKontrol(conn, Ad) Then
            conn.Execute("Create TABLE " & Ad & " (sıra Text)")

        End If

        'faturalar tablosu alanları

        KolonKontrolEt_Ekle(conn, Ad, "kayitno")
        KolonKontrolEt_Ekle(conn, Ad, "faturatarihi")
        KolonKontrolEt_Ekle(conn, Ad, "faturano")
        KolonKontrolEt_Ekle(conn, Ad, "malkodu")
        KolonKontrolEt_Ekle(conn, Ad, "maladi")
        KolonKontrolEt_Ekle(conn, Ad, "birimi")
        ' Column names are matched exactly as written, so ihalemiktarı here and alimmiktari in
        ' ihalemalzeme are separate names; changing a spelling adds a new empty column and leaves
        ' the old one in place.
        KolonKontrolEt_Ekle(conn, Ad, "ihalemiktarı")
        KolonKontrolEt_Ekle(conn, Ad, "öncekimiktarı")
        KolonKontrolEt_Ekle(conn, Ad, "alımmiktarı")
        KolonKontrolEt_Ekle(conn, Ad, "birimfiyatı")
        KolonKontrolEt_Ekle(conn, Ad, "kalanmiktar")
        KolonKontrolEt_Ekle(conn, Ad, "tutar")
        KolonKontrolEt_Ekle(conn, Ad, "kdv")
        KolonKontrolEt_Ekle(conn, Ad, "toplam")

        'Cetvel komisyonları tablosu kontrolleri
        Ad = "cetvelkomisyonlar"
        If Not TabloKontrol(conn, Ad) Then
            conn.Execute("Create TABLE " & Ad & " (sıra Text)")

        End If

        'Cetvel komisyonları tablosu alanları

        KolonKontrolEt_Ekle(conn, Ad, "komisyonadi")
        KolonKontrolEt_Ekle(conn, Ad, "Başkan")
        KolonKontrolEt_Ekle(conn, Ad, "Üye1")
        KolonKontrolEt_Ekle(conn, Ad, "Üye2")
        KolonKontrolEt_Ekle(conn, Ad, "Üye3")
        KolonKontrolEt_Ekle(conn, Ad, "Üye4")
        KolonKontrolEt_Ekle(conn, Ad, "Üye5")

        'Doğrudan temin işleri tablosunun kontrolü
        Ad = "dogrudantemin"
        If Not TabloKontrol(conn, Ad) Then

            conn.Execute("Create TABLE " & Ad & " (sıra Text)")

        End If

        'Doğrudan temin işleri tablosu alanları

        KolonKontrolEt_Ekle(conn, Ad, "dtsözlesme")
        ' Each of these 32 calls opens its own select * on dogrudantemin just to read the field
        ' list, so this block's cost grows with the number of columns listed.
        KolonKontrolEt_Ekle(conn, Ad, "serino")
        KolonKontrolEt_Ekle(conn, Ad, "kayıtno")
        KolonKontrolEt_Ekle(conn, Ad, "tarih")
        KolonKontrolEt_Ekle(conn, Ad, "sayi")
        KolonKontrolEt_Ekle(conn, Ad, "tanim")
        KolonKontrolEt_Ekle(conn, Ad, "nitelik")
        KolonKontrolEt_Ekle(conn, Ad, "miktar")
        KolonKontrolEt_Ekle(conn, Ad, "maliyet")
        KolonKontrolEt_Ekle(conn, Ad, "ödenek")
        KolonKontrolEt_Ekle(conn, Ad, "projeno")
        KolonKontrolEt_Ekle(conn, Ad, "bütce")
        KolonKontrolEt_Ekle(conn, Ad, "avans")
        KolonKontrolEt_Ekle(conn, Ad, "ihlüsül")
        KolonKontrolEt_Ekle(conn, Ad, "ilan")
        KolonKontrolEt_Ekle(conn, Ad, "döksatisbedeli")
        KolonKontrolEt_Ekle(conn, Ad, "fiyatfarki")
        KolonKontrolEt_Ekle(conn, Ad, "sözlesme")
        KolonKontrolEt_Ekle(conn, Ad, "sartname")
        KolonKontrolEt_Ekle(conn, Ad, "yeterlik")
        KolonKontrolEt_Ekle(conn, Ad, "ihldurumu")
        KolonKontrolEt_Ekle(conn, Ad, "yükfirma")
        KolonKontrolEt_Ekle(conn, Ad, "malzemecinsi")
        KolonKontrolEt_Ekle(conn, Ad, "komisyon")
        KolonKontrolEt_Ekle(conn, Ad, "teklif1")
        KolonKontrolEt_Ekle(conn, Ad, "teklif2")
        KolonKontrolEt_Ekle(conn, Ad, "teklif3")
        KolonKontrolEt_Ekle(conn, Ad, "faturatarihi")
        KolonKontrolEt_Ekle(conn, Ad, "aciklama")
        KolonKontrolEt_Ekle(conn, Ad, "maliyet1")
        KolonKontrolEt_Ekle(conn, Ad, "maliyet2")
        KolonKontrolEt_Ekle(conn, Ad, "maliyet3")

        'dtteklifler tablosu kontrolu
        Ad = "dtteklifler"
        If Not TabloKontrol(conn, Ad) Then

            conn.Execute("Create TABLE " & Ad & " (sıra Text)")

        End If

        KolonKontrolEt_Ekle(conn, Ad, "serino")
        KolonKontrolEt_Ekle(conn, Ad, "firma")
        KolonKontrolEt_Ekle(conn, Ad, "teklifdurumu")
        KolonKontrolEt_Ekle(conn, Ad, "cins")
        KolonKontrolEt_Ekle(conn, Ad, "malkodu")
        KolonKontrolEt_Ekle(conn, Ad, "maladi")
        KolonKontrolEt_Ekle(conn, Ad, "birim")
        KolonKontrolEt_Ekle(conn, Ad, "miktar")
        KolonKontrolEt_Ekle(conn, Ad, "kdvoranı")
        KolonKontrolEt_Ekle(conn, Ad, "fiyat")
        KolonKontrolEt_Ekle(conn, Ad, "tutar")
        KolonKontrolEt_Ekle(conn, Ad, "kdvtutar")
        KolonKontrolEt_Ekle(conn, Ad, "toptutar")

        'dtmaliyet tablosunun kontrolü
        Ad = "dtmaliyet"
        If Not TabloKontrol(conn, Ad) Then

            conn.Execute("Create TABLE " & Ad & " (sıra Text)")

        End If

        ' Same thirteen columns as dtteklifler above; keeping the two tables in step depends on
        ' editing both lists.
        KolonKontrolEt_Ekle(conn, Ad, "serino")
        KolonKontrolEt_Ekle(conn, Ad, "firma")
        KolonKontrolEt_Ekle(conn, Ad, "teklifdurumu")
        KolonKontrolEt_Ekle(conn, Ad, "cins")
        KolonKontrolEt_Ekle(conn, Ad, "malkodu")
        KolonKontrolEt_Ekle(conn, Ad, "maladi")
        KolonKontrolEt_Ekle(conn, Ad, "birim")
        KolonKontrolEt_Ekle(conn, Ad, "miktar")
        KolonKontrolEt_Ekle(conn, Ad, "kdvoranı")
        KolonKontrolEt_Ekle(conn, Ad, "fiyat")
        KolonKontrolEt_Ekle(conn, Ad, "tutar")
        KolonKontrolEt_Ekle(conn, Ad, "kdvtutar")
        KolonKontrolEt_Ekle(conn, Ad, "toptutar")

        'dtmalzemeler tablosunun kontrolü
        Ad = "dtmalzemeler"
        If Not TabloKontrol(conn, Ad) Then

            conn.Execute("Create TABLE " & Ad & " (sıra Text)")

        End If

        KolonKontrolEt_Ekle(conn, Ad, "serino")
        KolonKontrolEt_Ekle(conn, Ad, "cins")
        KolonKontrolEt_Ekle(conn, Ad, "malkodu")
        KolonKontrolEt_Ekle(conn, Ad, "maladi")
        KolonKontrolEt_Ekle(conn, Ad, "birim")
        KolonKontrolEt_Ekle(conn, Ad, "miktar")
        KolonKontrolEt_Ekle(conn, Ad, "fiyat")
        KolonKontrolEt_Ekle(conn, Ad, "tutar")
        KolonKontrolEt_Ekle(conn, Ad, "kdv")
        KolonKontrolEt_Ekle(conn, Ad, "toptutar")

        'dtfirmalar tablosunun kontrolü
        Ad = "dtfirmalar"
        If Not TabloKontrol(conn, Ad) Then

            conn.Execute("Create TABLE " & Ad & " (sıra Text)")

        End If

        KolonKontrolEt_Ekle(conn, Ad, "serino")
        KolonKontrolEt_Ekle(conn, Ad, "firmakodu")
        KolonKontrolEt_Ekle(conn, Ad, "firmaadı")

        'dtkomisyonlar tablosunun kontrolü
        Ad = "dtkomisyonlar"
        If Not TabloKontrol(conn, Ad) Then

            conn.Execute("Create TABLE " & Ad & " (sıra Text)")

        End If

        KolonKontrolEt_Ekle(conn, Ad, "komisyonadi")
        ' Same seven columns as cetvelkomisyonlar; a change to one list is not carried over to the
        ' other.
        KolonKontrolEt_Ekle(conn, Ad, "Başkan")
        KolonKontrolEt_Ekle(conn, Ad, "Üye1")
        KolonKontrolEt_Ekle(conn, Ad, "Üye2")
        KolonKontrolEt_Ekle(conn, Ad, "Üye3")
        KolonKontrolEt_Ekle(conn, Ad, "Üye4")
        KolonKontrolEt_Ekle(conn, Ad, "Üye5")

        'dtonay tablosunun kontrolü
        Ad = "dtonay"
        If Not TabloKontrol(conn, Ad) Then

            conn.Execute("Create TABLE " & Ad & " (sıra Text)")

        End If

        KolonKontrolEt_Ekle(conn, Ad, "ünvan")
        KolonKontrolEt_Ekle(conn, Ad, "adsoyad")
        KolonKontrolEt_Ekle(conn, Ad, "görev")
        KolonKontrolEt_Ekle(conn, Ad, "birim")

        'sözleşmeler tablosu kontrolü
        Ad = "sözlesmeler"
        If Not TabloKontrol(conn, Ad) Then

            conn.Execute("Create TABLE " & Ad & " (sıra Text)")

        End If

        'sözleşmeler tablosu alanları

        KolonKontrolEt_Ekle(conn, Ad, "ihlusulü")
        ' sözno also appears in sözmalzemeler and sözmetni, so renaming it here alone leaves those
        ' tables on the old name.
        KolonKontrolEt_Ekle(conn, Ad, "sözno")
        KolonKontrolEt_Ekle(conn, Ad, "ihlserino")
        KolonKontrolEt_Ekle(conn, Ad, "ihlkayıtno")
        KolonKontrolEt_Ekle(conn, Ad, "isadi")
        KolonKontrolEt_Ekle(conn, Ad, "konu")
        KolonKontrolEt_Ekle(conn, Ad, "bastarih")
        KolonKontrolEt_Ekle(conn, Ad, "bittarih")
        KolonKontrolEt_Ekle(conn, Ad, "süre")
        KolonKontrolEt_Ekle(conn, Ad, "tutar")
        KolonKontrolEt_Ekle(conn, Ad, "fazlaoran")
        KolonKontrolEt_Ekle(conn, Ad, "idareadi")
        KolonKontrolEt_Ekle(conn, Ad, "idareil")
        KolonKontrolEt_Ekle(conn, Ad, "idareilce")
        KolonKontrolEt_Ekle(conn, Ad, "idareadres")
        KolonKontrolEt_Ekle(conn, Ad, "idaretel")
        KolonKontrolEt_Ekle(conn, Ad, "teslimadresi")
        KolonKontrolEt_Ekle(conn, Ad, "teslimsekli")
        KolonKontrolEt_Ekle(conn, Ad, "idarevd")
        KolonKontrolEt_Ekle(conn, Ad, "idarevno")
        KolonKontrolEt_Ekle(conn, Ad, "yükleniciadi")
        KolonKontrolEt_Ekle(conn, Ad, "yükleniciil")
        KolonKontrolEt_Ekle(conn, Ad, "yükleniciilce")
        KolonKontrolEt_Ekle(conn, Ad, "yükleniciadres")
        KolonKontrolEt_Ekle(conn, Ad, "yüklenicitel")
        KolonKontrolEt_Ekle(conn, Ad, "yüklenicivd")
        KolonKontrolEt_Ekle(conn, Ad, "yüklenicivdno")

        'sözmalzemeler tablosu kontrolü
        Ad = "sözmalzemeler"
        If Not TabloKontrol(conn, Ad) Then

            conn.Execute("Create TABLE " & Ad & " (sıra Text)")

        End If

        'sözmalzemeler tablosu alanları

        KolonKontrolEt_Ekle(conn, Ad, "sözno")
        KolonKontrolEt_Ekle(conn, Ad, "cins")
        KolonKontrolEt_Ekle(conn, Ad, "malkodu")
        KolonKontrolEt_Ekle(conn, Ad, "maladi")
        KolonKontrolEt_Ekle(conn, Ad, "birim")
        KolonKontrolEt_Ekle(conn, Ad, "miktar")
        KolonKontrolEt_Ekle(conn, Ad, "fiyat")
        KolonKontrolEt_Ekle(conn, Ad, "tutar")
        KolonKontrolEt_Ekle(conn, Ad, "kdv")
        KolonKontrolEt_Ekle(conn, Ad, "toptutar")

        'sözmetni tablosunun kontrolü
        Ad = "sözmetni"
        If Not TabloKontrol(conn, Ad) Then

            conn.Execute("Create TABLE " & Ad & " (sıra Text)")

        End If

        ' maddeno is Text as well, so sorting on it orders by characters, for example "10" before
        ' "2".
        KolonKontrolEt_Ekle(conn, Ad, "sözno")
        KolonKontrolEt_Ekle(conn, Ad, "maddeno")
        KolonKontrolEt_Ekle(conn, Ad, "maddebaslik")
        KolonKontrolEt_Ekle(conn, Ad, "maddemetni")

    End Sub
    '======================================================================================================================
    Public Function TabloKontrol(ByVal xCon As ADODB.Connection, ByVal Ad As String) As Boolean
        ' Walks the adSchemaTables rowset of xCon and returns True at the first TABLE_NAME equal
        ' to Ad, False when none match; it uses the shared rs and leaves it Nothing.
        Dim sonuc As Boolean
        sonuc = False
        rs = xCon.OpenSchema(ADODB.SchemaEnum.adSchemaTables)
        Do While rs.EOF = False
            ' The rowset can also list system tables and views; only the name is compared.
            If rs.Fields.Item("TABLE_NAME").Value = Ad Then
                sonuc = True
                Exit Do
            End If
            rs.MoveNext()
        Loop
        rs.Close()
        rs = Nothing
        TabloKontrol = sonuc
    End Function
    '======================================================================================================================
    Public Sub KolonKontrolEt_Ekle(ByRef Baglantiadi As ADODB.Connection, ByRef TabloAdi As String, ByRef KolonAdi As String)

        ' Opens select * on the table through the shared rs2 to read its field names, then runs
        ' ALTER TABLE ADD with type Text if KolonAdi is not among them. The table must already
        ' exist or the open fails, which is why callers run TabloKontrol and create it first.
        Dim Varmi As Boolean
        Dim SorguSTR1, SorguSTR2 As String
        SorguSTR1 = "" : SorguSTR2 = ""
        Varmi = False
        SorguSTR2 = "select * from " & TabloAdi
        rs2 = New ADODB.Recordset
        rs2.Open(SorguSTR2, Baglantiadi, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' Stops at the first field whose name equals KolonAdi.
        For i = 0 To rs2.Fields.Count - 1
            If rs2.Fields(i).Name = KolonAdi Then
                Varmi = True
                Exit For
            End If
        Next
        rs2.Close()
        rs2 = Nothing
        ' Example: KolonKontrolEt_Ekle(conn, "firma", "tel2") on a firma table without tel2 runs
        ' "alter table firma add tel2 Text".
        If Not Varmi Then
            SorguSTR1 = "alter table " & TabloAdi & " add " & KolonAdi & " Text"
            Baglantiadi.Execute(SorguSTR1)
        End If
    End Sub
    '======================================================================================================================
    Sub RealHata(ByRef HataNo As Double, ByRef HataAdi As String)

        ' Shows the number and name; for error number 3705 only, it also drops the reference in
        ' the shared rs without closing it.
        MsgBox("HATA OLUŞTU: " & vbCrLf & "Hata kodu: " & HataNo & vbCrLf & "Hata Adı: " & HataAdi, MsgBoxStyle.MsgBoxHelp, "HATA UYARISI")
        If HataNo = 3705 Then
            rs = Nothing
        End If

    End Sub
    '======================================================================================================================
    ''' <summary>
    ''' Closes a recordset that an error may have left open, dropping a row it was still adding or
    ''' changing first (ADO refuses to close during an edit); one that never opened is left alone.
    ''' </summary>
    Sub KayıtKapat(xKayıt As ADODB.Recordset)
        If xKayıt Is Nothing OrElse xKayıt.State = ADODB.ObjectStateEnum.adStateClosed Then Exit Sub
        If xKayıt.EditMode <> ADODB.EditModeEnum.adEditNone Then xKayıt.CancelUpdate()
        xKayıt.Close()
    End Sub
    '======================================================================================================================
    ''' <summary>A number of a cell or a field in the current culture, an empty or non-numeric one being 0.</summary>
    Function Sayı(xDeger As Object) As Double
        ' The function's own return variable receives the parsed value; concatenating with ""
        ' turns Nothing into text before parsing.
        Double.TryParse(xDeger & "", Sayı)
    End Function
    '======================================================================================================================
    Function ParaCevir(ByVal para As Double)
        ' Whole amounts get just the lira words; otherwise the fraction times 100 is spelled as
        ' kuruş. Example: 1250.75 gives "BinİkiYüzElli  TL YetmişBeş  KR".
        If Not IsNumeric(para) Then
            Return "Hata"
        End If
        If para - Int(para) = 0 Then
            Return cevir(para) + "  TL "
        Else
            Dim tam, kürüsat As String
            tam = cevir(Int(para))
            ' cevir rounds this product half to even, so 3.125 gives 12.5 and then Onİki kuruş.
            kürüsat = cevir((para - Int(para)) * 100)
            kürüsat = Mid(kürüsat, 1, 1) + Mid(kürüsat, 2, Len(kürüsat) - 1)
            Return tam + "  TL " + kürüsat + "  KR"
        End If
    End Function
    '************************************************************************************************
    Function YaziyaCevir(ByVal para As Double)
        ' Same split as ParaCevir but with no currency words, joining the parts with Virgül; the
        ' fraction is always read as hundredths, so 3.5 gives "ÜçVirgülElli".
        If Not IsNumeric(para) Then
            Return "Hata"
        End If

        If para - Int(para) = 0 Then
            Return cevir(para)
        Else
            Dim tam, kürüsat As String
            tam = cevir(Int(para))
            kürüsat = cevir((para - Int(para)) * 100)
            kürüsat = Mid(kürüsat, 1, 1) + Mid(kürüsat, 2, Len(kürüsat) - 1)
            Return tam + "Virgül" + kürüsat
        End If

    End Function

    ''' <summary>
    ''' Spells a rounded number in Turkish words with no spaces by padding it to 15 digits and
    ''' reading five groups of three, from trilyon down to units. Example: 1250 gives
    ''' "BinİkiYüzElli", 0 gives "Sıfır" and -5 gives "EksiBeş".
    ''' </summary>
    Private Function cevir(ByVal sayi As Double)
        ' A holds unit words and B tens words, both indexed by digit; C holds group words indexed
        ' by group from the left; D and E start at index 1, leaving element 0 unused.
        Dim A(9), B(9), C(4) As String, D(15), E(3) As Object, s As String, i As Integer, r, t As String
        Dim f As Integer

        'bir bin milyon trilyon y.s katsayıları

        A(0) = ""
        A(1) = "Bir"
        A(2) = "İki"
        A(3) = "Üç"
        A(4) = "Dört"
        A(5) = "Beş"
        A(6) = "Altı"
        A(7) = "Yedi"
        A(8) = "Sekiz"
        A(9) = "Dokuz"
        '10 100 1000   luk basamak
        B(0) = ""
        B(1) = "On"
        B(2) = "Yirmi"
        B(3) = "Otuz"
        B(4) = "Kırk"
        B(5) = "Elli"
        B(6) = "Altmış"
        B(7) = "Yetmiş"
        B(8) = "Seksen"
        B(9) = "Doksan"
        'bölükler
        C(0) = "Trilyon"
        C(1) = "Milyar"
        C(2) = "Milyon"
        C(3) = "Bin"
        C(4) = ""
        '--------------------------------------------------------------------------------
        'Eksi kısmı tespit
        s = Str(Math.Round(sayi, 0))
        If Left(s, 1) = " " Then f = 1 Else f = 0 'eksi kısmı tespit ediliyor
        s = Right(s, Len(s) - 1) 'sayının başındaki işaret karakteri siliniyor
        ' More than 15 digits returns HATA, so the largest value spelled is 999,999,999,999,999.
        If Len(s) > 15 Then Return "HATA"
        ' Example: 1250 becomes 000000000001250, giving the groups 000, 000, 000, 001 and 250.
        s = s.PadLeft(15, "0") ' Başına sıfır ekle toplam 15 rakam olsun
        For i = 1 To 15
            D(i) = Val(Mid$(s, i, 1))  '15 basamak 15 eleman oluştur
        Next
        r = ""
        t = ""
        For x = 0 To 4
            E(1) = D(x * 3 + 1)
            E(2) = D(x * 3 + 2)
            E(3) = D(x * 3 + 3)
            ' A hundreds digit of 1 gives Yüz alone and 0 gives nothing; group 250 yields İkiYüz,
            ' then Elli, then the empty unit word.
            If E(1) = 0 Then t = "" Else If E(1) = 1 Then t = "Yüz" Else t = A(E(1)) + "Yüz"
            t = t + B(E(2)) + A(E(3))
            ' An all-zero group stays empty and gets no group word, so 1000000 reads BirMilyon
            ' with nothing after it.
            If t <> "" Then t = t + C(x)
            ' Only the thousands group drops Bir, so 1000 reads Bin while 1000000 keeps BirMilyon.
            If x = 3 And t = "BirBin" Then t = "Bin"
            r = r + t
        Next x
        If r = "" Then r = "sıfır"
        ' f is 0 only for a negative input.
        If f = 0 Then r = "eksi" + r
        ' Only the first letter is upper-cased; the rest keeps the capitals built into the word
        ' tables.
        Return UCase(Mid(r, 1, 1)) + Mid(r, 2, Len(r) - 1)

    End Function

    '************************************************************************************************

End Module
