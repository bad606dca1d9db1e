<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormAvvio
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub
    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Friend WithEvents ProgressCalcola As System.Windows.Forms.ProgressBar
    Friend WithEvents EtiScadenza As System.Windows.Forms.Label
    Friend WithEvents EtiDataScadenza As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.ProgressCalcola = New System.Windows.Forms.ProgressBar()
        Me.EtiScadenza = New System.Windows.Forms.Label()
        Me.EtiDataScadenza = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CmdEsci = New System.Windows.Forms.Button()
        Me.CmdAvanti = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.EtiAutore = New System.Windows.Forms.Label()
        Me.EtiVersione = New System.Windows.Forms.Label()
        Me.EtiAvvisoCaricoDati = New System.Windows.Forms.Label()
        Me.EtiNotifica = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'ProgressCalcola
        '
        Me.ProgressCalcola.Location = New System.Drawing.Point(12, 410)
        Me.ProgressCalcola.Name = "ProgressCalcola"
        Me.ProgressCalcola.Size = New System.Drawing.Size(306, 39)
        Me.ProgressCalcola.TabIndex = 49
        '
        'EtiScadenza
        '
        Me.EtiScadenza.BackColor = System.Drawing.Color.Red
        Me.EtiScadenza.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiScadenza.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiScadenza.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.EtiScadenza.Location = New System.Drawing.Point(12, 39)
        Me.EtiScadenza.Margin = New System.Windows.Forms.Padding(3)
        Me.EtiScadenza.Name = "EtiScadenza"
        Me.EtiScadenza.Size = New System.Drawing.Size(232, 104)
        Me.EtiScadenza.TabIndex = 48
        Me.EtiScadenza.Text = vbCrLf & "ATTENZIONE " & vbCrLf & vbCrLf & "Il programma è scaduto." & vbCrLf & "Scaricare la nuova v" & _
            "ersione" & vbCrLf & vbCrLf & vbCrLf
        Me.EtiScadenza.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.EtiScadenza.Visible = False
        '
        'EtiDataScadenza
        '
        Me.EtiDataScadenza.BackColor = System.Drawing.Color.White
        Me.EtiDataScadenza.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiDataScadenza.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiDataScadenza.Location = New System.Drawing.Point(480, 88)
        Me.EtiDataScadenza.Name = "EtiDataScadenza"
        Me.EtiDataScadenza.Size = New System.Drawing.Size(113, 37)
        Me.EtiDataScadenza.TabIndex = 47
        Me.EtiDataScadenza.Text = "00/00/0000"
        Me.EtiDataScadenza.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.EtiDataScadenza.Visible = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(250, 88)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(224, 37)
        Me.Label2.TabIndex = 46
        Me.Label2.Text = "Data scadenza del programma"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Visible = False
        '
        'CmdEsci
        '
        Me.CmdEsci.BackColor = System.Drawing.SystemColors.Control
        Me.CmdEsci.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdEsci.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdEsci.Location = New System.Drawing.Point(333, 410)
        Me.CmdEsci.Margin = New System.Windows.Forms.Padding(4)
        Me.CmdEsci.Name = "CmdEsci"
        Me.CmdEsci.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdEsci.Size = New System.Drawing.Size(128, 44)
        Me.CmdEsci.TabIndex = 43
        Me.CmdEsci.Text = "&Esci"
        Me.CmdEsci.UseVisualStyleBackColor = False
        '
        'CmdAvanti
        '
        Me.CmdAvanti.BackColor = System.Drawing.SystemColors.Control
        Me.CmdAvanti.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdAvanti.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdAvanti.Location = New System.Drawing.Point(468, 410)
        Me.CmdAvanti.Margin = New System.Windows.Forms.Padding(4)
        Me.CmdAvanti.Name = "CmdAvanti"
        Me.CmdAvanti.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdAvanti.Size = New System.Drawing.Size(128, 46)
        Me.CmdAvanti.TabIndex = 39
        Me.CmdAvanti.Text = "&Avanti"
        Me.CmdAvanti.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(12, 39)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(585, 36)
        Me.Label1.TabIndex = 44
        Me.Label1.Text = "Programma Grafico Abaco Moody"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'EtiAutore
        '
        Me.EtiAutore.BackColor = System.Drawing.Color.White
        Me.EtiAutore.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiAutore.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiAutore.ForeColor = System.Drawing.Color.Black
        Me.EtiAutore.Location = New System.Drawing.Point(12, 372)
        Me.EtiAutore.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.EtiAutore.Name = "EtiAutore"
        Me.EtiAutore.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiAutore.Size = New System.Drawing.Size(272, 32)
        Me.EtiAutore.TabIndex = 41
        Me.EtiAutore.Text = "Autore:   prof.  Paolo Verdi  - Città"
        Me.EtiAutore.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'EtiVersione
        '
        Me.EtiVersione.BackColor = System.Drawing.Color.White
        Me.EtiVersione.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiVersione.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiVersione.ForeColor = System.Drawing.SystemColors.WindowText
        Me.EtiVersione.Location = New System.Drawing.Point(290, 372)
        Me.EtiVersione.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.EtiVersione.Name = "EtiVersione"
        Me.EtiVersione.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiVersione.Size = New System.Drawing.Size(306, 32)
        Me.EtiVersione.TabIndex = 40
        Me.EtiVersione.Text = "Versione n° 01.09 .2016"
        Me.EtiVersione.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'EtiAvvisoCaricoDati
        '
        Me.EtiAvvisoCaricoDati.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiAvvisoCaricoDati.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiAvvisoCaricoDati.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiAvvisoCaricoDati.Location = New System.Drawing.Point(12, 9)
        Me.EtiAvvisoCaricoDati.Name = "EtiAvvisoCaricoDati"
        Me.EtiAvvisoCaricoDati.Size = New System.Drawing.Size(585, 30)
        Me.EtiAvvisoCaricoDati.TabIndex = 45
        Me.EtiAvvisoCaricoDati.Text = "Attendere Mentre Calcolo I Dati Iniziali"
        Me.EtiAvvisoCaricoDati.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.EtiAvvisoCaricoDati.Visible = False
        '
        'EtiNotifica
        '
        Me.EtiNotifica.BackColor = System.Drawing.Color.White
        Me.EtiNotifica.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiNotifica.Cursor = System.Windows.Forms.Cursors.Default
        Me.EtiNotifica.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiNotifica.ForeColor = System.Drawing.Color.Black
        Me.EtiNotifica.Location = New System.Drawing.Point(12, 150)
        Me.EtiNotifica.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.EtiNotifica.Name = "EtiNotifica"
        Me.EtiNotifica.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.EtiNotifica.Size = New System.Drawing.Size(585, 212)
        Me.EtiNotifica.TabIndex = 42
        Me.EtiNotifica.Text = "pippo"
        Me.EtiNotifica.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FormAvvio
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(603, 461)
        Me.ControlBox = False
        Me.Controls.Add(Me.ProgressCalcola)
        Me.Controls.Add(Me.EtiScadenza)
        Me.Controls.Add(Me.EtiDataScadenza)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.CmdEsci)
        Me.Controls.Add(Me.CmdAvanti)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.EtiAutore)
        Me.Controls.Add(Me.EtiVersione)
        Me.Controls.Add(Me.EtiAvvisoCaricoDati)
        Me.Controls.Add(Me.EtiNotifica)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormAvvio"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Avvio"
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents CmdEsci As System.Windows.Forms.Button
    Public WithEvents CmdAvanti As System.Windows.Forms.Button
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents EtiAutore As System.Windows.Forms.Label
    Public WithEvents EtiVersione As System.Windows.Forms.Label
    Friend WithEvents EtiAvvisoCaricoDati As System.Windows.Forms.Label
    Public WithEvents EtiNotifica As System.Windows.Forms.Label
#End Region
End Class
