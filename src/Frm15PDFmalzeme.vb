''' <summary>
''' Fills the CboxMalzemeCins combo box with every "cins" value from the malzemecinsi table when the
''' form loads, reading the rows one by one through the rs recordset over conn.
''' </summary>
Public Class Frm15PDFmalzeme

    Private Sub Frm15PDFmalzeme_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        MalzemeCinsiYükle()
    End Sub
    Public Sub MalzemeCinsiYükle()
        With CboxMalzemeCins
            ' Clearing first lets this public method be called again to refresh the list without
            ' duplicating entries.
            .Items.Clear()
            Dim SQL As String = "select * from malzemecinsi"
            rs = New ADODB.Recordset
            rs.Open(SQL, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' EOF and BOF both true means the table has no rows, so the box stays empty.
            If rs.EOF And rs.BOF Then
            Else
                rs.MoveFirst()
                Do While Not rs.EOF
                    ' Appending "" turns a database Null into an empty string before it is added.
                    .Items.Add(rs.Fields("cins").Value & "")
                    rs.MoveNext()
                Loop
            End If
            rs.Close() : rs = Nothing
        End With

    End Sub
End Class
