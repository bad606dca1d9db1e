''' <summary>
''' Calcola il numero di Reynolds, la scabrezza relativa e il coefficiente di attrito λ di una
''' condotta. Un dato che non è un numero positivo resta non valido (NaN), come i risultati che
''' da esso dipendono.
''' </summary>
Public Class ClsCoeffAttrito
    'Dati immessi ##########################################################
    Public mas_vol As Double = Double.NaN       'Kg/m3
    Public vis_cin As Double = Double.NaN       'm2/s
    Public vel As Double = Double.NaN           'm/s
    Public scab_ass As Double = Double.NaN      'cm
    Public diam As Double = Double.NaN          'mm
    'Risultati #############################################################
    Public RE As Double = Double.NaN
    Public scab_rel As Double = Double.NaN
    Public coeff_attrito As Double = Double.NaN
    Public DatoErrore As String = ""
    '#######################################################################

    Public WriteOnly Property Massa_Volumica(ByVal EffettuaCalcolo As Boolean) As Double
        Set(ByVal value As Double)
            Call AssegnaValore(mas_vol, value, EffettuaCalcolo)
        End Set
    End Property

    Public WriteOnly Property Viscosita_Cinematica(ByVal EffettuaCalcolo As Boolean) As Double
        Set(ByVal value As Double)
            Call AssegnaValore(vis_cin, value, EffettuaCalcolo)
        End Set
    End Property

    Public WriteOnly Property Velocita(ByVal EffettuaCalcolo As Boolean) As Double
        Set(ByVal value As Double)
            Call AssegnaValore(vel, value, EffettuaCalcolo)
        End Set
    End Property

    Public WriteOnly Property Scabrezza_Assoluta(ByVal EffettuaCalcolo As Boolean) As Double
        Set(ByVal value As Double)
            Call AssegnaValore(scab_ass, value, EffettuaCalcolo)
        End Set
    End Property

    Public WriteOnly Property Diametro(ByVal EffettuaCalcolo As Boolean) As Double
        Set(ByVal value As Double)
            Call AssegnaValore(diam, value, EffettuaCalcolo)
        End Set
    End Property

    Private Sub AssegnaValore(ByRef Dato As Double, ByVal Valore As Double, ByVal EffettuaCalcolo As Boolean)
        'Solo un numero positivo è un dato valido
        If Valore > 0 Then
            Dato = Valore
        Else
            Dato = Double.NaN
        End If
        If EffettuaCalcolo Then Call CalcoloCoefficiente()
    End Sub

    ''' <summary>
    ''' Restituisce True quando tutti i dati sono validi e i risultati sono calcolati; altrimenti
    ''' DatoErrore nomina il dato mancante o errato.
    ''' </summary>
    Public Function CalcoloCoefficiente() As Boolean
        DatoErrore = ""
        If Double.IsNaN(diam) Then DatoErrore = "Diametro mancante o errato"
        If Double.IsNaN(vel) Then DatoErrore = "Velocità media mancante o errata"
        If Double.IsNaN(scab_ass) Then DatoErrore = "Scabrezza assoluta mancante o errata"
        If Double.IsNaN(vis_cin) Then DatoErrore = "Viscosità cinematica mancante o errata"

        'Numero di Reynolds v·D/ν con il diametro in metri
        RE = vel * (diam / 1000) / vis_cin
        'Scabrezza relativa s/D con il diametro in cm
        scab_rel = scab_ass / (diam / 10)
        coeff_attrito = Double.NaN
        If DatoErrore <> "" Then Return False

        'Coefficiente di attrito con la stessa regola che disegna l'abaco
        coeff_attrito = FrmAbacoMoody.CalcolaCoefficienteAttrito(RE, CSng(scab_rel))
        Return True
    End Function

End Class
