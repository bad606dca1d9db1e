''' <summary>
''' A start-up form that shows the executable's major.minor file version and a disclaimer about the
''' friction-factor calculation, then lets the user continue or quit.
''' </summary>
Public Class FormAvvio
    ''' <summary>
    ''' Closes only this form, unlike CmdEsci, which stops the whole program.
    ''' </summary>
    Private Sub CmdAvanti_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdAvanti.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' End halts the entire process immediately, not just this form.
    ''' </summary>
    Private Sub CmdEsci_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdEsci.Click

        End
    End Sub

    Private Sub FormAvvio_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Try
            ' Str puts a leading space before non-negative numbers, so version 1.2 shows as
            ' "Versione  n. 1. 2". Any failure is swallowed, and the label keeps its designer
            ' text.
            EtiVersione.Text = "Versione  n." & Str(FileVersionInfo.GetVersionInfo(System.Reflection.Assembly.GetExecutingAssembly.Location).FileMajorPart) & "." & Str(FileVersionInfo.GetVersionInfo(System.Reflection.Assembly.GetExecutingAssembly.Location).FileMinorPart)
        Catch
        End Try
        ' The first line replaces the label's text and later lines append to it. Each vbCrLf adds
        ' a line break.
        EtiNotifica.Text = "Il presente programma  effettua il calcolo del " & vbCrLf
        EtiNotifica.Text = EtiNotifica.Text & "coefficiente di attrito f di una condotta ove scorre un fluido. " & vbCrLf & vbCrLf
        EtiNotifica.Text = EtiNotifica.Text & "Ha solo scopo didattico, i risultati devono ritenersi solo indicativi." & vbCrLf & vbCrLf
        EtiNotifica.Text = EtiNotifica.Text & "L'autore non risponde in alcun caso per gli eventuali danni " & vbCrLf
        EtiNotifica.Text = EtiNotifica.Text & "(interruzione dell'attività, perdita di informazione o d'altra perdita economica)" & vbCrLf
        EtiNotifica.Text = EtiNotifica.Text & "conseguenti all'uso programma." & vbCrLf & vbCrLf & vbCrLf

        EtiNotifica.Text = EtiNotifica.Text & "Versione di prova, non defintiva."

    End Sub
End Class
