' Prepares a contract form on load by sizing and placing it relative to the primary screen,
' setting a one-day date range and running its loading routines in a fixed order. A separate
' routine fills the clause grid for one contract number from the sözmetni table through the shared
' rs recordset and conn connection, then closes and releases the recordset.
Partial Public Class Frm40Sözlesmeler
    Inherits System.Windows.Forms.Form


    Private Sub Frm40Sözlesmeler_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        Me.Icon = AnaFrm.Icon

        CBoxMalzemeSeçTümü.Visible = False

        Dim w As Integer = Screen.PrimaryScreen.Bounds.Width
        Dim h As Integer = Screen.PrimaryScreen.Bounds.Height
        ' Takes four fifths of each screen dimension; on a 1920-pixel width this gives 1536,
        ' placed 128 pixels from the left.
        Me.Size = New Size(CInt(w - w / 5), CInt(h - h / 5))
        Me.Location = New Point(CInt(w / 15), CInt(h / 15))

        DTbasTarih.Value = Now
        DTbitTarih.Value = DateAdd("d", 1, DTbasTarih.Value)
        BtnİhaleBilgiGetir.Enabled = False
        KurumBilgileriYükleme()
        MalzemeCinsiYükle()
        FirmaYükle()
        SözlesmeYükle()
        CBoxGöster()
        İdareBilgial()
    End Sub


    Public Sub SözlesmeMetniYükle(xSözNo As String)

        Dim sira_no As Integer = 1
        ' Doubling single quotes keeps a quote inside the contract number from ending the SQL
        ' string literal.
        Dim sql As String = "select * from sözmetni where sözno='" & Replace(xSözNo, "'", "''") & "'"
        rs = New ADODB.Recordset
        rs.Open(sql, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' The grid is cleared first, so a contract with no clauses (EOF and BOF both true) shows none.
        GridSözlesmeMetni.Rows.Clear()
        If rs.EOF And rs.BOF Then
            GoTo siz
        Else
            rs.MoveFirst()
        End If

        With GridSözlesmeMetni
            Dim i As Integer
            While Not rs.EOF
                i = .Rows.Count + 1
                .Rows.Add(i.ToString)
                ' Column 0 holds a 1-based counter in read order, which the final sort by that
                ' column keeps.
                .Rows(i - 1).Cells(0).Value = sira_no
                .Rows(i - 1).Cells(1).Value = rs.Fields("maddeno").Value
                .Rows(i - 1).Cells(2).Value = rs.Fields("maddebaslik").Value
                .Rows(i - 1).Cells(3).Value = rs.Fields("maddemetni").Value
                sira_no = sira_no + 1
                rs.MoveNext()
            End While
            .Sort(.Columns(0), System.ComponentModel.ListSortDirection.Ascending)

        End With
' The empty-result jump lands here, so the recordset is closed in both paths.
siz:
        rs.Close()
        rs = Nothing

    End Sub
End Class
