''' <summary>
''' Avvia il programma come l'utente (mono AbacoMoody.exe) e ne preme i pulsanti.
''' </summary>
Public Class TestAvvio

    ''' <summary>
    ''' Avvia il programma, esegue i passi dell'utente e verifica che il programma sia terminato.
    ''' </summary>
    Private Sub AvviaETermina(ByVal Passi As Action)
        Dim Programma As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "AbacoMoody.exe")
        Using Processo As Process = Process.Start(New ProcessStartInfo("mono", """" & Programma & """") With {.UseShellExecute = False})
            Try
                Passi()
                Assert.True(Processo.WaitForExit(15000))
            Finally
                If Not Processo.HasExited Then Processo.Kill()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub AvvioMostraAvvisoEVersioneAvantiApreAbacoChiudeTermina()
        AvviaETermina(Sub()
                          Assert.True(Trova("^Il presente programma"))
                          Assert.True(Trova("^Versione  n\. [0-9]+\. [0-9]+$"))
                          Assert.True(Premi("&Avanti"))
                          Assert.True(Trova("^Abaco Moody$"))
                          Assert.True(Trova("^Ottone$"))
                          Assert.True(Premi("&Chiude"))
                      End Sub)
    End Sub

    <Fact>
    Public Sub EsciTermina()
        AvviaETermina(Sub() Assert.True(Premi("&Esci")))
    End Sub

End Class
