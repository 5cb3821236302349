''' <summary>
''' Voice picker. On load it fills ListView1 with Japanese voices and ListView2 with English ones
''' through s_Koe_Hyoji and spi_koe_hyoji_eng. Selecting a row applies that voice name at once and
''' stores it in settings, which Form1 reapplies on its next load.
''' </summary>
Public Class Form3
    Private Sub Form3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        s_Koe_Hyoji()
        spi_koe_hyoji_eng()
    End Sub

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
        ' The event also fires when the old row is deselected, with nothing selected, and the
        ' current voice is kept.
        If ListView1.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        sapi_set(ListView1.SelectedItems(0).Text)
        My.Settings.myKoeSet = ListView1.SelectedItems(0).Text
    End Sub

    Private Sub ListView2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView2.SelectedIndexChanged
        If ListView2.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        sapi_set_eng(ListView2.SelectedItems(0).Text)
        My.Settings.mykoeSet_Eng = ListView2.SelectedItems(0).Text
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
