''' <summary>
''' Dialog for adding a vehicle: ButtonMitTor calls Fahrzeuge.Neues_FZ_TOR and ButtonOhneTor calls
''' Fahrzeuge.Neues_FZ, and neither handler closes the dialog.
''' </summary>
Public Class FZ_mit_Tor

    Private Sub ButtonMitTor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonMitTor.Click
        Fahrzeuge.Neues_FZ_TOR()
    End Sub

    Private Sub ButtonOhneTor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOhneTor.Click
        Fahrzeuge.Neues_FZ()
    End Sub
End Class
