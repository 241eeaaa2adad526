''' <summary>
''' Lets someone who knows the general password define or replace a sub-user's login. The password
''' box unlocks the input group and the save button. Saving checks the name and the two password
''' entries, opens the shared connection, removes any row with that name, and inserts the name with
''' the encrypted password. It then closes the connection and logs the action.
''' </summary>
Public Class Frm27AltKullanıcılar


    Private Sub Frm27AltKullanıcılar_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub TxtGenelsifre_TextChanged(sender As Object, e As EventArgs) Handles TxtGenelsifre.TextChanged
        ' Runs on every keystroke, so the sub-user fields and save button are enabled only while
        ' the text exactly matches the general password of the program's settings (App.config).
        If TxtGenelsifre.Text.Equals(Configuration.ConfigurationManager.AppSettings("GenelParola")) Then
            GBoxAltKullanıcı.Enabled = True
            Button2.Enabled = True
        Else
            GBoxAltKullanıcı.Enabled = False
            Button2.Enabled = False
        End If

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim Alt As String
        Dim prl1 As String
        Dim prl2 As String
        Dim Sorgu As String

        Alt = TxtAlt.Text
        prl1 = TxtPRL1.Text
        prl2 = TxtPRL2.Text

        ' Checks run before the connection is opened, so a failed check touches nothing in the
        ' database.
        If Alt = "" Then
            MsgBox("İŞLEM İPTAL EDİLDİ..." & vbNewLine & vbNewLine &
               "Alt kullanıcı adını giriniz.", MsgBoxStyle.Critical, "UYARI")
            Exit Sub
        End If

        If prl1 = "" Or prl2 = "" Then
            MsgBox("İŞLEM İPTAL EDİLDİ..." & vbNewLine & vbNewLine &
               "Lütfen parola girin.", MsgBoxStyle.Critical, "UYARI")
            Exit Sub
        End If

        If prl1 <> prl2 Then
            MsgBox("İŞLEM İPTAL EDİLDİ..." & vbNewLine & vbNewLine &
               "Parolalar farklı. Lütfen girdiğiniz parolaları kontrol edin.", MsgBoxStyle.Critical, "UYARI")
            Exit Sub
        End If

        BaglantıAcKul()

        Dim Komut As New ADODB.Command
        Komut.ActiveConnection = connKUL
        ' Deleting first turns a save for an existing name into a password replacement instead of
        ' a duplicate row.
        Komut.CommandText = "delete from altkullanıcılar where kuladi=?"
        ' The parameter size follows the name length, for example 5 for a five-letter name, and is
        ' never below 1.
        Komut.Parameters.Append(Komut.CreateParameter("kuladi", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(Alt.Length, 1), Alt))
        Komut.Execute()
        Komut = Nothing

        rs = New ADODB.Recordset
        Sorgu = "Select * from altkullanıcılar"

        ' The whole table is opened with an updatable cursor and lock only so AddNew and Update
        ' can insert a row.
        rs.Open(Sorgu, connKUL, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        rs.AddNew()
        rs.Fields("kuladi").Value = Alt

        ' Only the encrypted form of the password is stored.
        rs.Fields("parola").Value = ihaleModülPssw.Sifrele(prl1)

        rs.Update()

        rs.Close()
        rs = Nothing
        BaglantıKapatKul()
        ' The log records the logged-in user's details, not those of the new sub-user.
        KullanıcıİslemKayder(KullanıcıTipi, KulAdı, KulSifre, "AltKullanıcı Tanımlama")

        MsgBox("YENİ ALT KULLANICI OLUŞTURULDU...", MsgBoxStyle.Information, "BİLGİ")


    End Sub
End Class
