Imports System.Net
Imports System.IO
Imports System.Text
Imports System.Web.HttpUtility
Imports System.Security.Cryptography
Imports Newtonsoft.Json

''' <summary>
''' Registration state for this product lives in four application settings. This class reads them
''' into fields, checks them offline with a hash, checks them online with a licensing server, and
''' writes them back when registration succeeds or is deleted.
''' </summary>
Public Class Registration
    ''' <summary>
    ''' Identifies the product. It is sent as rennolorSW in both server requests and is appended
    ''' last to the hash input in ComputeHash.
    ''' </summary>
    Dim SWCode = "PBD001"

    'registration data stored in plain text
    Dim prodID As String = StrReverse(My.Settings.xpidq)
    ''' <summary>
    ''' These fields are read from settings once, when the object is created. OnlineRegistration
    ''' writes new settings but updates only regKey in this object, so the other fields keep their
    ''' old values until a new instance is made.
    ''' </summary>
    Dim prodCode As String = My.Settings.xpc7w
    Dim regKey As String = My.Settings.xrkwh
    Dim isReg As Boolean = My.Settings.xrbyt

    Public Function GetRegistrationKey()
        Return regKey
    End Function

    ''' <summary>
    ''' Setting the fields and the settings to empty values, then calling Save and Reload, persists
    ''' the unregistered state so that a later instance loads it too.
    ''' </summary>
    Public Sub DeleteRegistration()
        prodID = ""
        prodCode = ""
        regKey = ""
        isReg = False

        My.Settings.xpidq = prodID
        My.Settings.xpc7w = prodCode
        My.Settings.xrkwh = regKey
        My.Settings.xrbyt = isReg

        My.Settings.Save()
        My.Settings.Reload()
    End Sub

    ''' <summary>
    ''' The result depends only on the shape of the stored product code, as tested by CheckCode; it
    ''' involves no server call and no hash.
    ''' </summary>
    Public Function IsPro()
        Dim answer As Boolean = CheckCode(prodCode)
        Return answer
    End Function

    Public Function IsSpecial()
        ' This is an exact, case-sensitive match against two fixed codes.
        Dim answer As Boolean = prodCode = "A1Ba7E7a" Or prodCode = "T2EG8m9p"
        Return answer
    End Function

    ''' <summary>
    ''' Checks zero-based positions: 1, 4 and 6 must be letters, and 2 and 5 must be digits;
    ''' positions 0 and 3 are not tested. For example, "xA1bC2D" gives 'A', 'C', 'D' as letters and
    ''' '1', '2' as digits, so it passes. A code shorter than 7 characters, or Nothing, throws
    ''' inside the Try, so the result is False.
    ''' </summary>
    Public Function CheckCode(ByVal code As String)
        Dim check As Boolean = True
        Try
            Dim arr As Char() = code.ToCharArray
            Dim letter As Short() = {1, 4, 6} 'letter position
            Dim digit As Short() = {2, 5} 'digit position
            ' check starts True and is combined with And at every position, so one failing
            ' position makes the whole result False.
            For i As Int16 = 0 To letter.Length - 1
                check = check And Char.IsLetter(arr(letter(i)))
            Next
            For i As Int16 = 0 To digit.Length - 1
                check = check And Char.IsDigit(arr(digit(i)))
            Next
        Catch ex As Exception
            check = False
        End Try
        Return check

    End Function

    ''' <summary>
    ''' Passes only if three things hold: the stored ID equals the current dati.global_prodID, the
    ''' stored flag is set, and the recomputed hash equals the stored key exactly.
    ''' </summary>
    Public Function IsRegistered()
        Dim answer As Boolean = False
        If prodID = dati.global_prodID And isReg Then
            Dim key As String = CStr(ComputeHash(prodCode, prodID, SWCode))
            If key.Equals(regKey) Then answer = True
        End If
        Return answer
    End Function

    ''' <summary>
    ''' The offline check runs only when OnlineValidation throws, for example on a network or parse
    ''' failure. A reply that arrives but does not validate returns False with no fallback.
    ''' </summary>
    Public Function IsReallyRegistered()
        Dim answer As Boolean = False
        If isReg Then
            Try
                answer = OnlineValidation()
            Catch ex As Exception
                answer = IsRegistered()
            End Try
        End If
        Return answer
    End Function

    ''' <summary>
    ''' The parameter prodCode shadows the field of the same name. The ID comes from
    ''' dati.global_prodID rather than from settings, and the ID and code are sent joined together
    ''' as one URL-encoded value.
    ''' </summary>
    Public Function OnlineRegistration(ByVal prodCode As String)
        Dim hasBeenRegistered As Boolean = False
        Dim prodID As String = dati.global_prodID
        Dim request As HttpWebRequest = WebRequest.Create("https://www.softwarehouse.example/licensing/dbregistration.php")

        Dim parameters As String = "rennolorID=" + UrlEncode(prodID & prodCode) + "&rennolorSW=" + SWCode
        Dim postByteArray() As Byte = Encoding.ASCII.GetBytes(parameters)

        request.Method = "POST"
        request.ContentType = "application/x-www-form-urlencoded"
        ' ContentLength must equal the number of bytes written to the request stream.
        request.ContentLength = postByteArray.Length
        Try
            Dim postStream As Stream = request.GetRequestStream()
            postStream.Write(postByteArray, 0, postByteArray.Length)
            postStream.Close()

            ' HttpWebRequest throws a WebException for error status codes, so those replies end up
            ' in the Catch block rather than reaching the status check.
            Dim response As HttpWebResponse = request.GetResponse()
            Dim str As Stream = response.GetResponseStream()
            Dim reader As StreamReader = New StreamReader(str)
            Dim contents As String = reader.ReadToEnd() 'get response's contents
            Dim risposta As RispostaJson = JsonConvert.DeserializeObject(Of RispostaJson)(contents)

            If response.StatusCode = HttpStatusCode.OK Then 'read attributes
                If risposta.errore <> Nothing Then
                    MessageBox.Show("Si è verificato un errore nella fase di registrazione. Si prega di controllare i dati inseriti e riprovare." & Environment.NewLine & _
                                    "Se il problema persiste, si prega di contattare il fornitore del software." & Environment.NewLine & _
                                    "Messaggio di errore: " + Environment.NewLine + risposta.errore,
                                    "Errore - Registrazione Software", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
                ' The keyword is checked even after an error message has been shown, because the
                ' reply may carry both fields.
                If risposta.keyword <> Nothing Then
                    Dim hashCode As String = risposta.keyword
                    Dim resultCode As String = ComputeHash(prodCode, prodID, SWCode)
                    ' Settings are saved only when the server's keyword equals the locally
                    ' computed hash, so the saved key always matches what IsRegistered will later
                    ' recompute.
                    If resultCode.Equals(hashCode) Then
                        regKey = resultCode
                        My.Settings.xrkwh = regKey
                        My.Settings.xpc7w = prodCode
                        ' The ID is stored reversed; the field initializer reverses it back when
                        ' the settings are loaded.
                        My.Settings.xpidq = StrReverse(prodID)
                        My.Settings.xrbyt = True

                        My.Settings.Save()
                        My.Settings.Reload()

                        MessageBox.Show("Programma correttamente registrato!" + Environment.NewLine + _
                                        "Grazie per aver acquistato Pet Bowl Diet!",
                                        "Informazione - Nuova registrazione", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        hasBeenRegistered = True

                        Home.CheckVersion()
                    Else
                        MessageBox.Show("Si è verificato un errore nella fase di registrazione. Si prega di controllare i dati inseriti e riprovare." & Environment.NewLine & _
                                        "Se il problema persiste, si prega di contattare il fornitore del software." & Environment.NewLine & _
                                        "Messaggio di errore: " + Environment.NewLine + "Chiave non corrispondente.",
                                        "Errore - Registrazione Software", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                End If
            End If
        Catch ex As Exception
            ' Any exception in the Try block is reported here as a communication failure,
            ' including a failure inside ComputeHash on a short ID.
            MessageBox.Show("Impossibile comunicare con il server. Si prega di contattare il fornitore del software." & Environment.NewLine & _
                            "Codice errore:" & Environment.NewLine & _
                            prodID & prodCode,
                            "Errore - Comunicazione con il server", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        Return hasBeenRegistered
    End Function

    ''' <summary>
    ''' This method uses the stored ID and code and has no Try block, so every exception propagates
    ''' to IsReallyRegistered.
    ''' </summary>
    Public Function OnlineValidation()
        Dim isValid As Boolean = False
        Dim request As HttpWebRequest = WebRequest.Create("https://www.softwarehouse.example/licensing/dbvalidate.php")

        Dim parameters As String = "rennolorID=" + UrlEncode(prodID & prodCode) + "&rennolorSW=" + SWCode
        Dim postByteArray() As Byte = Encoding.ASCII.GetBytes(parameters)

        request.Method = "POST"
        request.ContentType = "application/x-www-form-urlencoded"
        request.ContentLength = postByteArray.Length

        Dim postStream As Stream = request.GetRequestStream()
        postStream.Write(postByteArray, 0, postByteArray.Length)
        postStream.Close()

        Dim response As HttpWebResponse = CType(request.GetResponse(), HttpWebResponse)

        Dim str As Stream = response.GetResponseStream()
        Dim reader As StreamReader = New StreamReader(str)
        Dim contents As String = reader.ReadToEnd() 'get response's contents

        Dim risposta As RispostaJson = JsonConvert.DeserializeObject(Of RispostaJson)(contents)
        If response.StatusCode = HttpStatusCode.OK Then 'read attributes
            If risposta.errore <> Nothing Then
                MessageBox.Show("Si è verificato un errore nella fase di validazione." & Environment.NewLine & _
                                "Se il problema persiste, si prega di contattare il fornitore del software." & Environment.NewLine & _
                                "Messaggio di errore: " + Environment.NewLine + risposta.errore,
                                "Errore - Validazione Software", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            ' The server's validate field is compared against the same hash that registration
            ' produced.
            If risposta.validate <> Nothing Then
                Dim hashCode As String = risposta.validate

                Dim resultCode As String = ComputeHash(prodCode, prodID, SWCode)

                If resultCode.Equals(hashCode) Then
                    isValid = True
                Else
                    MessageBox.Show("Si è verificato un errore nella fase di validazione." & Environment.NewLine & _
                                    "Se il problema persiste, si prega di contattare il fornitore del software." & Environment.NewLine & _
                                    "Messaggio di errore: " + Environment.NewLine + "Chiave non corrispondente.",
                                    "Errore - Validazione Software", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If
        End If

        Return isValid
    End Function

    ''' <summary>
    ''' The parameters are untyped, so calls on them are late-bound. The permutation uses every
    ''' index from 0 to 31 exactly once. As a result, prodID must have at least 32 characters or the
    ''' indexing throws, and characters after index 31 do not affect the hash.
    ''' </summary>
    Private Function ComputeHash(ByVal prodCode, ByVal prodID, ByVal SWCode)
        Dim hasher As SHA512 = New SHA512Managed()
        Dim arr As Char() = prodID.ToCharArray
        Dim permutation As Short() = {25, 0, 21, 22, 28, 30, 17, 20, 29, 1, 2,
                                      27, 19, 3, 10, 11, 9, 23, 24, 4, 7, 5, 6,
                                      8, 31, 12, 26, 18, 16, 13, 15, 14}
        Dim temp As String = String.Empty
        For i As Int16 = 0 To permutation.Length - 1
            ' The characters are rebuilt in table order: temp starts with arr(25), then arr(0),
            ' and so on.
            temp = temp & arr(permutation(i))
        Next
        ' Encoding.Default depends on the system code page, so how non-ASCII characters become
        ' bytes depends on the machine.
        Dim code As Byte() = Text.Encoding.Default.GetBytes(prodCode + temp + SWCode)
        ' The 64-byte SHA-512 digest becomes 128 lowercase hex characters with the dashes removed.
        ' Callers compare it with Equals, so the stored or returned key must use exactly this
        ' format.
        Dim check = BitConverter.ToString(hasher.ComputeHash(code)).Replace("-", String.Empty).ToLower
        Return check
    End Function

End Class
