''' <summary>
''' Tests drive the main form through the Programma helpers and read its result labels, and they
''' also call ClsCoeffAttrito directly. With the default fluid, air at 20 °C (1.488E-05 m2/s), the
''' default pipe, brass (0.00015 cm), and typed values v = 2 m/s and D = 50 mm, the class gives Re =
''' 2·0.05/1.488E-05 ≈ 6720.4 and s/D = 0.00015/5 = 3E-05. Later tests reuse these numbers as the
''' baseline.
''' </summary>
Public Class TestCalcolo

    <Fact>
    Public Sub FluidoCondottaVelocitaEDiametroDannoIRisultati()
        Using Maschera As FrmAbacoMoody = ApriAbaco()
            Digita(Maschera.TxtVelocitaMedia, "2")
            Digita(Maschera.txtDiametro, "50")
            Assert.Equal("3E-05", Maschera.EtiScabrezzaRelativa.Text)
            Assert.Equal("6720.4", Maschera.EtiNUmeroReynolds.Text)
            Assert.Equal("0.0344305", Maschera.EtiCoeffAttrito.Text)
            Assert.Equal("Calcolo Effettuato", Maschera.EtiMessaggio.Text)
        End Using
    End Sub

    <Fact>
    Public Sub UnDatoMancanteDaUnMessaggioRossoERisultatiVuoti()
        Using Maschera As FrmAbacoMoody = ApriAbaco()
            Digita(Maschera.TxtVelocitaMedia, "2")
            Digita(Maschera.txtDiametro, "50")
            ' Empty text is not a positive number, so the diameter becomes NaN. Re then becomes
            ' NaN too. Only the diameter check fails, so its message is the one left in
            ' DatoErrore.
            Digita(Maschera.txtDiametro, "")
            Assert.Equal("Diametro mancante o errato", Maschera.EtiMessaggio.Text)
            Assert.Equal(Color.Red, Maschera.EtiMessaggio.BackColor)
            Assert.Equal("", Maschera.EtiNUmeroReynolds.Text)
            Assert.Equal("", Maschera.EtiCoeffAttrito.Text)
            Digita(Maschera.txtDiametro, "50")
            Assert.Equal("0.0344305", Maschera.EtiCoeffAttrito.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ViscositaEScabrezzaDigitateAlPostoDelleCombinazioni()
        Using Maschera As FrmAbacoMoody = ApriAbaco()
            Digita(Maschera.TxtVelocitaMedia, "2")
            Digita(Maschera.txtDiametro, "50")

            Spunta(Maschera.CkViscositaCinematica, True)
            Assert.False(Maschera.CmbFluido.Enabled)
            ' Typed viscosity 1.2E-04 gives Re = 0.1/0.00012 ≈ 833.33. Unchecking the box brings
            ' back the fluid's 1.488E-05 and Re ≈ 6720.4.
            Digita(Maschera.TxtViscositaCinematica, "1.2*10^-4")
            Assert.Equal("833.33", Maschera.EtiNUmeroReynolds.Text)
            Spunta(Maschera.CkViscositaCinematica, False)
            Assert.Equal("6720.4", Maschera.EtiNUmeroReynolds.Text)

            Spunta(Maschera.CkScabrezzaAssoluta, True)
            Digita(Maschera.TxtScabrezzaAssoluta, "0.5")
            ' The typed roughness 0.5 cm over D = 5 cm gives 0.1.
            Assert.Equal("0.1", Maschera.EtiScabrezzaRelativa.Text)
            Spunta(Maschera.CkScabrezzaAssoluta, False)
            Assert.Equal("3E-05", Maschera.EtiScabrezzaRelativa.Text)
        End Using
    End Sub

    <Fact>
    Public Sub MotoLaminareUsa64SuRe()
        Dim Calcolo As New ClsCoeffAttrito
        Calcolo.Viscosita_Cinematica(False) = 0.000001007
        Calcolo.Scabrezza_Assoluta(False) = 0.024
        Calcolo.Velocita(False) = 0.01
        ' Only this setter passes True, so the calculation runs once, after all four inputs are
        ' stored. Re = 0.01·0.01/1.007E-06 ≈ 99.3, which is in the laminar range.
        Calcolo.Diametro(True) = 10
        Assert.Equal(99.3, Calcolo.RE, 1)
        Assert.Equal(64 / Calcolo.RE, Calcolo.coeff_attrito, 5)
    End Sub

    <Theory>
    <InlineData("0")>
    <InlineData("abc")>
    Public Sub UnValoreNonPositivoONonNumericoNonECalcolato(ByVal Testo As String)
        ' Late binding resolves the properties and fields at run time.
        Dim Calcolo As Object = New ClsCoeffAttrito
        Calcolo.Viscosita_Cinematica(False) = 0.000001007
        Calcolo.Scabrezza_Assoluta(False) = 0.024
        Calcolo.Diametro(False) = 100
        Dim Valore As Double
        ' The velocity is stored as NaN for both inputs: "0" because it is not positive, and "abc"
        ' because it is not a number.
        AggiornaValore_CaselleTesto(New TextBox With {.Name = "TxtVelocitaMedia", .Text = Testo}, Calcolo, Valore)
        ' s/D is computed before the early return, so 0.024/(100/10) = 0.0024 is still filled in.
        Assert.False(Calcolo.CalcoloCoefficiente())
        Assert.Equal("Velocità media mancante o errata", Calcolo.DatoErrore)
        Assert.True(Double.IsNaN(Calcolo.coeff_attrito))
        'La scabrezza relativa non dipende dalla velocità
        Assert.Equal(0.0024, Calcolo.scab_rel, 6)
    End Sub

    <Fact>
    Public Sub SeparatoreAlternativoConvertitoEAltriTastiRifiutati()
        Using Maschera As FrmAbacoMoody = ApriAbaco()
            Dim Virgola As New KeyPressEventArgs(","c)
            Dim Lettera As New KeyPressEventArgs("x"c)
            ' OnKeyPress is protected, so it is called through reflection to raise the box's
            ' KeyPress handlers as a real keystroke would.
            Dim OnKeyPress = GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            OnKeyPress.Invoke(Maschera.TxtVelocitaMedia, {Virgola})
            OnKeyPress.Invoke(Maschera.TxtVelocitaMedia, {Lettera})
            Assert.Equal("."c, Virgola.KeyChar)
            Assert.False(Virgola.Handled)
            Assert.True(Lettera.Handled)
        End Using
    End Sub

End Class
