<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Aiuti dei test: caricano i dati come Sub Main, aprono la maschera principale e premono i
''' pulsanti come l'utente, con xdotool.
''' </summary>
Module Programma
    Private DatiCaricati As Boolean

    Friend Function ApriAbaco() As FrmAbacoMoody
        'I valori attesi sono scritti con il punto decimale
        Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.InvariantCulture
        'Come Sub Main, i dati si caricano una sola volta
        If Not DatiCaricati Then
            Separatore_Decimale()
            CaricaDati()
            DatiCaricati = True
        End If
        Dim Maschera As New FrmAbacoMoody
        Maschera.Show()
        Maschera.Activate()
        Application.DoEvents()
        Return Maschera
    End Function

    ''' <summary>
    ''' Scrive nella casella come l'utente, con il fuoco: i gestori ignorano le modifiche interne.
    ''' </summary>
    Friend Sub Digita(ByVal Casella As Control, ByVal Testo As String)
        Casella.Focus()
        Casella.Text = Testo
        Application.DoEvents()
    End Sub

    Friend Sub Spunta(ByVal Casella As CheckBox, ByVal Spuntata As Boolean)
        Casella.Focus()
        Casella.Checked = Spuntata
        Application.DoEvents()
    End Sub

    Private Function Xdotool(ByVal Argomenti As String) As String
        Dim Info As New ProcessStartInfo("xdotool", Argomenti) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Using Comando As Process = Process.Start(Info)
            Xdotool = Comando.StandardOutput.ReadToEnd()
            Comando.WaitForExit()
        End Using
    End Function

    ''' <summary>
    ''' Attende fino a 30 s una finestra (o un controllo) visibile il cui testo corrisponde al modello.
    ''' </summary>
    Friend Function Trova(ByVal Modello As String) As Boolean
        For Tentativo = 1 To 60
            If Xdotool("search --onlyvisible --name """ & Modello & """") <> "" Then Return True
            Threading.Thread.Sleep(500)
        Next
        Return False
    End Function

    ''' <summary>
    ''' Preme con il mouse il pulsante visibile con quel testo.
    ''' </summary>
    Friend Function Premi(ByVal Pulsante As String) As Boolean
        If Not Trova("^" & Pulsante & "$") Then Return False
        Xdotool("search --onlyvisible --name ""^" & Pulsante & "$"" mousemove --window %1 10 10 click 1")
        Return True
    End Function
End Module
