Imports PetBowlDiet.My

Public Class Test_Avvio

    <Fact>
    Public Sub Home_parte_Demo_e_resta_Demo()
        Prepara_cartella()
        MySettingsProperty.Settings.FirstRun = True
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
        home.Close()
    End Sub

End Class
