''' <summary>
''' Relays requests through shared events: each Sub raises its matching event so every subscribed
''' handler runs, and with no subscribers the call does nothing.
''' </summary>
Public Class Orecchio


    Public Shared Event Invio_protezione(gg As Integer)
    Public Shared Event Controllo_dati()
    Public Shared Event elimina_ali()
    Public Shared Event aggiorna_valori()


    ''' <summary>
    ''' The gg value reaches each handler unchanged.
    ''' </summary>
    Public Shared Sub Manda_protezione(gg As Integer)
        RaiseEvent Invio_protezione(gg)
    End Sub

    Public Shared Sub Verifica_dati()
        RaiseEvent Controllo_dati()
    End Sub

    Public Shared Sub Aggiorna_dati()
        RaiseEvent aggiorna_valori()
    End Sub

    Public Shared Sub cancella_ali()
        RaiseEvent elimina_ali()
    End Sub

End Class
