''' <summary>
''' Starts the program: it sets the decimal separator, fills the shared fluid data set, then shows
''' the start dialog and afterwards the main chart dialog. It also holds helpers for error messages
''' and chart calculations.
''' </summary>
Module VbPartenzaMoody
    <STAThread>
    Public Sub Main()

        Separatore_Decimale()

        'inizializza la classe
        VbGestioneArchivi.CaricaDati()
        'Carica maschera di avvio
        FormAvvio.ShowDialog()

        'Mostra maschera
        FrmAbacoMoody.ShowDialog()

    End Sub

    Public Sub MostraErrore(ex As Exception, Posizione As String)

        If Posizione = "" Then

        End If
        MsgBox(ex.Message, MsgBoxStyle.Critical, Posizione)

    End Sub

    Friend Function AbakXFcalc(ByVal x0 As Single, ByVal y1 As Single) As Single

        'x0= x position of calibration point
        'y1= y position of calibration point
        Dim y0 As Single = 100.0F

        Dim alfa As Single = 47.0F '°

        Dim calc As Double = Math.Tan(alfa * Math.PI / 180.0)

        ' Raises y1/100 to 1/tan(47°) ≈ 0.9325; e.g. x0 = 50, y1 = 50 gives 50 × 0.5^0.9325 ≈
        ' 26.2.
        Return CSng(x0 * (y1 / y0) ^ (1 / calc))

    End Function

    Friend Function ReMinim(I As Integer) As Single

        ' 1 through 7 map to falling thresholds; any other value, including 0 or negatives,
        ' returns 4000.
        Select Case I
            Case 1
                Return 400000.0F
            Case 2
                Return 150000.0F
            Case 3
                Return 70000.0F
            Case 4
                Return 20000.0F
            Case 5
                Return 10000.0F
            Case 6
                Return 8000.0F
            Case 7
                Return 6000.0F
            Case Else
                Return 4000.0F
        End Select

    End Function

End Module
