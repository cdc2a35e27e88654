''' <summary>
''' Dialog whose OK button sets the OK result and closes, so a ShowDialog caller can read that
''' result.
''' </summary>
Public Class nut_consigliati

    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub


End Class
