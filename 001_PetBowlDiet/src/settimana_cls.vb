Public Class settimana_cls
    Inherits FlowLayoutPanel

    'Controlli per i giorni sulla settimana
    Private WithEvents lun As giorno_cls
    Private WithEvents mar As giorno_cls
    Private WithEvents mer As giorno_cls
    Private WithEvents gio As giorno_cls
    Private WithEvents ven As giorno_cls
    Private WithEvents sab As giorno_cls
    Private WithEvents dom As giorno_cls


    'EVENTI PER INVIARE I DATI ALLE LISTE E ALL'ANIMALE e GIORNO
    Public Event invio_dato_set(ByVal peso As Single, ByVal nome As String, ByVal tipo_n As Integer, ByVal gg As Integer)

    'Crea la settimana e proietta sul form (impostato grande come il pannello)
    Public Sub crea_settimana()
        ' Fixed size for the whole week; the FlowLayoutPanel places days in the order they are
        ' added, so adding Monday first keeps the days in calendar order.
        Me.Size = New Size(1300, 495)

        lun = New giorno_cls
        lun.titolo = "Lunedì"
        ' Day index runs from 0 for Monday to 6 for Sunday, in the same order the days are added.
        lun.gg_n = 0
        Me.Controls.Add(lun)
        lun.nuovo_giorno(0, 0)

        mar = New giorno_cls
        mar.titolo = "Martedì"
        mar.gg_n = 1
        Me.Controls.Add(mar)
        mar.nuovo_giorno(0, 0)

        mer = New giorno_cls
        mer.titolo = "Mercoledì"
        mer.gg_n = 2
        Me.Controls.Add(mer)
        mer.nuovo_giorno(0, 0)

        gio = New giorno_cls
        gio.titolo = "Giovedì"
        gio.gg_n = 3
        Me.Controls.Add(gio)
        gio.nuovo_giorno(0, 0)

        ven = New giorno_cls
        ven.titolo = "Venerdì"
        ven.gg_n = 4
        Me.Controls.Add(ven)
        ven.nuovo_giorno(0, 0)

        sab = New giorno_cls
        sab.titolo = "Sabato"
        sab.gg_n = 5
        Me.Controls.Add(sab)
        sab.nuovo_giorno(0, 0)

        dom = New giorno_cls
        dom.titolo = "Domenica"
        dom.gg_n = 6
        Me.Controls.Add(dom)
        dom.nuovo_giorno(0, 0)
    End Sub

    'Elimina tutto il pannello della settimana, per eliminarla dal programma
    Public Sub elimina_settimana()
        ' Call only after crea_settimana, because until then every day field is Nothing and the
        ' first call would throw.
        lun.Elimina_giorno()
        mar.Elimina_giorno()
        mer.Elimina_giorno()
        gio.Elimina_giorno()
        ven.Elimina_giorno()
        sab.Elimina_giorno()
        dom.Elimina_giorno()

        Me.Finalize()
        Me.Controls.Clear()
    End Sub

    'Evento per il drag n drop, rilancia il dato ricevuto da un giorno della settimana
    Public Sub Ricezione_dato_gg(ByVal peso As Single, ByVal nome As String, ByVal tipo_n As Integer, ByVal gg As Integer) Handles lun.invio_dato_gg, mar.invio_dato_gg, mer.invio_dato_gg, gio.invio_dato_gg, ven.invio_dato_gg, sab.invio_dato_gg, dom.invio_dato_gg
        ' Relays the day's data unchanged, so listeners subscribe once to the week instead of to
        ' seven days.
        RaiseEvent invio_dato_set(peso, nome, tipo_n, gg)
    End Sub

End Class
