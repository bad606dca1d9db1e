''' <summary>
''' Data set condiviso dal programma: tipi di fluido, fluidi e materiali delle tubazioni.
''' Le tabelle sono riempite da VbGestioneArchivi.CaricaDati.
''' </summary>
Public Class DtsFluidi
    Inherits DataSet

    Public ReadOnly TipoFluido As DataTable = Tables.Add("TipoFluido")
    Public ReadOnly Fluido As DataTable = Tables.Add("Fluido")
    Public ReadOnly MaterialiTubazioni As DataTable = Tables.Add("MaterialiTubazioni")

    Public Sub New()
        MyBase.New("DtsFluidi")

        'Tipi di fluido
        TipoFluido.Columns.Add("Nome", GetType(String))
        TipoFluido.Columns.Add("CodiceTipoFluido", GetType(String))

        'Fluidi: temperatura in °C, massa volumica in Kg/m3, viscosità cinematica in m2/s
        Fluido.Columns.Add("CodiceTipoFluido", GetType(String))
        Fluido.Columns.Add("Nome", GetType(String))
        Fluido.Columns.Add("Temperatura", GetType(Integer))
        Fluido.Columns.Add("Massavolumica", GetType(Double))
        Fluido.Columns.Add("ViscositaCinematica", GetType(Double))

        'Materiali delle tubazioni: scabrezza assoluta in cm
        MaterialiTubazioni.Columns.Add("Nome", GetType(String))
        MaterialiTubazioni.Columns.Add("Scabrezza", GetType(Double))
    End Sub

End Class
