' Prepares the invoice-entry form on load: sizes and centres it on the primary screen, runs the
' tender loading calls, selects the invoice again, then lays the material-name text box over a
' grid column header.
Partial Public Class Frm16FaturaGirisi
    Inherits System.Windows.Forms.Form


    Private Sub Frm16FaturaGirisi_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Icon = AnaFrm.Icon
        Dim relWidth As Integer = Windows.Forms.Screen.PrimaryScreen.Bounds.Width
        Dim relHeight As Integer = Windows.Forms.Screen.PrimaryScreen.Bounds.Height

        ' The form takes 90% of the screen; on 1920x1080 this gives 1728x972.
        Size = New Size(CInt(relWidth - relWidth / 10), CInt(relHeight - relHeight / 10))
        ' A 5% offset on each axis centres the form, for example at (96, 54) on 1920x1080.
        Location = New Point(CInt(relWidth / 20), CInt(relHeight / 20))

        İhaleKayıtNoYükle()
        İhaleMalzemeleri(İhlKayıtNo)
        ' The materials were loaded again after the first invoice was selected, so it is selected
        ' once more to bring back its quantities and totals.
        FaturaSeç()

        TxtDüzenle()
        Cursor = Cursors.Default

    End Sub

    Sub TxtDüzenle()
        With GridMalzemeler
            Dim columnIndex As Integer = 1
            Dim displayRectangle As New Point
            Dim sizeRect As New Size
            columnIndex = 2

            displayRectangle = .GetColumnDisplayRectangle(columnIndex, False).Location
            ' The header rectangle is relative to the grid, so the grid's Location is added to
            ' place the text box in the same coordinates as the grid.
            displayRectangle.X = displayRectangle.X + .Location.X
            ' Moving down 2 pixels and cutting the height by 4 leaves a 2-pixel margin above and
            ' below inside the header cell.
            displayRectangle.Y = displayRectangle.Y + .Location.Y + 2
            sizeRect.Height = .Columns(columnIndex).HeaderCell.Size.Height - 4
            sizeRect.Width = .Columns(columnIndex).HeaderCell.Size.Width

            TxtMalzemeAdi.Location = displayRectangle
            TxtMalzemeAdi.Size = sizeRect
            TxtMalzemeAdi.Visible = True
        End With
    End Sub

End Class
