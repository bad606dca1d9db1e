''' <summary>
''' Fills one shared, in-memory typed data set with fixed reference data for the program. There are
''' three tables: fluid types, each with a three-letter code; fluids, each with a temperature, a
''' density (Massavolumica) and a kinematic viscosity in m²/s; and pipe materials with a roughness
''' value. CaricaDati is the only outside entry point, and it delegates to CaricaDatiFluidi. Each
''' fluid row points back to its type through CodiceTipoFluido. All values come from literal arrays,
''' and the tables are not cleared first, so each call appends rows.
''' </summary>
Module VbGestioneArchivi

    ''' <summary>
    ''' Module-level instance created with the module, so every table filled below lives here and
    ''' stays for the whole run; being Friend, other code in the assembly reads the same rows.
    ''' </summary>
    Friend dsFluidi As New DtsFluidi

    ''' <summary>
    ''' Public wrapper so callers fill the data set without knowing how it is split into loaders.
    ''' </summary>
    Friend Sub CaricaDati()

        CaricaDatiFluidi()

    End Sub


    ''' <summary>
    ''' Adds fluid types first, then the fluid rows carrying those codes, then pipe materials; every
    ''' row is built with NewRow and appended with Rows.Add.
    ''' </summary>
    Private Sub CaricaDatiFluidi()

        'Carica Tipi Fluidi
        Dim TipoFluido() As String = {"Gas Vari", "Aria", "Acqua", "Solvente Commerciale", "Tetracloruro Carbonio",
                                      "Olio lubrificante medio", "Olio a prova di polvere", "Olio combustibile medio",
                                      "Olio combustibile pesante", "Benzina", "Altri liquidi"}
        ' Paired with TipoFluido by index, so both arrays must keep the same order and length (11
        ' each); TipoFluido drives the loop, so a shorter code array throws
        ' IndexOutOfRangeException and extra codes are ignored.
        Dim CodiceTipoFluido() As String = {"GAV", "AAR", "ACQ", "SOC", "TCA", "OLM", "OPP", "OCM", "OCP", "BEN", "LIV"}
        ' Count() here is the LINQ extension over the array and gives the same value as Length.
        For i As Integer = 0 To TipoFluido.Count() - 1
            Dim ritf As DataRow = dsFluidi.TipoFluido.NewRow
            ritf("Nome") = TipoFluido(i)
            ritf("CodiceTipoFluido") = CodiceTipoFluido(i)
            dsFluidi.TipoFluido.Rows.Add(ritf)
        Next

        'Pressione Atmosferica
        Dim Fluido() As String
        ' These four arrays are reassigned wholesale for each fluid block; Fluido sets each loop's
        ' length, so the other three must be at least as long and aligned by index.
        Dim Temperatura() As Integer
        Dim M2s() As Single
        Dim Kg3() As Single

        'Vari gas
        Fluido = {"Aria 20°C", "Ammoniaca 20°C", "Anidride carbonica 20°C", "Metano 20°C",
                  "Azoto 20°C", "Ossigeno 20°C", "Anidride solforosa 20°C"}
        Temperatura = {20, 20, 20, 20, 20, 20, 20} '°C
        ' Stored scaled; the real value is the number times 10^-5, e.g. 1.488 becomes 1.488×10^-5
        ' m²/s.
        M2s = {1.488F, 1.535F, 0.846F, 1.795F, 1.59F, 1.59F, 0.521F} 'm2/s x10^(-5)
        Kg3 = {1.2047F, 0.7177F, 1.8359F, 0.6664F, 1.1631F, 1.3297F, 2.7154F} 'Kg/m3
        For i As Integer = 0 To Fluido.Count - 1
            Dim r As DataRow = dsFluidi.Fluido.NewRow
            r("CodiceTipoFluido") = "GAV"
            r("Nome") = Fluido(i)
            r("Temperatura") = Temperatura(i)
            r("Massavolumica") = Kg3(i)
            ' 10 ^ -5 is a Double, so the Single is widened first and the stored value keeps its
            ' rounding: close to, but not exactly, 1.488E-05.
            r("ViscositaCinematica") = M2s(i) * (10 ^ -5)
            dsFluidi.Fluido.Rows.Add(r)
        Next

        'Aria
        Fluido = {"Aria -20°C", "Aria -10°C", "Aria 0°C", "Aria 10°C", "Aria 20°C", "Aria 30°C", "Aria 40°C", "Aria 50°C"}
        ' The 20°C entry repeats the "Aria 20°C" row of the gas block with identical values, so a
        ' lookup by Nome alone finds two rows with different type codes.
        Temperatura = {-20, -10, 0, 10, 20, 30, 40, 50} '°C
        M2s = {1.188F, 1.233F, 1.32F, 1.415F, 1.488F, 1.6F, 1.688F, 1.769F} 'm2/s x10^(-5)
        Kg3 = {1.3955F, 1.3426F, 1.2926F, 1.2475F, 1.2047F, 1.1642F, 1.127F, 1.0927F} 'Kg/m3
        For i As Integer = 0 To Fluido.Count - 1
            Dim r As DataRow = dsFluidi.Fluido.NewRow
            r("CodiceTipoFluido") = "AAR"
            r("Nome") = Fluido(i)
            r("Temperatura") = Temperatura(i)
            r("Massavolumica") = Kg3(i)
            r("ViscositaCinematica") = M2s(i) * (10 ^ -5)
            dsFluidi.Fluido.Rows.Add(r)
        Next


        'Acqua
        Fluido = {"Acqua 5°C", "Acqua 10°C", "Acqua 15°C", "Acqua 20°C", "Acqua 25°C", "Acqua 30°C", "Acqua 35°C",
                  "Acqua 40°C", "Acqua 50°C", "Acqua 60°C"}
        Temperatura = {5, 10, 15, 20, 25, 30, 35, 40, 50, 60} '°C
        ' Unlike the neighbouring blocks, these are already in m²/s, which is why the loop below
        ' applies no multiplier.
        M2s = {0.00000152F, 0.000001308F, 0.000001142F, 0.000001007F, 0.000000897F, 0.000000804F, 0.000000727F,
               0.000000661F, 0.000000556F, 0.000000442F} 'm2/s
        Kg3 = {1000.0F, 1000.0F, 999.0F, 998.0F, 997.0F, 995.0F, 993.0F, 991.0F, 990.0F, 980.0F} 'Kg/m3
        For i As Integer = 0 To Fluido.Count - 1
            Dim r As DataRow = dsFluidi.Fluido.NewRow
            r("CodiceTipoFluido") = "ACQ"
            r("Nome") = Fluido(i)
            r("Temperatura") = Temperatura(i)
            r("Massavolumica") = Kg3(i)
            ' Stored as is; adding a scale factor here, as the other blocks do, would shrink the
            ' water viscosities by that factor.
            r("ViscositaCinematica") = M2s(i)
            dsFluidi.Fluido.Rows.Add(r)
        Next

        'Solvente commerciale
        Fluido = {"Solvente commerciale 5°C", "Solvente commerciale 10°C", "Solvente commerciale 15°C",
                  "Solvente commerciale 20°C", "Solvente commerciale 25°C", "Solvente commerciale 30°C",
                  "Solvente commerciale 35°C", "Solvente commerciale 40°C"}
        Temperatura = {5, 10, 15, 20, 25, 30, 35, 40} '°C
        ' This block and the following oil and liquid blocks use 10^-6, not the 10^-5 of the
        ' gases, so each multiplier must match its own block's comment.
        M2s = {1.476F, 1.376F, 1.301F, 1.189F, 1.101F, 1.049F, 0.984F, 0.932F} 'm2/s x10^(-6)
        Kg3 = {728F, 725F, 721F, 718F, 714F, 710F, 706F, 703F} 'Kg/m3
        For i As Integer = 0 To Fluido.Count - 1
            Dim r As DataRow = dsFluidi.Fluido.NewRow
            r("CodiceTipoFluido") = "SOC"
            r("Nome") = Fluido(i)
            r("Temperatura") = Temperatura(i)
            r("Massavolumica") = Kg3(i)
            r("ViscositaCinematica") = M2s(i) * (10 ^ -6)
            dsFluidi.Fluido.Rows.Add(r)
        Next


        'Tetracloruro carbonio
        Fluido = {"Tetracloruro carbonio 5°C", "Tetracloruro carbonio 10°C", "Tetracloruro carbonio 15°C",
                  "Tetracloruro carbonio 20°C", "Tetracloruro carbonio 25°C", "Tetracloruro carbonio 30°C",
                  "Tetracloruro carbonio 35°C", "Tetracloruro carbonio 40°C"}
        Temperatura = {5, 10, 15, 20, 25, 30, 35, 40} '°C
        M2s = {0.763F, 0.696F, 0.655F, 0.612F, 0.572F, 0.531F, 0.504F, 0.482F} 'm2/s x10^(-6)
        Kg3 = {1620F, 1608F, 1595F, 1584F, 1572F, 1558F, 1544F, 1522F} 'Kg/m3
        For i As Integer = 0 To Fluido.Count - 1
            Dim r As DataRow = dsFluidi.Fluido.NewRow
            r("CodiceTipoFluido") = "TCA"
            r("Nome") = Fluido(i)
            r("Temperatura") = Temperatura(i)
            r("Massavolumica") = Kg3(i)
            r("ViscositaCinematica") = M2s(i) * (10 ^ -6)
            dsFluidi.Fluido.Rows.Add(r)
        Next

        'Olio lubrificante medio
        Fluido = {"Olio lubrificante medio 5°C", "Olio lubrificante medio 10°C",
                  "Olio lubrificante medio 15°C", "Olio lubrificante medio 20°C", "Olio lubrificante medio 25°C",
                  "Olio lubrificante medio 30°C", "Olio lubrificante medio 35°C",
                  "Olio lubrificante medio 40°C", "Olio lubrificante medio 50°C", "Olio lubrificante medio 65°C"}
        ' Steps are 5°C up to 40, then 50 and 65, so rows are not evenly spaced in temperature.
        Temperatura = {5, 10, 15, 20, 25, 30, 35, 40, 50, 65} '°C
        ' For example, 471 at 5°C becomes 471×10^-6 = 4.71×10^-4 m²/s.
        M2s = {471.0F, 260.0F, 186.0F, 122.0F, 92.0F, 71.0F, 54.9F, 39.4F, 25.7F, 15.4F} 'm2/s x10^(-6)
        Kg3 = {905.0F, 900.0F, 896.0F, 893.0F, 890.0F, 886.0F, 883.0F, 875.0F, 866.0F, 865.0F} 'Kg/m3
        For i As Integer = 0 To Fluido.Count - 1
            Dim r As DataRow = dsFluidi.Fluido.NewRow
            r("CodiceTipoFluido") = "OLM"
            r("Nome") = Fluido(i)
            r("Temperatura") = Temperatura(i)
            r("Massavolumica") = Kg3(i)
            r("ViscositaCinematica") = M2s(i) * (10 ^ -6)
            dsFluidi.Fluido.Rows.Add(r)
        Next

        'Olio a prova di polvere
        Fluido = {"Olio a prova di polvere 5°C", "Olio a prova di polvere 10°C", "Olio a prova di polvere 15°C",
                  "Olio a prova di polvere 20°C", "Olio a prova di polvere 25°C", "Olio a prova di polvere 30°C",
                  "Olio a prova di polvere 35°C", "Olio a prova di polvere 40°C"}
        Temperatura = {5, 10, 15, 20, 25, 30, 35, 40} '°C
        M2s = {72.9F, 52.4F, 39.0F, 29.7F, 23.1F, 18.5F, 15.2F, 12.9F} 'm2/s x10^(-6)
        Kg3 = {917.0F, 913.0F, 910.0F, 906.0F, 903.0F, 900.0F, 897.0F, 893.0F} 'Kg/m3
        For i As Integer = 0 To Fluido.Count - 1
            Dim r As DataRow = dsFluidi.Fluido.NewRow
            r("CodiceTipoFluido") = "OPP"
            r("Nome") = Fluido(i)
            r("Temperatura") = Temperatura(i)
            r("Massavolumica") = Kg3(i)
            r("ViscositaCinematica") = M2s(i) * (10 ^ -6)
            dsFluidi.Fluido.Rows.Add(r)
        Next

        'Olio combustibile medio
        Fluido = {"Olio combustibile medio 5°C", "Olio combustibile medio 10°C", "Olio combustibile medio 15°C",
                  "Olio combustibile medio 20°C", "Olio combustibile medio 25°C", "Olio combustibile medio 30°C",
                  "Olio combustibile medio 35°C", "Olio combustibile medio 40°C"}
        Temperatura = {5, 10, 15, 20, 25, 30, 35, 40} '°C
        M2s = {6.01F, 5.16F, 4.47F, 3.94F, 3.44F, 3.11F, 2.77F, 2.39F} 'm2/s x10^(-6)
        Kg3 = {865F, 861F, 857F, 855F, 852F, 849F, 846F, 842F} 'Kg/m3
        For i As Integer = 0 To Fluido.Count - 1
            Dim r As DataRow = dsFluidi.Fluido.NewRow
            r("CodiceTipoFluido") = "OCM"
            r("Nome") = Fluido(i)
            r("Temperatura") = Temperatura(i)
            r("Massavolumica") = Kg3(i)
            r("ViscositaCinematica") = M2s(i) * (10 ^ -6)
            dsFluidi.Fluido.Rows.Add(r)
        Next


        'Olio Combustibile pesante (Navy Special)
        Fluido = {"Olio Combustibile pesante 5°C", "Olio Combustibile pesante 10°C", "Olio Combustibile pesante 15°C",
                  "Olio Combustibile pesante 20°C", "Olio Combustibile pesante 25°C", "Olio Combustibile pesante 30°C",
                  "Olio Combustibile pesante 35°C", "Olio Combustibile pesante 40°C"}
        Temperatura = {5, 10, 15, 20, 25, 30, 35, 40} '°C
        ' Already in m²/s like the water block, so no scaling is applied when stored.
        M2s = {0.0004F, 0.00029F, 0.000201F, 0.000156F, 0.000118F, 0.000089F, 0.0000679F, 0.0000528F} 'm2/s
        Kg3 = {918.0F, 915.0F, 912.0F, 909.0F, 906.0F, 904.0F, 901.0F, 898.0F} 'Kg/m3
        For i As Integer = 0 To Fluido.Count - 1
            Dim r As DataRow = dsFluidi.Fluido.NewRow
            r("CodiceTipoFluido") = "OCP"
            r("Nome") = Fluido(i)
            r("Temperatura") = Temperatura(i)
            r("Massavolumica") = Kg3(i)
            r("ViscositaCinematica") = M2s(i)
            dsFluidi.Fluido.Rows.Add(r)
        Next

        'Benzina
        Fluido = {"Benzina 5°C", "Benzina 10°C", "Benzina 15°C", "Benzina 20°C", "Benzina 25°C", "Benzina 30°C",
                  "Benzina 35°C", "Benzina 40°C"}
        Temperatura = {5, 10, 15, 20, 25, 30, 35, 40} '°C
        M2s = {0.749F, 0.71F, 0.683F, 0.648F, 0.625F, 0.595F, 0.57F, 0.545F} 'm2/s x10^(-6)
        Kg3 = {737.0F, 733.0F, 729.0F, 725.0F, 721.0F, 717.0F, 713.0F, 709.0F} 'Kg/m3
        For i As Integer = 0 To Fluido.Count - 1
            Dim r As DataRow = dsFluidi.Fluido.NewRow
            r("CodiceTipoFluido") = "BEN"
            r("Nome") = Fluido(i)
            r("Temperatura") = Temperatura(i)
            r("Massavolumica") = Kg3(i)
            r("ViscositaCinematica") = M2s(i) * (10 ^ -6)
            dsFluidi.Fluido.Rows.Add(r)
        Next

        'Altri liquidi
        Fluido = {"Trementina 20°C", "Olio di lino 30°C", "Alcool etilico 20°C", "Benzene 20°C", "Glicerina 20°C",
                  "Olio di Ricino 20 °C", "Olio da taglio leggero 16.5 °C"}
        ' Each of these liquids appears at a single temperature, so this column varies across
        ' unrelated fluids (30 for linseed oil, 20 for most).
        Temperatura = {20, 30, 20, 20, 20, 20, 16} '°C
        ' Scaled by 10^-6 on storage, e.g. glycerine 662 becomes 6.62×10^-4 m²/s.
        M2s = {1.73F, 35.9F, 1.54F, 0.754F, 662.0F, 1030.0F, 137.0F} 'm2/s x10^(-6)
        Kg3 = {862.0F, 925.0F, 789.0F, 879.0F, 1262.0F, 960.0F, 907.0F} 'Kg/m3
        For i As Integer = 0 To Fluido.Count - 1
            Dim r As DataRow = dsFluidi.Fluido.NewRow
            r("CodiceTipoFluido") = "LIV"
            r("Nome") = Fluido(i)
            r("Temperatura") = Temperatura(i)
            r("Massavolumica") = Kg3(i)
            r("ViscositaCinematica") = M2s(i) * (10 ^ -6)
            dsFluidi.Fluido.Rows.Add(r)
        Next


        'Carica valori di scabrezza
        Dim tubo() As String = {"Ottone", "Rame", "Cemento", "Ghisa non protetta", "Ghisa rivestita in acciaio",
                             "Ghisa rivestita in cemento", "Ghisa rivest. bituminoso", "Ghisa centrifugato",
                             "Ferro Galvanizzato", "Ferro saldato", "Acciaio comm. saldato", "Acciaio rivettato",
                             "Tubo trafilato", "Doghe in legno"}
        ' Paired with tubo by index (14 entries each) and stored without any scaling, unlike the
        ' viscosities.
        Dim e() As Single = {0.00015F, 0.00015F, 0.012F, 0.024F, 0.12F, 0.00024F, 0.00024F, 0.0003F, 0.015F, 0.006F, 0.006F, 0.18F, 0.00024F, 0.06F}
        ' tubo sets the loop length, so a shorter e array would throw on the missing index.
        For i As Integer = 0 To tubo.Count - 1
            Dim r As DataRow = dsFluidi.MaterialiTubazioni.NewRow
            r("Nome") = tubo(i)
            r("Scabrezza") = e(i)
            dsFluidi.MaterialiTubazioni.Rows.Add(r)
        Next

    End Sub

End Module
