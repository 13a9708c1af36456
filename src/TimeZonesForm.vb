''' <summary>
''' Lets the user pick a zone from ListView1. Selecting a row stores its third column, the
''' decimal-hour offset, in chosenZone. A click copies the last stored value into the module-level
''' myZone and closes the form.
''' </summary>
Public Class TimeZonesForm
    Dim chosenZone As String = ""
    Private Sub ListView1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.Click
        myZone = chosenZone
        Me.Close()
    End Sub


Private Sub ListView1_ItemSelectionChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles ListView1.ItemSelectionChanged

            chosenZone = e.Item.SubItems(2).Text

    End Sub

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged

    End Sub
End Class
