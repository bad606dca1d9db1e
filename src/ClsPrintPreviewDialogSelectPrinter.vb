''' <summary>
''' Anteprima di stampa con il comando "Stampante...", che fa scegliere la stampante e stampa il
''' documento su quella scelta.
''' </summary>
Public Class ClsPrintPreviewDialogSelectPrinter
    Inherits PrintPreviewDialog

    Friend WithEvents CmdStampante As New Button

    Public Sub New()
        With CmdStampante
            .Text = "Stampante..."
            .Dock = DockStyle.Bottom
        End With
        Controls.Add(CmdStampante)
        'Porta il comando davanti al controllo dell'anteprima
        CmdStampante.BringToFront()
    End Sub

    Private Sub CmdStampante_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdStampante.Click
        Dim SceltaStampante As New PrintDialog
        SceltaStampante.Document = Document
        If SceltaStampante.ShowDialog(Me) = DialogResult.OK Then
            'Dopo l'anteprima il documento conserva il controller dell'anteprima
            Document.PrintController = New StandardPrintController
            Document.Print()
        End If
    End Sub

End Class
