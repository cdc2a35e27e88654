''' <summary>
''' Takes a purchase code and registers it online. On success it shows the returned key, opens
''' RegisteredForm and closes itself.
''' </summary>
Public Class RegistrationForm
    ''' <summary>
    ''' The code stays readable only while the button is held down; MouseUp masks it again.
    ''' </summary>
    Private Sub BtnShowCode_MouseDown(sender As Object, e As MouseEventArgs) Handles BtnShowCode.MouseDown
        TxtCode.UseSystemPasswordChar = False
    End Sub

    Private Sub BtnShowCode_MouseUp(sender As Object, e As MouseEventArgs) Handles BtnShowCode.MouseUp
        TxtCode.UseSystemPasswordChar = True
    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    Private Sub BtnRegister_Click(sender As Object, e As EventArgs) Handles BtnRegister.Click
        TxtKey.Clear()
        TxtKey.Text = "Comunicazione con il server in corso..."

        Dim reg As New Registration()
        Dim x As Boolean = reg.OnlineRegistration(TxtCode.Text)


        ' Disabling the button blocks a second registration attempt before the form closes.
        If x = True Then
            BtnRegister.Enabled = False
            TxtKey.Text = reg.GetRegistrationKey()
        Else
            TxtKey.Clear()
        End If

        If x = True Then
            ' RegisteredForm's Load handler fetches the key again through its own Registration
            ' instance.
            RegisteredForm.Show() 'Mostra la conferma di attivazione quando la registrazione del software è avvenuta 
            Me.Close()
        End If

    End Sub


End Class
