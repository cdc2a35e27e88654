Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Test helpers: each test works on copies of the shipped data files in a temporary folder, and
''' every MessageBox a test reaches is answered and closed by a timer (under Mono a MessageBox is a
''' managed Form in Application.OpenForms, and a Windows.Forms Timer ticks inside its modal loop).
''' </summary>
Public Module Supporto
    Public Messaggi As New List(Of String)
    Public Risposta As DialogResult = DialogResult.OK
    Private WithEvents Orologio As Timer

    Public Function Prepara_cartella() As String
        Dim d As String = IO.Path.Combine(IO.Path.GetTempPath(), "pbd_" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(d)
        For Each f In {"db_alimentazione_def.db", "n_dati.dat"}
            IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, f), IO.Path.Combine(d, f))
        Next
        AppDomain.CurrentDomain.SetData("DataDirectory", d & IO.Path.DirectorySeparatorChar)
        IO.Directory.SetCurrentDirectory(d)
        Messaggi.Clear()
        Risposta = DialogResult.OK
        If Orologio Is Nothing Then
            Orologio = New Timer With {.Interval = 30}
            Orologio.Start()
        End If
        Return d
    End Function

    Private Sub Orologio_Tick(sender As Object, e As EventArgs) Handles Orologio.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.GetType().Name = "MessageBoxForm" AndAlso f.Visible Then
                Dim testo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                Messaggi.Add(f.Text & ": " & CStr(testo.GetValue(f)))
                f.DialogResult = Risposta
            End If
        Next
    End Sub
End Module
