''' <summary>
''' Renders pages through a PreviewPrintController, so page bitmaps can be inspected without a
''' printer. It also checks the "Stampante..." command of the preview dialog. A helper thread clicks
''' the dialog buttons with xdotool while ShowDialog blocks the test thread.
''' </summary>
Public Class TestStampa

    ''' <summary>
    ''' Stampa la pagina in anteprima e conta i pixel scuri della riga dei valori, sopra il grafico.
    ''' </summary>
    Private Function InchiostroValori(ByVal Documento As PrintDocument, ByRef Grafico As Color) As Integer
        Dim Anteprima As New PreviewPrintController
        Documento.PrintController = Anteprima
        Documento.Print()
        Dim Pagina As Bitmap = Anteprima.GetPreviewPageInfo()(0).Image
        'Pixel per centesimo di pollice
        Dim Scala As Single = Pagina.Width / Anteprima.GetPreviewPageInfo()(0).PhysicalSize.Width
        ' At (1.5 in, 7 in) the point falls inside the chart. The chart background is expected to
        ' match the form colour.
        Grafico = Pagina.GetPixel(CInt(150 * Scala), CInt(700 * Scala))
        Dim Scuri As Integer
        For X = 0 To Pagina.Width - 1
            ' This band runs 0.6 to 1 inch down the page, across its full width.
            For Y = CInt(60 * Scala) To CInt(100 * Scala)
                If Pagina.GetPixel(X, Y).GetBrightness < 0.5 Then Scuri += 1
            Next
        Next
        Return Scuri
    End Function

    <Fact>
    Public Sub LaPaginaHaGraficoEValoriDelCalcolo()
        Using Maschera As FrmAbacoMoody = ApriAbaco()
            Digita(Maschera.TxtVelocitaMedia, "2")
            Digita(Maschera.txtDiametro, "50")

            'Stampa apre l'anteprima, che l'utente chiude
            Dim Utente As New Threading.Thread(Sub() Premi("Close"))
            Utente.Start()
            Maschera.CmdStampa.PerformClick()
            Utente.Join()

            Dim Grafico As Color
            Dim ConValori As Integer = InchiostroValori(Maschera.StampaDocumento, Grafico)
            'Lo sfondo del grafico
            Assert.Equal(Maschera.BackColor.ToArgb, Grafico.ToArgb)

            Digita(Maschera.txtDiametro, "")
            ' With the diameter cleared the result labels are empty, so the values row holds less
            ' ink.
            Assert.True(ConValori > InchiostroValori(Maschera.StampaDocumento, Grafico))
        End Using
    End Sub

    <Fact>
    Public Sub StampanteSceltaAnnullaNonStampaOKStampa()
        Dim Documento As New PrintDocument
        Dim Stampe As Integer
        ' Preview renders are not counted; only a real print is. The first print is the dialog's
        ' own preview. Cancel prints nothing, and OK switches to StandardPrintController and
        ' prints once.
        AddHandler Documento.PrintPage, Sub() If Not Documento.PrintController.IsPreview Then Stampe += 1
        'L'utente: Stampante..., Annulla, Stampante..., OK, poi chiude l'anteprima
        Dim Utente As New Threading.Thread(Sub()
                                               For Each Pulsante In {"Stampante\.\.\.", "Cancel", "Stampante\.\.\.", "OK", "Close"}
                                                   Premi(Pulsante)
                                               Next
                                           End Sub)
        Utente.Start()
        Using Anteprima As New ClsPrintPreviewDialogSelectPrinter With {.Document = Documento},
              Scadenza As New Timer With {.Interval = 60000, .Enabled = True}
            AddHandler Scadenza.Tick, Sub() Anteprima.Close()
            Anteprima.ShowDialog()
        End Using
        Utente.Join()
        Assert.Equal(1, Stampe)
    End Sub

End Class
