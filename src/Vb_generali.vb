' Holds shared helpers for a calculation form: reading the system decimal separator, writing
' status text, turning text-box input into values on a late-bound calculation object, and drawing
' printable cells. A text-box handler passes itself and the current object to
' AggiornaValore_CaselleTesto, which parses the text and routes the number by control name; on a
' FormatException it hands the same pair to AssegnaValoreErratoCasellaTesto, which writes NaN
' instead. Print code fills TipoDatiStampa values and draws each one with StampaTestoCor. Sep and
' SepC are set only by Separatore_Decimale, so it must run before they are read.
Option Explicit On
Imports System.Drawing.Printing

Module Vb_generali
    Friend Sep As Integer   '<- separatore decimale cosi' come impostato nel sistema
    Friend SepC As Integer  '<- separatore decimale alternativo
    Friend MessaggioErrore As String = ""
    Friend Sub Separatore_Decimale()
        ' Asc keeps only the first character's code: 46 is a period and 44 a comma, and each is
        ' paired with the other as the alternative; any other separator leaves SepC unchanged,
        ' which is 0 if it was never set.
        Sep = Asc(System.Globalization.NumberFormatInfo.CurrentInfo.NumberDecimalSeparator)
        If Sep = 46 Then
            SepC = 44
        ElseIf Sep = 44 Then
            SepC = 46
        End If
    End Sub
    ''' <summary>
    ''' rPauseFlag is a Short compared with True, which converts to -1, so only -1 adds the waiting
    ''' suffix and a value of 1 shows the plain message; an empty message clears the label.
    ''' </summary>
    Friend Sub MsgBar(ByRef rsMsg As String, ByRef rPauseFlag As Short)
        If Len(rsMsg) = 0 Then
            FrmAbacoMoody.EtiMessaggio.Text = ""
        ElseIf rPauseFlag = True Then
            FrmAbacoMoody.EtiMessaggio.Text = rsMsg & ", attendere..."
        Else
            FrmAbacoMoody.EtiMessaggio.Text = rsMsg
        End If
    End Sub
    ''' <summary>
    ''' FormAttivo is late-bound and must expose BarraStato with a Panels collection, otherwise the
    ''' call fails at run time; an empty message shows "Pronto".
    ''' </summary>
    Friend Sub MsgBarra(ByRef rsMsg As String, ByRef rPauseFlag As Short, ByVal FormAttivo As Object)
        If Len(rsMsg) = 0 Then
            FormAttivo.BarraStato.Panels(0).Text = "Pronto"
        ElseIf rPauseFlag = True Then
            FormAttivo.BarraStato.Panels(0).Text = rsMsg & ", attendere..."
        Else
            FormAttivo.BarraStato.Panels(0).Text = rsMsg
        End If
    End Sub

    ''' <summary>
    ''' One printable cell: Larghezza/Altezza size the filled and outlined box, LarghezzaF/AltezzaF
    ''' size the text area, and both start at PosiX, PosiY.
    ''' </summary>
    Friend Structure TipoDatiStampa
        Dim IndiceColonna As Integer
        Dim NumeroPagina As Integer
        Dim Nome As String
        Dim Testo As String
        Dim Font As Font
        Dim PennaTesto As Pen
        Dim PennaRettangolo As Pen
        Dim ColoreRettangolo As Brush
        Dim Coloretesto As Brush
        Dim PosiX As Integer
        Dim PosiY As Integer
        Dim Larghezza As Integer
        Dim Altezza As Integer
        Dim LarghezzaF As Integer
        Dim AltezzaF As Integer
        Dim ColoraRettangolo As Boolean
        Dim DisegnaRettangolo As Boolean
        Dim AllineamentoCor As StringAlignment
        Dim AllineamentoF As StringAlignment
        Dim RapportoAltezzaRiga As Single
        Dim FormatoStampa As String
        Dim Visibile As Boolean
        ''' <summary>
        ''' Zero or negative ratios give 0, so the -1 used as a line marker in StampaTestoCor never
        ''' produces a negative height.
        ''' </summary>
        Private Function PriRapportoAltezzaRiga() As Single
            If RapportoAltezzaRiga > 0 Then
                PriRapportoAltezzaRiga = RapportoAltezzaRiga
            Else
                PriRapportoAltezzaRiga = 0
            End If
        End Function
        Friend Function PuntoIN() As Point
            PuntoIN.X = PosiX
            PuntoIN.Y = PosiY
        End Function
        ''' <summary>
        ''' A zero Altezza falls back to the font-based row height, e.g. Font.Height 20 with ratio
        ''' 1.5 gives 30; with ratio 0 as well, the height is 0.
        ''' </summary>
        Friend Function Dimensioni() As Size
            If Altezza = 0 Then
                Dimensioni.Height = AltezzaRiga()
            Else
                Dimensioni.Height = Altezza
            End If
            Dimensioni.Width = Larghezza
        End Function
        Friend Function DimensioniF() As Size
            If AltezzaF = 0 Then
                DimensioniF.Height = AltezzaRiga()
            Else
                DimensioniF.Height = AltezzaF
            End If
            DimensioniF.Width = LarghezzaF
        End Function
        Friend Function AltezzaRiga() As Integer
            If PriRapportoAltezzaRiga() > 0 Then
                AltezzaRiga = Font.Height * PriRapportoAltezzaRiga()
            Else
                AltezzaRiga = 0
            End If
        End Function
        Friend Function LarghezzaFont() As Integer
            LarghezzaFont = Font.Size
        End Function
        ''' <summary>
        ''' Rough estimate only: character count times font size, so 5 characters at size 10 give
        ''' 50.
        ''' </summary>
        Friend Function LarghezzaTesto() As Integer
            LarghezzaTesto = Testo.Length * LarghezzaFont()
        End Function
    End Structure
    ''' <summary>
    ''' The number goes back through ValoreProva as well as to the object, and a NaN from
    ''' unparseable text is still assigned to the matching property.
    ''' </summary>
    Friend Sub AggiornaValore_CaselleTesto(ByVal sender As Object, ByRef ClasseCorrente As Object, ByRef ValoreProva As Double, Optional ByVal EffettuaCalcolo As Boolean = True)
        Try
            Dim numero As Double
            Try
                ' Replacing "*10^" with "E" lets "1,5*10^-3" parse as 0.0015 under the current
                ' culture; any parse failure becomes NaN here rather than reaching the outer
                ' handlers.
                numero = Double.Parse(sender.text.Replace("*10^", "E"))
            Catch ex As Exception
                numero = Double.NaN
            End Try

            If Double.IsNaN(numero) Then
                ValoreProva = Double.NaN
            Else
                ValoreProva = numero
            End If

            ' Control names are matched exactly, case included, and must match the list in
            ' AssegnaValoreErratoCasellaTesto.
            Select Case sender.name
                Case "TxtMassavolumica"
                    ClasseCorrente.Massa_Volumica(EffettuaCalcolo) = numero
                Case "TxtViscositaCinematica"
                    ClasseCorrente.Viscosita_Cinematica(EffettuaCalcolo) = numero
                Case "TxtVelocitaMedia"
                    ClasseCorrente.Velocita(EffettuaCalcolo) = numero
                Case "TxtScabrezzaAssoluta"
                    ClasseCorrente.Scabrezza_Assoluta(EffettuaCalcolo) = numero
                Case "txtDiametro"
                    ClasseCorrente.Diametro(EffettuaCalcolo) = numero
                Case Else
                    MsgBox("Manca controllo " & sender.name, MsgBoxStyle.OkCancel, "Attenzione")
            End Select

        Catch ex As FormatException
            ' The field is reset to NaN through AssegnaValoreErratoCasellaTesto; the dialog
            ' appears only for text longer than two characters.
            MessaggioErrore = "Il dato inseriro è errato, Valori non aggiornati"
            AssegnaValoreErratoCasellaTesto(sender, ClasseCorrente)
            If sender.text.Length > 2 Then VbPartenzaMoody.MostraErrore(ex, "Inserimento Dati")
        Catch ex As ConstraintException
            VbPartenzaMoody.MostraErrore(ex, "Calcola Valori Punto")
        Catch ex As InvalidCastException
            ' For text of one character or none, the cast error is silently ignored.
            If sender.text.Length > 1 Then VbPartenzaMoody.MostraErrore(ex, "Calcola Valori Punto")
        Catch ex As Exception
            VbPartenzaMoody.MostraErrore(ex, "Calcola Valori Punto")
        End Try
    End Sub
    ''' <summary>
    ''' Widened to Double, Single.NaN is still NaN, so the object receives the same marker that a
    ''' failed parse produces.
    ''' </summary>
    Friend Sub AssegnaValoreErratoCasellaTesto(ByVal sender As Object, ByRef ClasseCorrente As Object, Optional ByVal EffettuaCalcolo As Boolean = True)
        Try
            Select Case sender.name
                Case "TxtMassavolumica"
                    ClasseCorrente.Massa_Volumica(EffettuaCalcolo) = Single.NaN
                Case "TxtViscositaCinematica"
                    ClasseCorrente.Viscosita_Cinematica(EffettuaCalcolo) = Single.NaN
                Case "TxtVelocitaMedia"
                    ClasseCorrente.Velocita(EffettuaCalcolo) = Single.NaN
                Case "TxtScabrezzaAssoluta"
                    ClasseCorrente.Scabrezza_Assoluta(EffettuaCalcolo) = Single.NaN
                Case "txtDiametro"
                    ClasseCorrente.Diametro(EffettuaCalcolo) = Single.NaN
                Case Else : MsgBox("Manca controllo " & sender.name, MsgBoxStyle.OkOnly, "Attenzione : Assegna Valore errato")
            End Select
        Catch ex As Exception
            VbPartenzaMoody.MostraErrore(ex, "Assegna Dato Errato")
        End Try
    End Sub
    ''' <summary>
    ''' Returns True after drawing, or when the cell is only a rule, and False after any drawing
    ''' error has been reported.
    ''' </summary>
    Friend Function StampaTestoCor(ByVal TeSt As TipoDatiStampa, ByRef e As PrintPageEventArgs) As Boolean
        Dim Dimen As Size = TeSt.Dimensioni
        Dim DimenF As Size = TeSt.DimensioniF
        Dim PuntoInizio As Point = New Point(TeSt.PosiX, TeSt.PosiY)
        Dim RettangoOut As New RectangleF(PuntoInizio, DimenF)
        Dim RettangoIn As New Rectangle(PuntoInizio, Dimen)
        Dim FormatoStringa As New StringFormat
        If TeSt.AllineamentoCor = StringAlignment.Center Then
            FormatoStringa.Alignment = StringAlignment.Center
        ElseIf TeSt.AllineamentoCor = StringAlignment.Far Then
            FormatoStringa.Alignment = StringAlignment.Far
        Else
            FormatoStringa.Alignment = StringAlignment.Near
        End If
        ' Text is always centred vertically in its area, while horizontal placement follows
        ' AllineamentoCor, with any value other than Center or Far treated as Near.
        FormatoStringa.LineAlignment = StringAlignment.Center
        Try
            ' A ratio of exactly -1 together with DisegnaRettangolo draws a single horizontal line
            ' Larghezza long along the top edge, with no fill and no text.
            If TeSt.RapportoAltezzaRiga = -1 And TeSt.DisegnaRettangolo Then
                Dim PuntoInizio1 As Point = New Point(TeSt.PosiX, TeSt.PosiY)
                Dim PuntoFine1 As Point = New Point(TeSt.PosiX + TeSt.Larghezza, TeSt.PosiY)
                e.Graphics.DrawLine(TeSt.PennaRettangolo, PuntoInizio1, PuntoFine1)
                Return True
            End If
            ' The fill is drawn first, then the outline, and the text goes last so it stays on
            ' top.
            If TeSt.ColoraRettangolo Then e.Graphics.FillRectangle(TeSt.ColoreRettangolo, RettangoIn)
            If TeSt.DisegnaRettangolo Then e.Graphics.DrawRectangle(TeSt.PennaRettangolo, RettangoIn)
            ' Text is clipped to the DimensioniF area, which can differ in size from the box drawn
            ' by Dimensioni.
            If TeSt.Testo <> "" Then e.Graphics.DrawString(TeSt.Testo, TeSt.Font, TeSt.Coloretesto, RettangoOut, FormatoStringa)
            Return True
        Catch ex As Exception
            VbPartenzaMoody.MostraErrore(ex, "Stampa")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Dividing by 0.254 treats the input as millimetres, since one hundredth of an inch is 0.254
    ''' mm; 10 mm gives 39.37, rounded to 39.
    ''' </summary>
    Friend Function TrasformainCentPollici(ByRef Numero As Single) As Integer
        ' The result is rounded to the nearest hundredth. For example, 25.4 gives 100.
        TrasformainCentPollici = Math.Round(Numero / 0.254)
    End Function
End Module
