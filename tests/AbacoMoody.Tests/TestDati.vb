''' <summary>
''' Checks the reference data loaded by CaricaDati and how the combo boxes tie a fluid type to its
''' fluids and pass the chosen values into the calculation. Changing the fluid type filters the
''' fluid list and selects its first entry.
''' </summary>
Public Class TestDati

    <Fact>
    Public Sub DatiDiRiferimentoETipoFluidoCheFiltraIFluidi()
        Using Maschera As FrmAbacoMoody = ApriAbaco()
            ' These counts must change whenever rows are added to the loaded archives.
            Assert.Equal(11, dsFluidi.TipoFluido.Rows.Count)
            Assert.Equal(14, dsFluidi.MaterialiTubazioni.Rows.Count)
            Assert.Equal(0.024, CDbl(dsFluidi.MaterialiTubazioni.Select("Nome = 'Ghisa non protetta'")(0)("Scabrezza")), 6)
            'Anche gli altri liquidi hanno la viscosità cinematica in m2/s
            Assert.Equal(0.00000154, CDbl(dsFluidi.Fluido.Select("Nome = 'Alcool etilico 20°C'")(0)("ViscositaCinematica")), 9)

            Maschera.CmbTipoFluido.Text = "Acqua"
            ' Pumping messages lets the selection handlers filter CmbFluido before it is read.
            Application.DoEvents()
            Dim Fluidi = Maschera.CmbFluido.Items.Cast(Of DataRowView).Select(Function(Riga) CStr(Riga("Nome"))).ToList()
            Assert.Equal(10, Fluidi.Count)
            Assert.All(Fluidi, Sub(Nome) Assert.StartsWith("Acqua ", Nome))
            ' The fourth water entry carries the same viscosity used in the laminar test.
            Assert.Equal(0.000001007, CDbl(Maschera.CmbFluido.Items(3)("ViscositaCinematica")), 9)
            'Dopo il cambio di tipo è scelto il primo fluido della lista
            Assert.Equal("Acqua 5°C", CStr(Maschera.CmbFluido.SelectedItem("Nome")))
        End Using
    End Sub

    <Fact>
    Public Sub LaMascheraSiApreConLeCombinazioniCollegate()
        Using Maschera As FrmAbacoMoody = ApriAbaco()
            Assert.Equal("Gas Vari", Maschera.CmbTipoFluido.Text)
            Assert.Equal("Aria 20°C", Maschera.CmbFluido.Text)
            Assert.Equal("Ottone", Maschera.CmbTipoCondotta.Text)
            'I valori delle combinazioni arrivano al calcolo
            Assert.Equal("1.488E-05", Maschera.EtiViscositaCinematica.Text)
            Assert.Equal("0.00015", Maschera.EtiScabrezzaAssoluta.Text)
        End Using
    End Sub

End Class
