Imports PetBowlDiet.My

Public Class Test_Avvio

    <Fact>
    Public Sub Home_parte_Demo_e_resta_Demo()
        Prepara_cartella()
        MySettingsProperty.Settings.FirstRun = True
        dati.versione_programma = 0 ' as in a new process (other tests set tiers)
        Dim home As New Home
        home.Show()
        Application.DoEvents()
        Assert.Equal("Pet Bowl Diet - Demo", home.Text)
        Assert.False(MySettingsProperty.Settings.FirstRun)
        home.Close()

        ' The next start runs CheckVersion: unregistered, it warns and stays Demo.
        home = New Home
        home.Show()
        Application.DoEvents()
        Assert.Equal("Pet Bowl Diet - Demo", home.Text)
        Assert.Equal(0, dati.versione_programma)
        Assert.Contains(Messaggi, Function(m) m.StartsWith("Pet Bowl Diet - Demo"))

        ' Esci closes Home, the main form: the program ends with it.
        home.Esc_BT.PerformClick()
        Assert.True(home.IsDisposed)
    End Sub

    <Fact>
    Public Sub Registrazione_rifiutata_senza_server()
        Prepara_cartella()
        Dim home As New Home
        home.Show()
        Application.DoEvents()
        Messaggi.Clear()
        home.Btn_registrazione.PerformClick()
        Application.DoEvents()
        Dim reg = MyProject.Forms.RegistrationForm
        Assert.True(reg.Visible)

        reg.TxtCode.Text = "AB1cD2eF"
        reg.BtnRegister.PerformClick()

        ' The vendor's licence server cannot be reached: refused, the form stays open, still Demo.
        Assert.Contains(Messaggi, Function(m) m.StartsWith("Errore - Comunicazione con il server") AndAlso m.Contains("AB1cD2eF"))
        Assert.Equal("", reg.TxtKey.Text)
        Assert.True(reg.Visible AndAlso reg.BtnRegister.Enabled)
        Assert.False(MySettingsProperty.Settings.xrbyt)
        Assert.False(New Registration().IsRegistered())
        Assert.Equal(0, dati.versione_programma)
        Assert.Equal("Pet Bowl Diet - Demo", home.Text)
        reg.BtnClose.PerformClick()
        home.Close()
    End Sub

    <Fact>
    Public Sub Informazioni_e_manuale()
        Dim d = Prepara_cartella()
        IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "manuale_PBD.pdf"), IO.Path.Combine(d, "manuale_PBD.pdf"))
        Dim home As New Home
        home.Show()
        Application.DoEvents()

        home.aggi_b.PerformClick()
        Application.DoEvents()
        Dim info = MyProject.Forms.infoBox
        Assert.Equal("Informazioni su Pet Bowl Diet", info.Text)
        Assert.Equal("Versione 1.0.0.0", info.LabelVersion.Text)
        Assert.StartsWith("Copyright", info.LabelCopyright.Text)
        Assert.NotEqual("", info.TextBoxDescription.Text)
        info.OKButton.PerformClick()
        Assert.True(info.IsDisposed)

        ' Help hands the manual to the desktop's opener; with no PDF viewer here xdg-open falls
        ' back to $BROWSER, which marks the file it was given.
        Environment.SetEnvironmentVariable("BROWSER", "touch %s.aperto")
        home.Btn_Help.PerformClick()
        Dim fine = Now.AddSeconds(20)
        Do Until IO.File.Exists(IO.Path.Combine(d, "manuale_PBD.pdf.aperto")) Or Now > fine
            Threading.Thread.Sleep(100)
        Loop
        Environment.SetEnvironmentVariable("BROWSER", Nothing)
        Assert.True(IO.File.Exists(IO.Path.Combine(d, "manuale_PBD.pdf.aperto")))
        home.Close()
    End Sub

    <Fact>
    Public Sub Mail_valida_su_indirizzi_buoni_e_cattivi()
        Dim u As New utility_controllo
        For Each m In {"mario.rossi@example.it", "a_b-c+d@sub.dominio.com"}
            Assert.True(u.mail_valida(m), m)
        Next
        For Each m In {"", "mario.rossi", "mario@", "@example.it", "mario rossi@example.it", "mario@example", "mario@@example.it"}
            Assert.False(u.mail_valida(m), m)
        Next
    End Sub

End Class
