''' <summary>
''' Avvia il programma come l'utente (mono AbacoMoody.exe) e ne preme i pulsanti.
''' </summary>
Public Class TestAvvio

    Private Function Avvia() As Process
        Dim Programma As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "AbacoMoody.exe")
        Return Process.Start(New ProcessStartInfo("mono", """" & Programma & """") With {.UseShellExecute = False})
    End Function

    <Fact>
    Public Sub AvvioMostraAvvisoEVersioneAvantiApreAbacoChiudeTermina()
        Using Programma As Process = Avvia()
            Try
                Assert.True(Trova("^Il presente programma"))
                Assert.True(Trova("^Versione  n\. [0-9]+\. [0-9]+$"))
                Assert.True(Premi("&Avanti"))
                Assert.True(Trova("^Abaco Moody$"))
                Assert.True(Trova("^Ottone$"))
                Assert.True(Premi("&Chiude"))
                Assert.True(Programma.WaitForExit(15000))
            Finally
                If Not Programma.HasExited Then Programma.Kill()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub EsciTermina()
        Using Programma As Process = Avvia()
            Try
                Assert.True(Premi("&Esci"))
                Assert.True(Programma.WaitForExit(15000))
            Finally
                If Not Programma.HasExited Then Programma.Kill()
            End Try
        End Using
    End Sub

End Class
