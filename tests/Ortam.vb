' Helpers of the tests: the program started as its own start does, and the dialogs it opens answered
' from a timer (a modal dialog blocks the test otherwise).

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Module Ortam
    Public Const GenelParola As String = "812338"
    Private hazır As Boolean
    Private cevaplanıyor As Boolean

    ''' <summary>The program's folder as its start command lays it: working folder and fonts.</summary>
    Sub Hazırla()
        If hazır Then Exit Sub
        Environment.CurrentDirectory = Application.StartupPath
        Dim kök As String = Application.StartupPath
        Do Until Directory.Exists(Path.Combine(kök, "stubs"))
            kök = Path.GetDirectoryName(kök)
        Loop
        ' A dialog that no test answers is reported and closed, so that it cannot block the run.
        Dim bekçi As New Timer With {.Interval = 3000}
        AddHandler bekçi.Tick,
            Sub()
                For Each f As Form In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal AndAlso x.Visible AndAlso Not cevaplanıyor).ToList
                    Console.WriteLine("Beklenmeyen pencere kapatıldı: " & f.Text)
                    f.Close()
                Next
            End Sub
        bekçi.Start()
        Process.Start("sh", """" & Path.Combine(kök, "stubs", "windows-fonts.sh") & """ """ & Application.StartupPath & """").WaitForExit()
        hazır = True
    End Sub

    ''' <summary>
    ''' Starts the program on new databases: the main window opens, and its login is answered with
    ''' the user given. Returns the main window, its default instance.
    ''' </summary>
    Function ProgramıBaşlat() As AnaFrm
        Hazırla()
        Kapat()
        File.Delete(Path.Combine(Application.StartupPath, "dataitkp.mdb"))
        File.Delete(Path.Combine(Application.StartupPath, "ihlkul.mdb"))
        Return YenidenBaşlat(Giriş("Genel", "yönetici", GenelParola))
    End Function

    ''' <summary>Starts the program again on the databases as they are, answering its dialogs with the answers given.</summary>
    Function YenidenBaşlat(ParamArray cevaplar() As Action(Of Form)) As AnaFrm
        Kapat()
        Dim ana As AnaFrm = İHALE_TAKİP.My.MyProject.Forms.AnaFrm
        Cevapla(Sub() ana.Show(), cevaplar)
        Return ana
    End Function

    ''' <summary>Closes the main window if it is open, as the user would.</summary>
    Sub Kapat()
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
            f.Close()
        Next
        İHALE_TAKİP.My.MyProject.Forms.AnaFrm = Nothing
    End Sub

    ''' <summary>Adds a sub-user through Frm27AltKullanıcılar as the user does; returns the messages it showed.</summary>
    Function AltKullanıcıEkle(ad As String, parola As String, tekrar As String) As List(Of String)
        Dim frm As New Frm27AltKullanıcılar
        frm.Show()
        frm.TxtGenelsifre.Text = GenelParola
        frm.TxtAlt.Text = ad
        frm.TxtPRL1.Text = parola
        frm.TxtPRL2.Text = tekrar
        AltKullanıcıEkle = Cevapla(Sub() frm.Button2.PerformClick())
        frm.Close()
    End Function

    ''' <summary>An answer that fills the login and presses GİRİŞ.</summary>
    Function Giriş(tip As String, ad As String, parola As String) As Action(Of Form)
        Return Sub(f)
                   Dim g As FrmGiris = f
                   g.CBoxKulTipi.Text = tip
                   g.TxtKulAdı.Text = ad
                   g.TxtParola.Text = parola
                   g.BtnGiris.PerformClick()
               End Sub
    End Function

    ''' <summary>An answer that types metin into the dialog's text box and presses OK (InputBox).</summary>
    Function Yaz(metin As String) As Action(Of Form)
        Return Sub(f)
                   Kontroller(f).OfType(Of TextBox).First().Text = metin
                   f.DialogResult = DialogResult.OK
               End Sub
    End Function

    ''' <summary>An answer to a Save/Open file dialog: the file name typed, then Save/Open pressed.</summary>
    Function DosyaSeç(yol As String) As Action(Of Form)
        Return Sub(f)
                   Kontroller(f).OfType(Of ComboBox).First(Function(k) k.GetType() Is GetType(ComboBox) AndAlso k.DropDownStyle = ComboBoxStyle.DropDown).Text = yol
                   CType(f.AcceptButton, Button).PerformClick()
               End Sub
    End Function

    ''' <summary>Types değer into a grid cell as the user does, so that the grid's CellEndEdit runs.</summary>
    Sub Gir(grid As DataGridView, satır As Integer, sütun As Integer, değer As String)
        grid.CurrentCell = grid.Rows(satır).Cells(sütun)
        grid.BeginEdit(True)
        grid.EditingControl.Text = değer
        grid.EndEdit()
    End Sub

    ''' <summary>Clicks a button as the user does: first its tab page is brought to the front.</summary>
    Sub Tıkla(düğme As Button)
        Dim üst As Control = düğme.Parent
        Do Until üst Is Nothing
            If TypeOf üst Is TabPage Then CType(üst.Parent, TabControl).SelectedTab = üst
            üst = üst.Parent
        Loop
        düğme.PerformClick()
    End Sub

    ''' <summary>Raises a control's event as Windows Forms does, through its protected On… method.</summary>
    Sub Olay(kontrol As Control, yöntem As String, bilgi As EventArgs)
        kontrol.GetType().GetMethod(yöntem, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(kontrol, {bilgi})
    End Sub

    ''' <summary>Every control on a form, nested ones too.</summary>
    Function Kontroller(ana As Control) As List(Of Control)
        Dim liste As New List(Of Control)
        For Each k As Control In ana.Controls
            liste.Add(k)
            liste.AddRange(Kontroller(k))
        Next
        Return liste
    End Function

    ''' <summary>An answer that closes a message (OK).</summary>
    Public ReadOnly Tamam As Action(Of Form) = Sub(f) f.Close()
    ''' <summary>An answer of Yes to a question.</summary>
    Public ReadOnly Evet As Action(Of Form) = Sub(f) f.DialogResult = DialogResult.Yes
    ''' <summary>An answer of No to a question.</summary>
    Public ReadOnly Hayır As Action(Of Form) = Sub(f) f.DialogResult = DialogResult.No

    ''' <summary>
    ''' Runs iş while a timer answers each dialog that comes on top, in turn, with the answers
    ''' given; a dialog past the answers is closed. Returns the titles of the dialogs answered.
    ''' </summary>
    Function Cevapla(iş As Action, ParamArray cevaplar() As Action(Of Form)) As List(Of String)
        Dim sıra As New Queue(Of Action(Of Form))(cevaplar)
        Dim başlıklar As New List(Of String)
        Dim önceki As New HashSet(Of Form)(Application.OpenForms.Cast(Of Form))
        Dim sonCevaplanan As Form = Nothing
        Dim bekleme As Integer
        Dim zamanlayıcı As New Timer With {.Interval = 150}
        AddHandler zamanlayıcı.Tick,
            Sub()
                Dim üstte As Form = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Modal AndAlso f.Visible AndAlso Not önceki.Contains(f))
                If üstte Is Nothing Then Exit Sub
                If üstte Is sonCevaplanan Then
                    ' A dialog that its answer left open is closed after a while, and said so.
                    bekleme += 1
                    If bekleme = 20 Then başlıklar.Add(üstte.Text & " (cevapsız kapatıldı)") : üstte.Close()
                    Exit Sub
                End If
                bekleme = 0
                sonCevaplanan = üstte
                başlıklar.Add(üstte.Text)
                ' The answer runs after this tick, so that a dialog it opens is answered in turn.
                Dim cevap As Action(Of Form) = If(sıra.Count > 0, sıra.Dequeue(), Tamam)
                üstte.BeginInvoke(Sub() cevap(üstte))
            End Sub
        zamanlayıcı.Start()
        cevaplanıyor = True
        Try
            iş()
        Finally
            cevaplanıyor = False
            zamanlayıcı.Stop()
            zamanlayıcı.Dispose()
        End Try
        Return başlıklar
    End Function

    ''' <summary>The rows of a query on the program's database, each as its fields' text.</summary>
    Function Satırlar(sql As String, Optional bağlantı As ADODB.Connection = Nothing) As List(Of Dictionary(Of String, String))
        Dim sonuç As New List(Of Dictionary(Of String, String))
        Dim kayıt As New ADODB.Recordset
        kayıt.Open(sql, If(bağlantı, conn))
        Do Until kayıt.EOF
            Dim satır As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            For i As Integer = 0 To kayıt.Fields.Count - 1
                satır(kayıt.Fields(i).Name) = kayıt.Fields(i).Value & ""
            Next
            sonuç.Add(satır)
            kayıt.MoveNext()
        Loop
        kayıt.Close()
        Return sonuç
    End Function
End Module

Module Rapor
    ''' <summary>The demo report the program writes beside itself (every report is stamped into it), removed first.</summary>
    Public ReadOnly DemoRapor As String = Path.Combine(Application.StartupPath, "itkdemorapor.pdf")

    Sub RaporuSil()
        File.Delete(DemoRapor)
    End Sub

    ''' <summary>The pages of the demo report, 0 when there is none.</summary>
    Function RaporSayfaları() As Integer
        If Not File.Exists(DemoRapor) Then Return 0
        Dim okuyucu As New iTextSharp.text.pdf.PdfReader(DemoRapor)
        RaporSayfaları = okuyucu.NumberOfPages
        okuyucu.Close()
    End Function

    ''' <summary>The text of the demo report, read by pdftotext.</summary>
    Function RaporMetni() As String
        Dim bilgi As New ProcessStartInfo("pdftotext", """" & DemoRapor & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Using süreç As Process = Process.Start(bilgi)
            Return süreç.StandardOutput.ReadToEnd()
        End Using
    End Function

    ''' <summary>
    ''' Runs iş with a viewer (BROWSER, which xdg-open hands a report to) that notes each file it is
    ''' given; returns the files opened, waiting a while for the expected count.
    ''' </summary>
    Function AçılanRaporlar(iş As Action, beklenen As Integer) As String()
        Dim günlük = Path.Combine(Application.StartupPath, "açılanlar.txt")
        Dim görüntüleyici = Path.Combine(Application.StartupPath, "görüntüleyici.sh")
        File.Delete(günlük)
        File.WriteAllText(görüntüleyici, "#!/bin/sh" & vbLf & "echo ""$1"" >> """ & günlük & """" & vbLf)
        Process.Start("chmod", "+x """ & görüntüleyici & """").WaitForExit()
        Dim önceki = Environment.GetEnvironmentVariable("BROWSER")
        Environment.SetEnvironmentVariable("BROWSER", görüntüleyici)
        Try
            iş()
        Finally
            Environment.SetEnvironmentVariable("BROWSER", önceki)
        End Try
        For i As Integer = 1 To 50
            If File.Exists(günlük) AndAlso File.ReadAllLines(günlük).Length >= beklenen Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Return If(File.Exists(günlük), File.ReadAllLines(günlük), {})
    End Function
End Module
