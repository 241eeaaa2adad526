''' <summary>
''' On OK, stores whether RBtnSFR1 is the chosen radio button in SFRsecim.
''' </summary>
Public Class Frm15PDFihallemalzemeleri

    ''' <summary>
    ''' Public so other code can read the choice; stays False until OK is clicked.
    ''' </summary>
    Public SFRsecim As Boolean

    Private Sub Frm15PDFihallemalzemeleri_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        If RBtnSFR1.Checked = True Then
            SFRsecim = True
        Else
            SFRsecim = False
        End If
    End Sub
End Class
