''' <summary>
''' Keeps BtnOK enabled only while at least one item in the CboxİHLtürü checked list is ticked,
''' rechecking on each selection change.
''' </summary>
Public Class Frm15PDFihale

    Private Sub Frm15ODFihale_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub CboxİHLtürü_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboxİHLtürü.SelectedIndexChanged
        Call SecimSay()
    End Sub

    Public Sub SecimSay()
        ' OK is disabled first, so when no item is checked it stays off.
        BtnOK.Enabled = False

        With CboxİHLtürü
            If .CheckedItems.Count > 0 Then
                BtnOK.Enabled = True
            End If
        End With
    End Sub

End Class
