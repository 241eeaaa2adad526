' Edits the chairman and five member names of a committee row in dtkomisyonlar, found by committee
' name. The constructor keeps the name, shows it and loads the text boxes. Button1 writes the
' boxes back to the matching rows, and Button2 closes the form. Both the load and the save open
' and then release the shared recordset rs2 on conn.
Imports ADODB
Public Class Frm30KomisyonDüzenle
    ''' <summary>
    ''' Holds the name passed to the constructor, which is the key for both loading and saving.
    ''' </summary>
    Private KomisyonAdi As String


    Public Sub New(ByVal frmKomisyonAdi As String)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        KomisyonAdi = frmKomisyonAdi
        txtKomAdi.Text = KomisyonAdi
        KomsiyonÜyeYükle(KomisyonAdi)

    End Sub

    Sub KomsiyonÜyeYükle(ByVal xKomadi As String)
        ' Doubling single quotes keeps the name inside the SQL literal, so O'Neil becomes
        ' 'O''Neil'.
        Dim query As String = "select * from dtkomisyonlar where komisyonadi='" + Replace(xKomadi, "'", "''") + "'"
        rs2 = New ADODB.Recordset
        rs2.Open(query, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        ' When EOF and BOF are both true, no row matched and the boxes stay empty. If several rows
        ' match, the boxes end up showing the last row.
        If Not (rs2.EOF And rs2.BOF) Then
            rs2.MoveFirst()
            Do While Not rs2.EOF
                ' Appending "" turns a Null field into an empty string.
                txtBaskan.Text = rs2.Fields("Başkan").Value & ""
                txtÜye1.Text = rs2.Fields("Üye1").Value & ""
                txtÜye2.Text = rs2.Fields("Üye2").Value & ""
                txtÜye3.Text = rs2.Fields("Üye3").Value & ""
                txtÜye4.Text = rs2.Fields("Üye4").Value & ""
                txtÜye5.Text = rs2.Fields("Üye5").Value & ""
                rs2.MoveNext()
            Loop
        End If

        rs2.Close()
        rs2 = Nothing
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The key is the saved name, so edits to txtKomAdi do not change which rows are updated.
        Dim query As String = "select * from dtkomisyonlar where komisyonadi='" + Replace(KomisyonAdi, "'", "''") + "'"
        rs2 = New ADODB.Recordset
        rs2.Open(query, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        If Not (rs2.EOF And rs2.BOF) Then
            rs2.MoveFirst()
            Do While Not rs2.EOF
                rs2.Fields("Başkan").Value = txtBaskan.Text
                rs2.Fields("Üye1").Value = txtÜye1.Text
                rs2.Fields("Üye2").Value = txtÜye2.Text
                rs2.Fields("Üye3").Value = txtÜye3.Text
                rs2.Fields("Üye4").Value = txtÜye4.Text
                rs2.Fields("Üye5").Value = txtÜye5.Text
                ' Each matching row gets the same text box values.
                rs2.Update()
                rs2.MoveNext()
            Loop
        End If
        rs2.Close()
        rs2 = Nothing
        ' This message is shown even when no row matched.
        MsgBox("Kayıt tamamlandı.", vbInformation, "BİLGİ")
    End Sub
End Class
