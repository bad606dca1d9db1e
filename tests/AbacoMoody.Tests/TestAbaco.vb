Public Class TestAbaco

    ''' <summary>
    ''' Cerca un pixel del colore dato attorno al punto (Re, λ) del grafico.
    ''' </summary>
    Private Function TrovaColore(ByVal Maschera As FrmAbacoMoody, ByVal Re As Single, ByVal Lambda As Single, ByVal Cercato As Color) As Boolean
        Dim Grafico = Maschera.GraficoMoody
        Using Immagine As New Bitmap(Grafico.Width, Grafico.Height)
            Grafico.DrawToBitmap(Immagine, New Rectangle(0, 0, Grafico.Width, Grafico.Height))
            'Origine spostata di 80 px e asse y invertito, come in DisegnaAbaco
            Dim X As Integer = 80 + Maschera.Xcor(Re)
            Dim Y As Integer = Grafico.Height - 80 - Maschera.Ycor(Lambda)
            For Dx = -2 To 2
                For Dy = -2 To 2
                    If Immagine.GetPixel(X + Dx, Y + Dy).ToArgb = Cercato.ToArgb Then Return True
                Next
            Next
        End Using
        Return False
    End Function

    <Fact>
    Public Sub CurveEPuntoDelCalcoloCorrente()
        Using Maschera As FrmAbacoMoody = ApriAbaco()
            Digita(Maschera.TxtVelocitaMedia, "2")
            'Curva della scabrezza relativa 0.05
            Assert.True(TrovaColore(Maschera, 1000000, FrmAbacoMoody.CalcolaCoefficienteAttrito(1000000, 0.05), Color.Blue))
            'Senza diametro non c'è il punto
            Assert.False(TrovaColore(Maschera, 6720.4, 0.02, Color.Black))

            Digita(Maschera.txtDiametro, "50")
            Assert.True(TrovaColore(Maschera, 6720.4, 0.02, Color.Black))
            Assert.True(TrovaColore(Maschera, 3000, 0.0344305, Color.Black))
        End Using
    End Sub

End Class
