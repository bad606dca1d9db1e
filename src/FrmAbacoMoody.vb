Option Explicit On

Imports System.Drawing.Drawing2D

''' <summary>
''' Form that draws the Moody chart in GraficoMoody, shows Re, s/D and λ computed by
''' ClsCoeffAttrito, and prints the chart with the input values.
''' </summary>
Public Class FrmAbacoMoody
    'Classi e variabili a livello di modulo ###############################
    Private C_CoeffAttrito As New ClsCoeffAttrito
    'Valori massimi degli assi
    Friend ValXmin As Single
    Friend ValXMax As Single
    Friend ValYmin As Single
    Friend ValYmax As Single
    Friend XGMin As Integer ' Coordinate grafiche 
    Friend XGMax As Integer ' Coordinate grafiche
    Friend MaxX As Integer
    Friend YGMin As Integer ' Coordinate grafiche
    Friend YGMax As Integer ' Coordinate grafiche
    Friend MaxY As Integer
    'Array che definisce la scabrezza relativa disegnata sul grafico
    Private PuntiAsseX() As Double
    Private PuntiAsseY() As Single
    Private ScabrezzaRelativa() As Single
    '#######################################################################

    'Costruttore della form

    Public Sub New()
        InitializeComponent()
        Call InizializzaBinding()
    End Sub

    ''' <summary>
    ''' Fills the grid arrays and binds the combos to dsFluidi. CmbTipoCondotta's SelectedValue is
    ''' the Scabrezza column, and that value is passed as the roughness.
    ''' </summary>
    Private Sub InizializzaBinding()
        'Scabrezze relative da rappresentare all'interno del reticolo
        ScabrezzaRelativa = New Single() {0.0, _
                                          0.000005, _
                                          0.00001, _
                                          0.00005, _
                                          0.0001, _
                                          0.0002, _
                                          0.0003, _
                                          0.0004, _
                                          0.0006, _
                                          0.0008, _
                                          0.001, _
                                          0.0015, _
                                          0.002, _
                                          0.003, _
                                          0.004, _
                                          0.006, _
                                          0.008, _
                                          0.01, _
                                          0.015, _
                                          0.02, _
                                          0.03, _
                                          0.04, _
                                          0.05}
        'il 2° valore è sbagliato ma occorre perche sennò non disegnia la prima scabrezz (MAH)
        PuntiAsseX = New Double() {600, _
                                   800, _
                                   1000, _
                                   2000, _
                                   3000, _
                                   4000, _
                                   5000, _
                                   6000, _
                                   7000, _
                                   8000, _
                                   9000, _
                                   10000, _
                                   20000, _
                                   30000, _
                                   40000, _
                                   50000, _
                                   60000, _
                                   70000, _
                                   80000, _
                                   90000, _
                                   100000, _
                                   200000, _
                                   300000, _
                                   400000, _
                                   500000, _
                                   600000, _
                                   700000, _
                                   800000, _
                                   900000, _
                                   1000000, _
                                   2000000, _
                                   3000000, _
                                   4000000, _
                                   5000000, _
                                   6000000, _
                                   7000000, _
                                   8000000, _
                                   9000000, _
                                   10000000, _
                                   20000000, _
                                   30000000, _
                                   40000000, _
                                   50000000, _
                                   60000000, _
                                   70000000, _
                                   80000000, _
                                   90000000, _
                                   100000000}

        ' Min and Max of this array (0.01, 0.08) are the λ axis limits; the entries are also the
        ' horizontal grid lines and labels.
        PuntiAsseY = New Single() {0.01, 0.015, 0.02, 0.025, 0.03, 0.04, 0.05, 0.06, 0.07, 0.08}

        With CmbTipoFluido
            .ValueMember = "CodiceTipoFluido"
            .DisplayMember = "Nome"
            .DataSource = dsFluidi.TipoFluido
        End With

        With CmbFluido
            .ValueMember = "ViscositaCinematica"
            .DisplayMember = "Nome"
            .DataSource = dsFluidi.Fluido.DefaultView
        End With

        With CmbTipoCondotta
            .ValueMember = "Scabrezza"
            .DisplayMember = "Nome"
            .DataSource = dsFluidi.MaterialiTubazioni
        End With

        ' Each result label sits exactly over its text box, and the VisibleChanged handler shows
        ' one or the other.
        EtiScabrezzaAssoluta.Location = TxtScabrezzaAssoluta.Location
        EtiViscositaCinematica.Location = TxtViscositaCinematica.Location
    End Sub

    Private Sub FrmAbacoMoody_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        With C_CoeffAttrito
            'Assegna i valori iniziali:
            .Scabrezza_Assoluta(False) = CmbTipoCondotta.SelectedValue
            ' SelectedItem is a DataRowView from the filtered view. Reading its column requires a
            ' selected row, so an empty filtered list throws here.
            .Viscosita_Cinematica(False) = CmbFluido.SelectedItem.Item("ViscositaCinematica")
        End With

        Call Ricalcola()

    End Sub

    ''' <summary>
    ''' Handles both combos. The Focused test ignores changes raised by data binding or by the row
    ''' filter, so only a combo the user is working in triggers a recalculation.
    ''' </summary>
    Private Sub CmbTipoCondotta_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbTipoCondotta.SelectedValueChanged, CmbFluido.SelectedIndexChanged
        'La procedura serve per aggiornare i valori della classe quando la combo viene cambiata

        'E' necessario verificare che la chiamata sia scatenata dalla variazione dell'indice
        If sender.focused = False Then Exit Sub

        With C_CoeffAttrito
            'Assegna i valori iniziali:
            .Scabrezza_Assoluta(False) = CmbTipoCondotta.SelectedValue
            .Viscosita_Cinematica(False) = CmbFluido.SelectedItem.Item("ViscositaCinematica")
        End With

        Call Ricalcola()

    End Sub

    'Evento che fa in modo che venga immesso nelle caselle solo caratteri permessi
    Private Sub TxtCella_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtScabrezzaAssoluta.KeyPress, txtDiametro.KeyPress, TxtVelocitaMedia.KeyPress, TxtViscositaCinematica.KeyPress
        ' Besides digits, only these codes pass: 8 backspace, 24 Ctrl+X, 44 comma, 45 minus, 46
        ' period, and 101/69 for e/E in exponents. Any other key is discarded through Handled.
        If Char.IsDigit(e.KeyChar) = False Then

            Dim AscCar As Short

            AscCar = Asc(e.KeyChar)
            If AscCar = SepC Then
                AscCar = Sep
            End If


            Select Case AscCar
                Case 8, 24, 44, 45, 46, 101, 69

                    e.KeyChar = Chr(AscCar)
                Case Else
                    e.Handled = True
            End Select
        End If
    End Sub

    Private Sub Valore_Cambiato(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtScabrezzaAssoluta.TextChanged, txtDiametro.TextChanged, TxtVelocitaMedia.TextChanged, TxtViscositaCinematica.TextChanged
        ' Calcola_Click handles the same TextChanged events, so each keystroke recalculates from
        ' both handlers and also repaints the chart.
        If sender.focused = False Then Exit Sub  'impedisce l'esecuzione dell'evento Calcola quando txtRisultato.Text viene 
        'modificato internamente.

        Dim NValore As Double
        'Verifica i valori immessi e ne azzera uno dei tre.
        Call AggiornaValore_CaselleTesto(sender, C_CoeffAttrito, NValore, False)
        'Aggiorna lo scordo:
        EtiProva.Text = ""
        ' Only positive values are echoed; zero, negative or rejected input leaves the check label
        ' blank.
        If NValore > 0 Then
            EtiProva.Text = NValore.ToString
        End If

        Ricalcola()
    End Sub

    Private Sub CmbTipoFluido_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbTipoFluido.SelectedIndexChanged
        Dim Codice As String

        Codice = CmbTipoFluido.SelectedValue
        'Rimuove il filtro e poi lo reinserisce
        dsFluidi.Fluido.DefaultView.RowFilter = Nothing
        ' CmbFluido is bound to this DefaultView, so changing the filter changes the list of
        ' fluids it offers.
        dsFluidi.Fluido.DefaultView.RowFilter = "CodiceTipoFluido like '" & Codice & "'"
        'Sceglie il primo fluido della nuova lista (la lista è vuota mentre la maschera collega le combo)
        If CmbFluido.Items.Count > 0 Then CmbFluido.SelectedIndex = 0
    End Sub

    Private Sub CkValore_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CkScabrezzaAssoluta.CheckedChanged, CkViscositaCinematica.CheckedChanged
        ' La procedura serve a gestire la visibilita delle componenti del form relative al valore che non viene visualizzato nella casella 

        '### Viene spostata una delle due caselle etichetta che ha lo stesso testo della casella di testo, in modo da ridimensionare
        'l'altezza delle caselle di testo, mentre la pagina viene nascosta la relativa pagina. 


        'Se lo sender ha il focus e non è la cella di testo
        If sender.focus = False Then Exit Sub

        Select Case sender.name
            Case "CkScabrezzaAssoluta"
                TxtScabrezzaAssoluta.Visible = CkScabrezzaAssoluta.Checked
                CmbTipoCondotta.Enabled = Not TxtScabrezzaAssoluta.Visible
                If CmbTipoCondotta.Enabled Then
                    C_CoeffAttrito.Scabrezza_Assoluta(False) = CmbTipoCondotta.SelectedValue
                Else
                    ' If storing the typed text throws, NaN is stored instead, and Ricalcola then
                    ' leaves the matching label empty.
                    Try
                        C_CoeffAttrito.Scabrezza_Assoluta(False) = TxtScabrezzaAssoluta.Text
                    Catch ex As Exception
                        C_CoeffAttrito.Scabrezza_Assoluta(False) = Double.NaN
                    End Try
                End If

            Case "CkViscositaCinematica"
                TxtViscositaCinematica.Visible = CkViscositaCinematica.Checked
                CmbTipoFluido.Enabled = Not TxtViscositaCinematica.Visible
                CmbFluido.Enabled = CmbTipoFluido.Enabled
                If CmbFluido.Enabled Then
                    C_CoeffAttrito.Viscosita_Cinematica(False) = CmbFluido.SelectedItem.Item("ViscositaCinematica")
                Else
                    Try
                        C_CoeffAttrito.Viscosita_Cinematica(False) = TxtViscositaCinematica.Text
                    Catch ex As Exception
                        C_CoeffAttrito.Viscosita_Cinematica(False) = Double.NaN
                    End Try
                End If
        End Select

        Call Ricalcola()
    End Sub

    Private Sub TxtScabrezzaAssoluta_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtScabrezzaAssoluta.VisibleChanged, TxtViscositaCinematica.VisibleChanged
        'Il controllo gestisce la visibilita delle componenti che mostrano la scabrezza. Se una delle due caselle di testo è visibile, l'altra viene nascosta (invisibile), in modo da impazzare lo spazio del form per la scabrezza.
        'Allo stesso modo viene gestita la casella scabrezzza relativa relativa 
        Select Case sender.name
            Case "TxtViscositaCinematica"
                EtiViscositaCinematica.Visible = Not TxtViscositaCinematica.Visible
            Case "TxtScabrezzaAssoluta"
                EtiScabrezzaAssoluta.Visible = Not TxtScabrezzaAssoluta.Visible
        End Select

    End Sub

    Private Sub Calcola_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdCalcola.Click, CmbFluido.SelectedIndexChanged, CmbTipoCondotta.SelectedIndexChanged, TxtScabrezzaAssoluta.TextChanged, txtDiametro.TextChanged, TxtVelocitaMedia.TextChanged, TxtViscositaCinematica.TextChanged
        'Gestore dell'evento di calcolo del diagramma
        If sender.focused = False Then Exit Sub

        Call Ricalcola()

        GraficoMoody.Refresh()

    End Sub

    ''' <summary>
    ''' Outputs are cleared first so a failed calculation leaves no stale values. DisegnaAbaco
    ''' builds the marker only from these labels. Exceptions are swallowed, so a failure leaves the
    ''' labels empty.
    ''' </summary>
    Friend Sub Ricalcola()
        'Resetta gli output
        EtiNUmeroReynolds.Text = ""
        EtiScabrezzaRelativa.Text = ""
        EtiCoeffAttrito.Text = ""
        EtiMessaggio.Text = ""
        Try
            If Not C_CoeffAttrito.CalcoloCoefficiente Then
                EtiMessaggio.Text = C_CoeffAttrito.DatoErrore
                EtiMessaggio.BackColor = Color.Red
                EtiMessaggio.ForeColor = Color.White
            Else
                EtiMessaggio.BackColor = Color.Yellow
                EtiMessaggio.ForeColor = Color.Black
                EtiMessaggio.Text = "Calcolo Effettuato"
            End If
            'Controllo della corretta scrittura dei dati da riportare sul grafico:
            If Not Double.IsNaN(C_CoeffAttrito.scab_ass) Then
                EtiScabrezzaAssoluta.Text = C_CoeffAttrito.scab_ass.ToString("G5")
            Else
                EtiScabrezzaAssoluta.Text = ""
            End If
            If Not Double.IsNaN(C_CoeffAttrito.vis_cin) Then
                EtiViscositaCinematica.Text = C_CoeffAttrito.vis_cin.ToString("G5")
            Else
                EtiViscositaCinematica.Text = ""
            End If
            If Not Double.IsNaN(C_CoeffAttrito.RE) Then
                EtiNUmeroReynolds.Text = C_CoeffAttrito.RE.ToString("G5")
            End If
            If Not Double.IsNaN(C_CoeffAttrito.scab_rel) Then _
                EtiScabrezzaRelativa.Text = C_CoeffAttrito.scab_rel.ToString("G5")
            If Not Double.IsNaN(C_CoeffAttrito.coeff_attrito) Then _
                EtiCoeffAttrito.Text = C_CoeffAttrito.coeff_attrito.ToString("G6")
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Also handles Resize, because every draw derives the plot size from the picture box size.
    ''' </summary>
    Private Sub BtnDisegna_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnDisegna.Click, GraficoMoody.Resize
        Call GraficoMoody.Refresh()
    End Sub
#Region "Stampa della form"
    Private Sub CmdStampa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdStampa.Click
        Dim clsPrntPrev As New ClsPrintPreviewDialogSelectPrinter

        StampaDocumento.DefaultPageSettings.Landscape = True
        With StampaDocumento
            'Imposta i valori 
            .DefaultPageSettings = StampaDocumento.DefaultPageSettings
            .DefaultPageSettings.PrinterSettings = StampaDocumento.PrinterSettings
            .PrintController = StampaDocumento.PrintController
            .DefaultPageSettings.PrinterSettings.FromPage = 0
            .DefaultPageSettings.PrinterSettings.ToPage = 1000
        End With
        'Procedura che vicola la stampa (Mostra a sx) a quella sulle schede
        RemoveHandler StampaDocumento.PrintPage, AddressOf StampaImmagineCor_StampaPagina
        AddHandler StampaDocumento.PrintPage, AddressOf StampaImmagineCor_StampaPagina
        Try
            clsPrntPrev.Document = StampaDocumento
            clsPrntPrev.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub StampaDocumento_StampaPagina(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Try
            'Chiama una seconda routine che stamapa il corpo 
            Call DisegnaAbaco(e.Graphics)
            e.Graphics.Dispose()
        Catch ex As Exception
            Call MostraErrore(ex, "Stampa Abaco")
        End Try

    End Sub
#End Region

#Region "Routine di disegno"
    Private Sub GraficoMoody_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles GraficoMoody.Paint
        '### Richiama la routine che effettua il disegno
        Call DisegnaAbaco(e.Graphics)
    End Sub

    Private Sub DisegnaAbaco(ByRef e As Graphics)

        Dim Font As New Font("Arial", 9)
        Dim FontIt As New Font("Arial", 10, FontStyle.Italic)

        'istanzia una penna blu e le penne per il reticolo:
        Dim MyPen As New Pen(Color.Blue, 2)
        Dim PennaLinea As New Pen(Color.Red, 1)
        PennaLinea.Width = 0.2
        Dim PennaNera As New Pen(Color.Black, 1)
        PennaNera.Width = 0.2
        'prendo le dimensioni della form e disegno il rettangolo esterno
        Dim h As Integer
        Dim w As Integer
        Dim DistSXW As Integer
        Dim DistSXH As Integer
        Dim XG As Integer 'punti
        Dim YG As Integer 'punti
        h = Me.GraficoMoody.Height
        w = Me.GraficoMoody.Width
        DistSXW = 200
        DistSXH = 140          ' definisce lo spazio lasciato in basso 
        ' The plot keeps 200 px of the picture box width and 140 px of its height for labels. With
        ' the 80 px origin offset, this leaves 120 px on the right for the roughness values and 60
        ' px on top for the zone captions.
        YG = h - DistSXH
        XG = w - DistSXW

        '###### Calcola i valori massimi e minimi dell'asseX e Y

        ValXmin = PuntiAsseX.Min
        ValXMax = PuntiAsseX.Max
        ValYmin = PuntiAsseY.Min
        ValYmax = PuntiAsseY.Max

        XGMin = 0 ' Imposta i parametri del grafico lo spostamento dal bordo inferiore e destro
        XGMax = XG
        YGMin = 0
        YGMax = YG

        '###### ******************************************************************
        '###### Disegna le parti del doagramma di Moody
        With e
            Dim SpostamentoXg As Integer = 80
            Dim SpostamentoYG As Integer = 60

            ' The origin is moved 80 px in from the left and 80 px up from the bottom, and y is
            ' flipped so Ycor values grow upward. Both offsets use SpostamentoXg. Text drawn under
            ' this flip would be mirrored, so the transform is reset before the labels are
            ' written.
            .TranslateTransform(SpostamentoXg, h - SpostamentoXg) 'sposta l'origine degli assi
            .ScaleTransform(1, -1)                  'inverte le y


            ' ******  Disegna la zona del grafico critica: ********
            Dim P(0 To 6) As Point
            ' Shaded polygon over the critical zone between Re 2000 and 4000, up to λ 0.08.
            P(0) = New Point(Xcor(3000), Ycor(0.03))
            P(1) = New Point(Xcor(4000), Ycor(0.04))
            P(2) = New Point(Xcor(4000), Ycor(0.08))
            P(3) = New Point(Xcor(3000), Ycor(0.08))
            P(4) = New Point(Xcor(3000), Ycor(0.04))
            P(5) = New Point(Xcor(2000), Ycor(0.035))
            P(6) = New Point(Xcor(2000), Ycor(0.03))
            Dim ZonaCritica As New GraphicsPath()
            ZonaCritica.AddPolygon(P)
            Dim RegioneCritica As New Region(ZonaCritica)
            .FillRegion(Brushes.LightGray, RegioneCritica)
            ' '####### Disegna il bordo del rettangolo 
            Dim PuntoIni As New Point(0, 0)
            Dim PuntoFin As New Point(XGMax, YGMax)
            Dim Rett As New Rectangle(PuntoIni, PuntoFin)
            .DrawRectangle(Pens.Green, Rett)    ' disegna il bordo del rettangolo 
            ' '###############################################################

            '''disegna le linee orizzontali di riferimento
            For I = 1 To PuntiAsseY.Count - 2
                ' Indexes 0 and last are skipped because the border rectangle already draws the λ
                ' 0.01 and 0.08 lines.
                Dim A As Single = PuntiAsseY(I)
                Dim x1 As Single = Xcor(PuntiAsseX.Min)
                Dim Y1 As Single = Ycor(A)
                Dim x2 As Single = Xcor(PuntiAsseX.Max)
                Dim Y2 As Single = Y1


                Dim CoOrdinate() As Point = {New Point(x1, Y1), New Point(x2, Y2)}
                .DrawLine(PennaLinea, CoOrdinate(0), CoOrdinate(1))
            Next

            'disegna le linee verticali di riferimento
            For I = 1 To PuntiAsseX.Count - 2
                ' As above, the border rectangle already draws the first and last Reynolds lines.
                Dim A As Single = PuntiAsseX(I)
                Dim x1 As Single = Xcor(A)
                Dim Y1 As Single = Ycor(PuntiAsseY.Min)
                Dim x2 As Single = x1
                Dim Y2 As Single = Ycor(PuntiAsseY.Max)


                Dim CoOrdinate() As Point = {New Point(x1, Y1), New Point(x2, Y2)}
                .DrawLine(PennaLinea, CoOrdinate(0), CoOrdinate(1))
            Next

            Dim xInt As Single = 0

            '###### Disegna le linee che rappresentano la scabrezza Relativa
            .SmoothingMode = SmoothingMode.AntiAlias 'ammorbidisce le linee
            Dim cont As Integer = 0
            ' One curve is drawn for each relative roughness. It starts at the Re that ReMinim
            ' returns for the curve's index and grows by a factor of 1.9 per step (4000, 7600,
            ' 14440, ...), which gives even steps on the log axis. Re is clamped to 1E8, and that
            ' ends the loop.
            For Each sr As Single In ScabrezzaRelativa

                Dim Nre As Double = ReMinim(cont)
                Dim ft As Single = CalcolaCoefficienteAttrito(Nre, sr)
                Dim puntoprec As Point
                puntoprec.X = Xcor(Nre)
                puntoprec.Y = Ycor(ft)

                ' Inizio dell'iterazione per la tracciatura di una linea che rappresenta la scabrezza relativa
                Dim KMoltiplica As Single = 1.9
                Do While Nre < PuntiAsseX.Max

                    Nre = Nre * KMoltiplica
                    'Gestisce il caso in cui Nre sia maggiore di 1E8 
                    If Nre > PuntiAsseX.Max Then Nre = PuntiAsseX.Max

                    ft = CalcolaCoefficienteAttrito(Nre, sr)
                    ' Gestisce il caso in cui ft abbia raggiungo il minimo previsto
                    If ft < PuntiAsseY.Min Then
                        ' Once λ falls below the chart, the step is replaced by the Re where the
                        ' curve reaches λ 0.01. The curve then ends exactly on the bottom edge,
                        ' and the loop exits after drawing that segment.
                        Nre = TrovaRE(PuntiAsseY.Min, sr)
                        ft = PuntiAsseY.Min
                    End If
                    Dim punto As Point
                    punto.X = Xcor(Nre)
                    punto.Y = Ycor(ft)
                    'se il punto calcolato è oltre i limiti del grafico (per ft e Nre) esce
                    If xInt > XGMax Or ft < ValYmin Or Nre > 180000000.0 Then

                        Exit Do 'Esce dal ciclo che traccia la scabrezza
                    Else

                        .DrawLine(MyPen, puntoprec, punto)
                    End If
                    ' se ft ha raggiunto il minimo del grafico Esce dal ciclo che traccia la scabrezza.
                    If ft <= PuntiAsseY.Min Then Exit Do
                    puntoprec = punto                     'salva l'ultimo punto calcolato
                Loop
                cont += 1
            Next

            '### Disegna la retta x = 64 / R^a
            Dim pto As Point
            Dim NRE2 As Single
            Dim ft2 As Single
            Dim pto2 As Point

            ' Laminar line λ = 64/Re, solid from 600 to 2000 and dash-dot from 2000 to 3000. At
            ' 600 its value of 0.107 is above the axis, so Ycor clamps it to the top edge.
            NRE2 = PuntiAsseX.Min
            ft2 = 64 / NRE2
            pto.X = Xcor(NRE2)
            pto.Y = Ycor(ft2)
            NRE2 = 2000.0
            ft2 = 64 / NRE2
            pto2.X = Xcor(NRE2)
            pto2.Y = Ycor(ft2)
            .DrawLine(MyPen, pto, pto2)

            pto = pto2
            NRE2 = 3000.0
            ft2 = 64 / NRE2
            pto2.X = Xcor(NRE2)
            pto2.Y = Ycor(ft2)
            ' The dash style stays set on MyPen, so the short segments in the next loop are also
            ' dash-dot.
            MyPen.DashStyle = Drawing2D.DashStyle.DashDot

            .DrawLine(MyPen, pto, pto2)

            'disegna ls termine della line cadente
            For Each sr As Single In ScabrezzaRelativa
                ' For each roughness, draws a segment from Re 4000 back to 3500, which
                ' CalcolaCoefficienteAttrito still treats with Colebrook-White (≥ 3500).
                Dim Nre3 As Double = 4000
                Dim ft3 As Single = CalcolaCoefficienteAttrito(Nre3, sr)
                Dim puntoprec As Point
                puntoprec.X = Xcor(Nre3)
                puntoprec.Y = Ycor(ft3)

                Nre3 = Nre3 - 500
                xInt = Xcor(Nre3)
                Dim ft4 As Single = CalcolaCoefficienteAttrito(Nre3, sr)
                Dim puntoSucc As Point
                puntoSucc.X = Xcor(Nre3)
                puntoSucc.Y = Ycor(ft4)
                .DrawLine(MyPen, puntoSucc, puntoprec)
            Next


            'disegna il punto riportato 
            Try
                ' The marker is read back from the label texts written by Ricalcola, so an empty
                ' label means no marker. The texts are parsed with the current culture, and any
                ' conversion error is swallowed. The path rises from the bottom edge at Re up to
                ' λ, then runs left to the λ axis; Xcor(0) clamps to the left edge.
                If EtiNUmeroReynolds.Text <> "" And EtiCoeffAttrito.Text <> "" Then
                    Dim NRE As Single = EtiNUmeroReynolds.Text
                    Dim CA As Single = EtiCoeffAttrito.Text
                    Dim PercorsoPunto() As Point = {New Point(Xcor(NRE), Ycor(0)), _
                                                    New Point(Xcor(NRE), Ycor(CA)), _
                                                    New Point(Xcor(0), Ycor(CA))}
                    Dim PennaPunto As New Pen(Color.Black, 2)
                    .DrawLines(PennaPunto, PercorsoPunto)
                    PennaPunto.Dispose()
                End If
            Catch ex As Exception

            End Try

            ' Disegna la linea che rappresenta la scabrezaa relativa
            'Finisce disegnando l'ultima linea 
            Dim NuovoPnt As New Point(Xcor(11500), Ycor(PuntiAsseY.Max))
            ' Chains the boundary points from the roughest curve down to index 2, starting at Re
            ' 11500 on the top edge. Roughness 0 and 0.000005 get no point.
            For i = ScabrezzaRelativa.Count - 1 To 2 Step -1

                Dim SR As Single = ScabrezzaRelativa(i)
                Dim NRE As Double = 0
                Dim ft As Single = 0
                'Calcola il nuovo punto asterisco
                If CalcolaReynoldsAsterisco(SR, NRE, ft) Then
                    Dim PuntoSucc As New Point(Xcor(NRE), Ycor(ft))
                    Dim Segmento() As Point = {NuovoPnt, _
                                               PuntoSucc}
                    .DrawLines(PennaNera, Segmento)
                    NuovoPnt = PuntoSucc
                End If
            Next
            ' #################### Disegna i tratti ###
            Try

                Dim PennaTratti As New Pen(Color.Black, 1)
                Dim mypen2 As New Pen(Color.Black, 1)

                mypen2.EndCap = Drawing2D.LineCap.DiamondAnchor
                'Prima riga 
                Dim Tratto1() As Point = {New Point(Xcor(2000), YGMax), _
                                          New Point(Xcor(2000), YGMax + 30)}
                .DrawLines(PennaTratti, Tratto1)
                'Disegna la linea di stima dell'estensione 
                Tratto1(0).X = Xcor(0)
                Tratto1(0).Y = YGMax + 10

                Tratto1(1).X = Xcor(2000)
                Tratto1(1).Y = YGMax + 10
                .DrawLines(mypen2, Tratto1)

                'Seconda riga 
                Dim Tratto2() As Point = {New Point(Xcor(4000), YGMax), _
                                          New Point(Xcor(4000), YGMax + 30)}
                .DrawLines(PennaTratti, Tratto2)
                'Disegna la linea di stima dell'estensione 
                Tratto1(0).X = Xcor(2000)
                Tratto1(0).Y = YGMax + 10

                Tratto1(1).X = Xcor(4000)
                Tratto1(1).Y = YGMax + 10
                .DrawLines(mypen2, Tratto1)


                'Linea di delimitazione destra del grafico 
                Dim Tratto3() As Point = {New Point(Xcor(15000), YGMax), _
                                          New Point(Xcor(15000), YGMax + 30)}
                .DrawLines(PennaTratti, Tratto3)
                'Disegna la linea di stima dell'estensione 
                Tratto1(0).X = Xcor(4000)
                Tratto1(0).Y = YGMax + 10

                Tratto1(1).X = Xcor(15000)
                Tratto1(1).Y = YGMax + 10
                .DrawLines(mypen2, Tratto1)

                'Disegna la linea di stima dell'estensione 
                Tratto1(0).X = Xcor(15000)
                Tratto1(0).Y = YGMax + 10

                Tratto1(1).X = Xcor(PuntiAsseX.Max)
                Tratto1(1).Y = YGMax + 10
                .DrawLines(PennaTratti, Tratto1)
                PennaTratti.Dispose()
                mypen2.Dispose()
            Catch ex As Exception

            End Try

            ' #################### Disegna i tratti End ###

            '##################################################################
            ' Disegna le scritte

            ''''###### cambia origine per scrivere il valore delle el x e delle y
            .ResetTransform()           'reimposta gli assi trasformati  ad un nuovo livello
            ' Same origin but without the flip: y grows downward again, so the label code negates
            ' Ycor values to place text above the axis.
            .TranslateTransform(SpostamentoXg, h - SpostamentoXg) 'sposta l'origine degli assi
            Dim stringFormat As New StringFormat
            ''='################################################################
            ' #### Scrive i valori sull'asse x ####
            stringFormat.Alignment = StringAlignment.Center
            ' ciclo di scrittura valori sull'asse x
            For Each VarX As Double In PuntiAsseX
                Dim Xpo As Single = Xcor(VarX)
                Dim Ypo As Integer = SpostamentoYG / 6
                Dim Stringa As String = VarX.ToString
                ' Labels use the decimal text of each value. Values starting with 1 become "10"
                ' with an exponent equal to the number of zeros. Values starting with 2, 4, 6 or 8
                ' show that digit alone, and 3, 5, 7 or 9 show nothing.
                Dim est As String = Stringa.Substring(0, 1)
                If est = "1" Then
                    .DrawString("10", Font, Brushes.Black, Xpo, Ypo, stringFormat)
                    ' Split("100000","0") gives 6 parts, so UBound is 5 and the label reads 10
                    ' with exponent 5, drawn 15 px right and 5 px higher.
                    Stringa = UBound(Split(Stringa, "0")).ToString.Trim  'calcola e riporta l'esponente 
                    Xpo += 15
                    Ypo = Ypo - 5
                ElseIf est = "2" OrElse est = "4" OrElse _
                       est = "6" OrElse est = "8" Then
                    Stringa = Stringa.Substring(0, 1)
                    Xpo = Xcor(VarX)

                    'altrimenti non scrive nulla 3 5 7 9
                ElseIf (est = "3" OrElse est = "5") OrElse _
                    (est = "7" OrElse est = "9") Then


                    Stringa = ""
                End If
                If Stringa > "" Then
                    '### Disegna la scritta 
                    .DrawString(Stringa, Font, Brushes.Black, Xpo, Ypo, stringFormat)
                End If
            Next VarX

            '#### Scrive l'unità dell'asse Y###
            For Each VarY As Single In PuntiAsseY   'loop che aggiunge lo 0 negli asse dell'ordinata
                ' The label sits 8 px above the grid line and 32 px left of the axis.
                Dim Ypo As Single = 0 - Ycor(VarY) - 8
                Dim xPo As Integer = (0 - SpostamentoXg) / 2.5
                Dim Stringa As String = VarY.ToString
                ' Only four-character texts are drawn, so 0.01 to 0.08 are labeled while 0.015 and
                ' 0.025 are not.
                If Stringa.Length = 4 Then
                    .DrawString(Stringa, Font, Brushes.Black, xPo, Ypo)
                End If
            Next VarY
            'Inserisce i valori della scabrezza relativa
            For Each S As Single In ScabrezzaRelativa
                Dim max As Double = PuntiAsseX.Max
                Dim sc As Single = CalcolaCoefficienteAttrito(max, S)
                ' Each roughness is labeled on the right edge at the λ its curve has at Re 1E8,
                ' but only when that λ is above the bottom of the chart.
                If sc > PuntiAsseY.Min Then
                    Dim xPo As Single = XGMax + 5
                    Dim Ypo As Integer = 0 - Ycor(sc) - 8
                    Dim Stringa As String
                    Stringa = S.ToString.Trim
                    ' Small values are written in fixed-point N5 instead of the exponent form that
                    ' the default Single text would use.
                    If S < 0.00009 Then
                        Stringa = S.ToString("N5").Trim
                    End If

                    .DrawString(Stringa, Font, Brushes.Black, xPo, Ypo)
                End If
            Next

            '### Variabili che definiscono la posizione e il testo da riportare a margine 
            Dim rectangle As New RectangleF
            stringFormat.Alignment = StringAlignment.Center
            'Scrive il moto laminare
            rectangle.Height = 30
            rectangle.Y = -(YGMax + 45)
            rectangle.X = -11
            rectangle.Width = 65
            .DrawString("Moto Laminare", Font, Brushes.Black, rectangle, stringFormat)

            'gestisce la scritta "zona critica"

            rectangle.Width = 50
            rectangle.X = (Xcor(4000) + Xcor(2000)) / 2 - rectangle.Width / 2
            .DrawString("Zona Critica", Font, Brushes.Black, rectangle, stringFormat)
            rectangle.Width = 73
            rectangle.X = (Xcor(4000) + Xcor(15000)) / 2 - rectangle.Width / 2
            .DrawString("Zona di transizione", Font, Brushes.Black, rectangle, stringFormat)
            rectangle.X = Xcor(100000)

            rectangle.Width = 250
            rectangle.Y = -(YGMax + 30)
            .DrawString("Moto completamente turbolento", Font, Brushes.Black, rectangle, stringFormat)


            'scrive in alto Numero Reynolds
            .DrawString("Numero Reynolds     Re = ρvD/μ", FontIt, Brushes.Black, Xcor(600000), SpostamentoYG / 2)

            'Scrive la scabrezza relativa e il coefficiente di attrito; le coordinate sono invertite 
            .RotateTransform(-90) 'Coordinate 
            rectangle.X = YGMax / 2 - 150
            rectangle.Y = XGMax + SpostamentoXg * 3 / 4
            rectangle.Width = 300
            rectangle.Height = 30

            .DrawString("Scabrezza relativa s/D", FontIt, Brushes.Black, rectangle, stringFormat)
            'Scrive il coefficiente di attrito 
            rectangle.X = YGMax / 2 - 150
            rectangle.Y = -SpostamentoYG
            .DrawString("Coefficiente attrito    λ = 2gDJ/v", FontIt, Brushes.Black, rectangle, stringFormat) ' SCRIVE lambda             
            ' SCrive la dicitura per il tubo liscio
            .RotateTransform(52 + 72 + 5)
            rectangle.X = Xcor(2000)
            rectangle.Y = -Ycor(0.036)
            rectangle.Width = 80
            rectangle.Height = 30
            .DrawString("Tubo Liscio", FontIt, Brushes.Black, rectangle, stringFormat)
            MyPen.Dispose()
            PennaLinea.Dispose()
            PennaNera.Dispose()
            Font.Dispose()
            FontIt.Dispose()
            ZonaCritica.Dispose()
            RegioneCritica.Dispose()
            stringFormat.Dispose()
        End With 'end del disegno

    End Sub


#End Region


    Private Sub FrmAbacoMoody_ResizeEnd(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd
        Call GraficoMoody.Refresh()
    End Sub

    ''' <summary>
    ''' End terminates the whole application at once, not just this form.
    ''' </summary>
    Private Sub CmdEsci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdEsci.Click
        End
    End Sub

    ''' <summary>
    ''' Gives the point (Re, λ) where a roughness curve meets the dashed boundary of the fully
    ''' turbulent zone; it always returns True. For s/D up to 0.00005 the point is fixed at λ 0.01
    ''' and Re = 1/(0.05·2·3.5E-05·0.005) ≈ 5.71E7.
    ''' </summary>
    Friend Function CalcolaReynoldsAsterisco(ByVal SR As Single, ByRef RE As Double, ByRef Ft As Single) As Boolean
        'Funzione che calcola i puntini che si vedono nella parte sinistra del grafico di Moody
        If SR <= 0.00005 Then
            Ft = PuntiAsseY.Min
            RE = 1 / (Math.Sqrt(Ft / 4) * 2 * 3.5E-05 * 0.005)
            Return True
        Else
            ' For s/D 0.05, a = 4·log10(10) + 3.48 = 7.48, so λ = 4/7.48² ≈ 0.0715 and Re =
            ' 7.48/0.0005 = 14960.
            Dim a As Double = 4 * Math.Log10(1 / (2 * SR)) + 3.48
            Ft = 4 * ((1 / a) ^ 2)
            RE = a / (2 * SR * 0.005)
            Return True
        End If
    End Function

    ''' <summary>
    ''' Returns the friction factor λ for a Reynolds number and a relative roughness. Up to Re 3450
    ''' it is the laminar 64/Re, so Re 1000 gives 0.064 and Re 0 gives infinity, which Ycor clamps
    ''' to the top edge. From 3500 it solves Colebrook-White by iteration, starting from 0.1.
    ''' Between 3450 and 3500 neither branch runs and the start value 0.1 is returned. RE and SR are
    ''' ByRef but only read.
    ''' </summary>
    Friend Shared Function CalcolaCoefficienteAttrito(ByRef RE As Double, ByRef SR As Single) As Single
        'La funzione restituisce iterativamente il coeffciente di attrito 

        'Restituisce a 0.1 l'inizio dell'iterazione per calcolare il coefficiente di attrito
        ' RE -> Reynolds;  SR -> Scabrezza relativa
        'se RE <= 3450 usa 64 / RE mentre se RE >= 3500 utilizza la seguente formula
        CalcolaCoefficienteAttrito = 0.1
        If RE <= 3450 Then
            CalcolaCoefficienteAttrito = 64 / RE
        ElseIf RE >= 3500 Then
            'inizializza la prima soluzione 
            Dim ft As Single
            Do While True
                ' ft is 1/√λ = -2·log10(2.51/(Re·√λ) + (s/D)/3.71), evaluated with the previous λ;
                ' the new λ is 1/ft². The loop ends once two successive values differ by less than
                ' 0.00001 and has no step limit.
                ft = -2 * Math.Log10((2.51 / (RE * Math.Sqrt(CalcolaCoefficienteAttrito))) + SR / 3.71)
                Dim Coeff As Single = 1 / (ft ^ 2)
                If Math.Abs(Coeff - CalcolaCoefficienteAttrito) < 0.00001 Then Exit Do
                CalcolaCoefficienteAttrito = Coeff
            Loop
        End If
    End Function

    ''' <summary>
    ''' Inverts the same relation: for a given λ and roughness it returns the Re at which the curve
    ''' reaches that λ. With λ 0.01 and s/D 0, ft1 is 10, the numerator 25.1 and the denominator
    ''' 10^-5, so Re is 2.51E6. If SR/3.715 reaches 10^(-ft1/2), the denominator is zero or negative
    ''' and the result is infinite or negative.
    ''' </summary>
    Private Function TrovaRE(ByVal FT As Single, ByVal SR As Single) As Double
        Dim ft1 As Single = 1 / Math.Sqrt(FT)
        Dim a As Single = 2.51 * ft1
        Dim b As Single = SR / 3.715
        TrovaRE = a / (10 ^ (-ft1 / 2) - b)

    End Function

    'Procedure per il calcolo delle coordinate 

    Friend Function Xcor(ByVal ValoreCorrente As Single) As Integer
        Dim ds As Single = ValoreCorrente
        Dim xppmin As Integer = XGMax - XGMin
        'Controlla i casi limite 
        If ds > ValXMax Then
            ds = ValXMax
        ElseIf ds < ValXmin Then
            ds = ValXmin
        ElseIf ds = ValXmin Then
            Return 0
        End If
        'Calcola la posizione del punto 
        Try
            Return XGMin + xppmin * (Math.Log10(ds) - Math.Log10(ValXmin)) / (Math.Log10(ValXMax) - Math.Log10(ValXmin))
        Catch ex As Exception
            MostraErrore(ex, "")
            Xcor = 0
        End Try

    End Function

    ''' <summary>
    ''' Same log10 mapping for λ, clamped to 0.01–0.08. The span is log10(8) ≈ 0.903, so 0.02 lands
    ''' at 0.301/0.903, about one third of the plot height. Any value at or below 0.01, including 0,
    ''' maps to the bottom edge.
    ''' </summary>
    Friend Function Ycor(ByVal ValoreCorrente As Single) As Integer
        'Calcola l'ordinata corrispondete al punto
        Dim ds As Single = ValoreCorrente
        Dim Yppmin As Integer = YGMax - YGMin
        'Controlla i casi limite 
        If ds > ValYmax Then
            ds = ValYmax
        ElseIf ds < ValYmin Then
            ds = ValYmin
        End If
        'Calcola la posizione del punto 
        Try
            Return YGMin + Yppmin * (Math.Log10(ds) - Math.Log10(ValYmin)) / (Math.Log10(ValYmax) - Math.Log10(ValYmin))
        Catch ex As Exception
            MostraErrore(ex, "")
            Ycor = 0
        End Try

    End Function

    ''' <summary>
    ''' Inverse of Xcor: pixel 0 gives ValXmin and pixel XGMax gives ValXMax, with log steps in
    ''' between.
    ''' </summary>
    Private Function REdaXCalc(ByVal XCorrente As Integer) As Single

        Dim xppmin As Integer = XGMax - XGMin
        'Calcola la posizione del punto
        Try
            REdaXCalc = 10 ^ ((XCorrente - XGMin) * (Math.Log10(ValXMax) - Math.Log10(ValXmin)) / xppmin + Math.Log10(ValXmin))
            Exit Function
        Catch ex As Exception
            Call MostraErrore(ex, "")
            REdaXCalc = 0
            Exit Function
        End Try


    End Function

#Region "Stampa della form"
    ''' <summary>
    ''' Prints the chart as a bitmap of the picture box, followed by the values and the footer. The
    ''' page is landscape while PaperSize keeps portrait width and height, so the rectangle swaps
    ''' them. On an 850×1100 hundredths-of-inch sheet: NuovaW 638, NuovaH 957, rectangle (72, 106,
    ''' 957, 638). The image is forced to 3:2 whatever the control's shape.
    ''' </summary>
    Private Sub StampaImmagineCor_StampaPagina(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        ' Si basa su "Rapporto per la Stampa di Immagini.doc" Printing images ordinary computer paper
        Try
            '#### Copia in memoria 


            'Scala l'immagine fino ad arrivare all'90% del formato carta.
            '3/4 della superfice della pagine 

            ' DrawToBitmap runs the control's own painting, so the bitmap includes the chart and
            ' the current marker.
            Dim ImgUscita As Bitmap = New Bitmap(GraficoMoody.ClientSize.Width, GraficoMoody.ClientSize.Height)
            GraficoMoody.DrawToBitmap(ImgUscita, New Rectangle(0, 0, GraficoMoody.ClientSize.Width, GraficoMoody.ClientSize.Height))

            Dim LarDiv As Integer = StampaDocumento.DefaultPageSettings.PaperSize.Width
            Dim LunDiv As Integer = StampaDocumento.DefaultPageSettings.PaperSize.Height
            Dim Rapporto As Single = 3 / 2
            Dim NuovaW As Integer = LarDiv * 3 / 4
            Dim NuovaH As Integer = NuovaW * Rapporto
            Dim StrapW As Integer = (LarDiv - NuovaW) / 2
            Dim StrapH As Integer = (LunDiv - NuovaH) / 2
            'definisce il rettangolo dell'immagine
            Dim rettangolo As New Rectangle(StrapH, StrapW, NuovaH, NuovaW)
            e.Graphics.DrawImage(ImgUscita, rettangolo)
            ImgUscita.Dispose()
            StampaValori(e)

            StampaNotaBene(e)

        Catch ex As Exception
            Call MostraErrore(ex, "Stampa Abaco")
        End Try


    End Sub

    Private Sub StampaNotaBene(ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim FontTesto As New Font("Arial", 7)
        Dim FontTitolo As New Font("Arial", 6, FontStyle.Bold)
        Dim PennaContorno As New Pen(Color.Black, 0.05)

        Dim TipoDato As New Vb_generali.TipoDatiStampa

        Dim LarDiv As Integer = StampaDocumento.DefaultPageSettings.PaperSize.Width
        Dim LunDiv As Integer = StampaDocumento.DefaultPageSettings.PaperSize.Height

        Dim BordoSx As Integer = StampaDocumento.DefaultPageSettings.Margins.Left
        ' Because the page is landscape, the right edge comes from the paper height and the bottom
        ' edge from the paper width.
        Dim BordoDx As Integer = LunDiv - StampaDocumento.DefaultPageSettings.Margins.Right
        Dim BordoSup As Integer = StampaDocumento.DefaultPageSettings.Margins.Top
        Dim BordoInf As Integer = LarDiv - StampaDocumento.DefaultPageSettings.Margins.Bottom


        With TipoDato                        ' Assegna il tipo di dato ne rettangolo
            .Nome = "Nome"
            .Testo = "Programma Diagramma Moody - Prof. Mario Bianchi - Solo per uso Didattico"
            .Font = FontTesto
            .Coloretesto = Brushes.Black
            .PennaRettangolo = PennaContorno
            .PennaTesto = PennaContorno
            .ColoreRettangolo = Brushes.Black
            .ColoraRettangolo = False
            .DisegnaRettangolo = False
            .RapportoAltezzaRiga = 1.8
            .Larghezza = 600
            .LarghezzaF = 600
            .AllineamentoF = StringAlignment.Near
            .AllineamentoCor = StringAlignment.Near
            .PosiX = BordoSx
            ' BordoInf - (0 - n) equals BordoInf + n, which places the footer below the bottom
            ' margin.
            .PosiY = BordoInf - (0 - TrasformainCentPollici(3))
            StampaTestoCor(TipoDato, e)

            'Scrive la data di stampa
            .Nome = "Nome"

            .Larghezza = 70
            .LarghezzaF = 70
            .Testo = "Data Stampa:"
            .DisegnaRettangolo = False
            .PosiX = BordoDx - TrasformainCentPollici(31)
            StampaTestoCor(TipoDato, e)


            .Nome = "Nome"
            .Larghezza = 70
            .LarghezzaF = 70
            .Font = FontTitolo
            .Testo = Today.ToShortDateString
            .PosiX = BordoDx - TrasformainCentPollici(15)

            StampaTestoCor(TipoDato, e)

            .Nome = "Nome"
            .Larghezza = 80
            .LarghezzaF = 80
            .Font = FontTesto
            .Coloretesto = Brushes.Blue
            .Testo = "www.docente.example"
            .PosiX = (BordoDx + BordoSx) / 2
            StampaTestoCor(TipoDato, e)

        End With
    End Sub

    Private Sub StampaValori(ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim FontTesto As New Font("Arial", 7)
        Dim FontTitolo As New Font("Arial", 6, FontStyle.Bold)
        Dim PennaContorno As New Pen(Color.Black, 0.05)

        Dim TipoDato As New Vb_generali.TipoDatiStampa

        Dim LarDiv As Integer = StampaDocumento.DefaultPageSettings.PaperSize.Width
        Dim LunDiv As Integer = StampaDocumento.DefaultPageSettings.PaperSize.Height

        Dim BordoSx As Integer = StampaDocumento.DefaultPageSettings.Margins.Left
        Dim BordoDx As Integer = LunDiv - StampaDocumento.DefaultPageSettings.Margins.Right
        Dim BordoSup As Integer = StampaDocumento.DefaultPageSettings.Margins.Top
        Dim BordoInf As Integer = LarDiv - StampaDocumento.DefaultPageSettings.Margins.Bottom
        Dim Xint As Integer = BordoSx + TrasformainCentPollici(5)
        Dim PiccoliX1 As Integer = 25
        Dim PiccoliX2 As Integer = 38


        '#### Scrive la viscosità 
        With TipoDato                        ' Assegna il tipo di dato ne rettangolo
            .Nome = "Nome"
            .Testo = "Viscosità cinematica"
            .Font = FontTesto
            .Coloretesto = Brushes.Black
            .PennaRettangolo = PennaContorno
            .PennaTesto = PennaContorno
            .ColoreRettangolo = Brushes.Black
            .ColoraRettangolo = False
            .DisegnaRettangolo = False
            .RapportoAltezzaRiga = 1
            .Larghezza = 100
            .LarghezzaF = 100
            .AllineamentoF = StringAlignment.Near
            .AllineamentoCor = StringAlignment.Near
            .PosiX = Xint
            ' The first row sits above the top margin; the second row (Numero Reynolds) uses a
            ' smaller offset and sits lower.
            .PosiY = BordoSup - TrasformainCentPollici(6)
            StampaTestoCor(TipoDato, e)

            .Nome = "Nome"
            .Testo = C_CoeffAttrito.vis_cin.ToString("G5")
            .PosiX = Xint + TrasformainCentPollici(PiccoliX1)
            StampaTestoCor(TipoDato, e)

            'Scrive le dimensioni della viscosità 
            .Testo = EtiUmVis.Text
            .PosiX = Xint + TrasformainCentPollici(PiccoliX2)

            StampaTestoCor(TipoDato, e)
            Xint += TrasformainCentPollici(60)

            'Stampa la scabrezza assoluta
            .Testo = "Scabrezza Assoluta"
            .PosiX = Xint
            StampaTestoCor(TipoDato, e)

            .Testo = C_CoeffAttrito.scab_ass.ToString("G5")
            .PosiX = Xint + TrasformainCentPollici(PiccoliX1)
            StampaTestoCor(TipoDato, e)

            'Scrive le dimensioni della scabrezza 
            .Testo = EtiUMScabAss.Text
            .PosiX = Xint + TrasformainCentPollici(PiccoliX2)
            StampaTestoCor(TipoDato, e)
            Xint += TrasformainCentPollici(60)
            '--- scrive la velocita
            .Testo = "Velocità media"
            .PosiX = Xint
            StampaTestoCor(TipoDato, e)
            If Not Double.IsNaN(C_CoeffAttrito.vel) Then
                .Testo = C_CoeffAttrito.vel.ToString("G5")
                .PosiX = Xint + TrasformainCentPollici(PiccoliX1)
                StampaTestoCor(TipoDato, e)
            End If
            .Testo = EtiUSVel.Text
            .PosiX = Xint + TrasformainCentPollici(PiccoliX2)
            StampaTestoCor(TipoDato, e)
            Xint += TrasformainCentPollici(60)
            '--- scrive il diametro --- 
            .Testo = "Diametro"
            .PosiX = Xint
            StampaTestoCor(TipoDato, e)
            If Not Double.IsNaN(C_CoeffAttrito.diam) Then
                .Testo = C_CoeffAttrito.diam.ToString("G5")
                .PosiX = Xint + TrasformainCentPollici(PiccoliX1)
                StampaTestoCor(TipoDato, e)
            End If
            .Testo = EtiUmDiam.Text
            .PosiX = Xint + TrasformainCentPollici(PiccoliX2)
            StampaTestoCor(TipoDato, e)


            Xint = BordoSx + TrasformainCentPollici(5)

            '### Scrive il Numero di Reynolds 
            .Testo = "Numero Reynolds"
            .PosiX = Xint
            .PosiY = BordoSup - TrasformainCentPollici(3)
            StampaTestoCor(TipoDato, e)
            If Not Double.IsNaN(C_CoeffAttrito.RE) Then
                .Testo = C_CoeffAttrito.RE.ToString("G5")
                .PosiX = Xint + TrasformainCentPollici(PiccoliX1)
                StampaTestoCor(TipoDato, e)

            End If
            Xint += TrasformainCentPollici(60)

            '--- scrive la scabrezza relativa
            .Nome = "Nome"
            .Testo = "Scabrezza relativa"
            .PosiX = Xint
            StampaTestoCor(TipoDato, e)
            If Not Double.IsNaN(C_CoeffAttrito.scab_rel) Then
                ' Fixed seven decimals, so small roughness values are not printed in exponent
                ' form.
                .Testo = C_CoeffAttrito.scab_rel.ToString("N7")
                .PosiX = Xint + TrasformainCentPollici(PiccoliX1)
                StampaTestoCor(TipoDato, e)
            End If
            Xint += TrasformainCentPollici(60)

            .Testo = "Coefficiente Attrito"
            .PosiX = Xint
            StampaTestoCor(TipoDato, e)
            If Not Double.IsNaN(C_CoeffAttrito.coeff_attrito) Then
                .Testo = C_CoeffAttrito.coeff_attrito.ToString("G5")
                .PosiX = Xint + TrasformainCentPollici(PiccoliX1)
                StampaTestoCor(TipoDato, e)
            End If

        End With
    End Sub

#End Region
End Class
