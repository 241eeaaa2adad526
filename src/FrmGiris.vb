''' <summary>
''' Checks the typed login and, if it holds, records who is working. A general user needs the
''' password kept in settings; a sub-user needs a row of altkullanıcılar that matches the name and
''' the Sifrele form of the password. On success the type, name and plain password go into shared
''' variables, KulKontrol is set, the entry is logged and the dialog ends with OK.
''' </summary>
Public Class FrmGiris

    Private Sub BtnGiris_Click(sender As Object, e As EventArgs) Handles BtnGiris.Click
        Dim uygun As Boolean = False
        If CBoxKulTipi.Text = "Genel" Then
            ' The general password, set in the program's settings (App.config), is the one
            ' Frm27AltKullanıcılar asks for.
            uygun = TxtParola.Text.Equals(Configuration.ConfigurationManager.AppSettings("GenelParola"))
        ElseIf CBoxKulTipi.Text = "AltKullanıcı" Then
            BaglantıAcKul()
            Dim Komut As New ADODB.Command
            Komut.ActiveConnection = connKUL
            Komut.CommandText = "select * from altkullanıcılar where kuladi=? and parola=?"
            ' Math.Max keeps the parameter size at least 1 when the user name is empty.
            Komut.Parameters.Append(Komut.CreateParameter("kuladi", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(TxtKulAdı.Text.Length, 1), TxtKulAdı.Text))
            Komut.Parameters.Append(Komut.CreateParameter("parola", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, 255, ihaleModülPssw.Sifrele(TxtParola.Text)))
            rs = New ADODB.Recordset
            rs.Open(Komut, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' EOF and BOF are both true only when no row matched.
            uygun = Not (rs.EOF And rs.BOF)
            rs.Close()
            rs = Nothing
            BaglantıKapatKul()
        End If

        If Not uygun Then
            MsgBox("Kullanıcı tipi, kullanıcı adı veya parola hatalı.", MsgBoxStyle.Critical, "UYARI")
            Exit Sub
        End If

        KullanıcıTipi = CBoxKulTipi.Text
        KulAdı = TxtKulAdı.Text
        KulSifre = TxtParola.Text
        KulKontrol = True
        KullanıcıİslemKayder(KullanıcıTipi, KulAdı, KulSifre, "Giriş")
        Me.DialogResult = DialogResult.OK
    End Sub
End Class
