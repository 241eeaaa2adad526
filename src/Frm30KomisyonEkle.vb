''' <summary>
''' Saves a committee's name, chair and five members from the text boxes into dtkomisyonlar,
''' overwriting rows with the same name or adding a new row if none match, then closes the form;
''' Button2 closes it without saving.
''' </summary>
Public Class Frm30KomisyonEkle
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim komadi As String
        Dim SQL2 As String
        komadi = txtKomAdi.Text
        ' Doubling single quotes keeps a name like O'Neil inside the SQL literal as
        ' komisyonadi='O''Neil'.
        SQL2 = "select * from dtkomisyonlar where komisyonadi='" & komadi.Replace("'", "''") & "'"
        rs2 = New ADODB.Recordset
        rs2.Open(SQL2, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Try
        ' EOF and BOF both true means no row matched the name, so the Else branch inserts one.
        If Not (rs2.EOF And rs2.BOF) Then
            rs2.MoveFirst()
            ' Every matching row gets the same values, so duplicate names are all overwritten.
            Do While Not rs2.EOF
                rs2.Fields("komisyonadi").Value = txtKomAdi.Text
                rs2.Fields("Başkan").Value = txtBaskan.Text
                rs2.Fields("Üye1").Value = txtÜye1.Text
                rs2.Fields("Üye2").Value = txtÜye2.Text
                rs2.Fields("Üye3").Value = txtÜye3.Text
                rs2.Fields("Üye4").Value = txtÜye4.Text
                rs2.Fields("Üye5").Value = txtÜye5.Text
                rs2.Update()
                rs2.MoveNext()
            Loop
        Else
            rs2.AddNew()
            rs2.Fields("komisyonadi").Value = txtKomAdi.Text
            rs2.Fields("Başkan").Value = txtBaskan.Text
            rs2.Fields("Üye1").Value = txtÜye1.Text
            rs2.Fields("Üye2").Value = txtÜye2.Text
            rs2.Fields("Üye3").Value = txtÜye3.Text
            rs2.Fields("Üye4").Value = txtÜye4.Text
            rs2.Fields("Üye5").Value = txtÜye5.Text
            rs2.Update()
        End If
        Finally
            ' Runs even when an update throws; the exception then still propagates and Me.Close is
            ' skipped.
            KayıtKapat(rs2)
            rs2 = Nothing
        End Try
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
