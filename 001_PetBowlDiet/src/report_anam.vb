''' <summary>
''' Displays the RTF content of work.anam_text in a rich text box when the dialog loads, and closes
''' it with DialogResult.OK when the OK button is clicked.
''' </summary>
Public Class report_anam
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub report_anam_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        RCT_anam.Rtf = work.anam_text
    End Sub

End Class
