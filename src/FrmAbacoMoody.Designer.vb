<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAbacoMoody
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.CmdEsci = New System.Windows.Forms.Button()
        Me.StampaDocumento = New System.Drawing.Printing.PrintDocument()
        Me.CmdStampa = New System.Windows.Forms.Button()
        Me.EtiPosiX = New System.Windows.Forms.Label()
        Me.EtiNUmeroReynolds = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.EtiScabrezzaRelativa = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.EtiUSVel = New System.Windows.Forms.Label()
        Me.EtiUmDiam = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtDiametro = New System.Windows.Forms.TextBox()
        Me.CmbTipoCondotta = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtVelocitaMedia = New System.Windows.Forms.TextBox()
        Me.CmbFluido = New System.Windows.Forms.ComboBox()
        Me.BtnDisegna = New System.Windows.Forms.Button()
        Me.CmdCalcola = New System.Windows.Forms.Button()
        Me.GraficoMoody = New System.Windows.Forms.PictureBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.CmbTipoFluido = New System.Windows.Forms.ComboBox()
        Me.EtiCoeffAttrito = New System.Windows.Forms.Label()
        Me.EtiUmVis = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TxtViscositaCinematica = New System.Windows.Forms.TextBox()
        Me.EtiUMScabAss = New System.Windows.Forms.Label()
        Me.TxtScabrezzaAssoluta = New System.Windows.Forms.TextBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label16 = New System.Windows.Forms.Label()
        Me.CkScabrezzaAssoluta = New System.Windows.Forms.CheckBox()
        Me.CkViscositaCinematica = New System.Windows.Forms.CheckBox()
        Me.EtiScabrezzaAssoluta = New System.Windows.Forms.Label()
        Me.EtiViscositaCinematica = New System.Windows.Forms.Label()
        Me.EtiMessaggio = New System.Windows.Forms.Label()
        Me.EtiProva = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        CType(Me.GraficoMoody, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'CmdEsci
        '
        Me.CmdEsci.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CmdEsci.BackColor = System.Drawing.SystemColors.Control
        Me.CmdEsci.Location = New System.Drawing.Point(15, 500)
        Me.CmdEsci.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmdEsci.Name = "CmdEsci"
        Me.CmdEsci.Size = New System.Drawing.Size(183, 29)
        Me.CmdEsci.TabIndex = 9
        Me.CmdEsci.TabStop = False
        Me.CmdEsci.Text = "&Chiude"
        Me.CmdEsci.UseVisualStyleBackColor = False
        '
        'StampaDocumento
        '
        '
        'CmdStampa
        '
        Me.CmdStampa.BackColor = System.Drawing.SystemColors.Control
        Me.CmdStampa.Location = New System.Drawing.Point(12, 71)
        Me.CmdStampa.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmdStampa.Name = "CmdStampa"
        Me.CmdStampa.Size = New System.Drawing.Size(183, 29)
        Me.CmdStampa.TabIndex = 8
        Me.CmdStampa.Text = "Stampa"
        Me.CmdStampa.UseVisualStyleBackColor = False
        '
        'EtiPosiX
        '
        Me.EtiPosiX.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EtiPosiX.BackColor = System.Drawing.Color.Transparent
        Me.EtiPosiX.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.EtiPosiX.Location = New System.Drawing.Point(1111, 556)
        Me.EtiPosiX.Name = "EtiPosiX"
        Me.EtiPosiX.Size = New System.Drawing.Size(52, 14)
        Me.EtiPosiX.TabIndex = 43
        '
        'EtiNUmeroReynolds
        '
        Me.EtiNUmeroReynolds.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiNUmeroReynolds.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiNUmeroReynolds.Location = New System.Drawing.Point(101, 438)
        Me.EtiNUmeroReynolds.Name = "EtiNUmeroReynolds"
        Me.EtiNUmeroReynolds.Size = New System.Drawing.Size(93, 19)
        Me.EtiNUmeroReynolds.TabIndex = 42
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(7, 440)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(92, 15)
        Me.Label10.TabIndex = 41
        Me.Label10.Text = "N. Reynolds Re"
        '
        'EtiScabrezzaRelativa
        '
        Me.EtiScabrezzaRelativa.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiScabrezzaRelativa.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiScabrezzaRelativa.Location = New System.Drawing.Point(101, 407)
        Me.EtiScabrezzaRelativa.Name = "EtiScabrezzaRelativa"
        Me.EtiScabrezzaRelativa.Size = New System.Drawing.Size(93, 19)
        Me.EtiScabrezzaRelativa.TabIndex = 40
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(7, 409)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(83, 15)
        Me.Label8.TabIndex = 39
        Me.Label8.Text = "scabrezza rel."
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(7, 475)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(92, 14)
        Me.Label7.TabIndex = 37
        Me.Label7.Text = "Coeff. Attrito  λ"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(9, 165)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(41, 15)
        Me.Label6.TabIndex = 36
        Me.Label6.Text = "Fluido"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(9, 218)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(56, 15)
        Me.Label5.TabIndex = 35
        Me.Label5.Text = "Condotta"
        '
        'EtiUSVel
        '
        Me.EtiUSVel.Location = New System.Drawing.Point(169, 336)
        Me.EtiUSVel.Name = "EtiUSVel"
        Me.EtiUSVel.Size = New System.Drawing.Size(34, 14)
        Me.EtiUSVel.TabIndex = 34
        Me.EtiUSVel.Text = "m/s"
        '
        'EtiUmDiam
        '
        Me.EtiUmDiam.Location = New System.Drawing.Point(169, 363)
        Me.EtiUmDiam.Name = "EtiUmDiam"
        Me.EtiUmDiam.Size = New System.Drawing.Size(34, 14)
        Me.EtiUmDiam.TabIndex = 33
        Me.EtiUmDiam.Text = "mm"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(4, 362)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(87, 15)
        Me.Label2.TabIndex = 32
        Me.Label2.Text = "diametro int. D"
        Me.ToolTip1.SetToolTip(Me.Label2, "Diametro interno in mm")
        '
        'txtDiametro
        '
        Me.txtDiametro.Location = New System.Drawing.Point(101, 360)
        Me.txtDiametro.Margin = New System.Windows.Forms.Padding(5, 2, 3, 2)
        Me.txtDiametro.Name = "txtDiametro"
        Me.txtDiametro.Size = New System.Drawing.Size(64, 21)
        Me.txtDiametro.TabIndex = 6
        Me.txtDiametro.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CmbTipoCondotta
        '
        Me.CmbTipoCondotta.FormattingEnabled = True
        Me.CmbTipoCondotta.Items.AddRange(New Object() {"Accaio", "Rame", "Ghisa"})
        Me.CmbTipoCondotta.Location = New System.Drawing.Point(12, 237)
        Me.CmbTipoCondotta.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbTipoCondotta.Name = "CmbTipoCondotta"
        Me.CmbTipoCondotta.Size = New System.Drawing.Size(183, 23)
        Me.CmbTipoCondotta.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(4, 335)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(94, 15)
        Me.Label1.TabIndex = 29
        Me.Label1.Text = "velocità media v"
        Me.ToolTip1.SetToolTip(Me.Label1, "velovità media in m/s")
        '
        'TxtVelocitaMedia
        '
        Me.TxtVelocitaMedia.Location = New System.Drawing.Point(101, 333)
        Me.TxtVelocitaMedia.Margin = New System.Windows.Forms.Padding(5, 2, 3, 2)
        Me.TxtVelocitaMedia.Name = "TxtVelocitaMedia"
        Me.TxtVelocitaMedia.Size = New System.Drawing.Size(64, 21)
        Me.TxtVelocitaMedia.TabIndex = 5
        Me.TxtVelocitaMedia.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'CmbFluido
        '
        Me.CmbFluido.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmbFluido.FormattingEnabled = True
        Me.CmbFluido.Items.AddRange(New Object() {"Acqua", "Olio"})
        Me.CmbFluido.Location = New System.Drawing.Point(12, 184)
        Me.CmbFluido.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbFluido.Name = "CmbFluido"
        Me.CmbFluido.Size = New System.Drawing.Size(183, 23)
        Me.CmbFluido.TabIndex = 1
        '
        'BtnDisegna
        '
        Me.BtnDisegna.BackColor = System.Drawing.SystemColors.Control
        Me.BtnDisegna.Location = New System.Drawing.Point(12, 11)
        Me.BtnDisegna.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BtnDisegna.Name = "BtnDisegna"
        Me.BtnDisegna.Size = New System.Drawing.Size(183, 29)
        Me.BtnDisegna.TabIndex = 6
        Me.BtnDisegna.Text = "Disegna"
        Me.BtnDisegna.UseVisualStyleBackColor = False
        '
        'CmdCalcola
        '
        Me.CmdCalcola.BackColor = System.Drawing.SystemColors.Control
        Me.CmdCalcola.Location = New System.Drawing.Point(12, 41)
        Me.CmdCalcola.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmdCalcola.Name = "CmdCalcola"
        Me.CmdCalcola.Size = New System.Drawing.Size(183, 29)
        Me.CmdCalcola.TabIndex = 7
        Me.CmdCalcola.Text = "Calcola"
        Me.CmdCalcola.UseVisualStyleBackColor = False
        '
        'GraficoMoody
        '
        Me.GraficoMoody.BackColor = System.Drawing.Color.Transparent
        Me.GraficoMoody.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GraficoMoody.Dock = System.Windows.Forms.DockStyle.Right
        Me.GraficoMoody.Location = New System.Drawing.Point(219, 0)
        Me.GraficoMoody.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GraficoMoody.Name = "GraficoMoody"
        Me.GraficoMoody.Size = New System.Drawing.Size(885, 601)
        Me.GraficoMoody.TabIndex = 24
        Me.GraficoMoody.TabStop = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(9, 112)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(68, 15)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "&Tipo Fluido"
        '
        'CmbTipoFluido
        '
        Me.CmbTipoFluido.FormattingEnabled = True
        Me.CmbTipoFluido.Items.AddRange(New Object() {"Acqua", "Olio"})
        Me.CmbTipoFluido.Location = New System.Drawing.Point(13, 132)
        Me.CmbTipoFluido.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.CmbTipoFluido.Name = "CmbTipoFluido"
        Me.CmbTipoFluido.Size = New System.Drawing.Size(183, 23)
        Me.CmbTipoFluido.TabIndex = 0
        '
        'EtiCoeffAttrito
        '
        Me.EtiCoeffAttrito.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiCoeffAttrito.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiCoeffAttrito.Location = New System.Drawing.Point(101, 473)
        Me.EtiCoeffAttrito.Name = "EtiCoeffAttrito"
        Me.EtiCoeffAttrito.Size = New System.Drawing.Size(93, 19)
        Me.EtiCoeffAttrito.TabIndex = 51
        '
        'EtiUmVis
        '
        Me.EtiUmVis.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EtiUmVis.Location = New System.Drawing.Point(169, 282)
        Me.EtiUmVis.Name = "EtiUmVis"
        Me.EtiUmVis.Size = New System.Drawing.Size(34, 14)
        Me.EtiUmVis.TabIndex = 57
        Me.EtiUmVis.Text = "m² /s"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(4, 281)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(60, 15)
        Me.Label14.TabIndex = 56
        Me.Label14.Text = "visc. cin. ν"
        Me.ToolTip1.SetToolTip(Me.Label14, "Viscosità dinamica in kg s / m²")
        '
        'TxtViscositaCinematica
        '
        Me.TxtViscositaCinematica.Location = New System.Drawing.Point(101, 279)
        Me.TxtViscositaCinematica.Margin = New System.Windows.Forms.Padding(5, 2, 3, 2)
        Me.TxtViscositaCinematica.Name = "TxtViscositaCinematica"
        Me.TxtViscositaCinematica.Size = New System.Drawing.Size(64, 21)
        Me.TxtViscositaCinematica.TabIndex = 3
        Me.TxtViscositaCinematica.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtViscositaCinematica.Visible = False
        '
        'EtiUMScabAss
        '
        Me.EtiUMScabAss.Location = New System.Drawing.Point(169, 309)
        Me.EtiUMScabAss.Name = "EtiUMScabAss"
        Me.EtiUMScabAss.Size = New System.Drawing.Size(34, 14)
        Me.EtiUMScabAss.TabIndex = 60
        Me.EtiUMScabAss.Text = "cm"
        '
        'TxtScabrezzaAssoluta
        '
        Me.TxtScabrezzaAssoluta.Location = New System.Drawing.Point(101, 306)
        Me.TxtScabrezzaAssoluta.Margin = New System.Windows.Forms.Padding(5, 2, 3, 2)
        Me.TxtScabrezzaAssoluta.Name = "TxtScabrezzaAssoluta"
        Me.TxtScabrezzaAssoluta.Size = New System.Drawing.Size(64, 21)
        Me.TxtScabrezzaAssoluta.TabIndex = 4
        Me.TxtScabrezzaAssoluta.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.TxtScabrezzaAssoluta.Visible = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(4, 308)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(68, 15)
        Me.Label16.TabIndex = 61
        Me.Label16.Text = "scabr. as. s"
        Me.ToolTip1.SetToolTip(Me.Label16, "Scabrezza assoluta in mm")
        '
        'CkScabrezzaAssoluta
        '
        Me.CkScabrezzaAssoluta.AutoSize = True
        Me.CkScabrezzaAssoluta.Location = New System.Drawing.Point(81, 309)
        Me.CkScabrezzaAssoluta.Name = "CkScabrezzaAssoluta"
        Me.CkScabrezzaAssoluta.Size = New System.Drawing.Size(15, 14)
        Me.CkScabrezzaAssoluta.TabIndex = 65
        Me.CkScabrezzaAssoluta.UseVisualStyleBackColor = True
        '
        'CkViscositaCinematica
        '
        Me.CkViscositaCinematica.AutoSize = True
        Me.CkViscositaCinematica.Location = New System.Drawing.Point(81, 282)
        Me.CkViscositaCinematica.Name = "CkViscositaCinematica"
        Me.CkViscositaCinematica.Size = New System.Drawing.Size(15, 14)
        Me.CkViscositaCinematica.TabIndex = 66
        Me.CkViscositaCinematica.UseVisualStyleBackColor = True
        '
        'EtiScabrezzaAssoluta
        '
        Me.EtiScabrezzaAssoluta.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiScabrezzaAssoluta.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiScabrezzaAssoluta.Location = New System.Drawing.Point(109, 157)
        Me.EtiScabrezzaAssoluta.Name = "EtiScabrezzaAssoluta"
        Me.EtiScabrezzaAssoluta.Size = New System.Drawing.Size(64, 19)
        Me.EtiScabrezzaAssoluta.TabIndex = 68
        '
        'EtiViscositaCinematica
        '
        Me.EtiViscositaCinematica.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.EtiViscositaCinematica.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiViscositaCinematica.Location = New System.Drawing.Point(71, 209)
        Me.EtiViscositaCinematica.Name = "EtiViscositaCinematica"
        Me.EtiViscositaCinematica.Size = New System.Drawing.Size(64, 19)
        Me.EtiViscositaCinematica.TabIndex = 69
        '
        'EtiMessaggio
        '
        Me.EtiMessaggio.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.EtiMessaggio.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.EtiMessaggio.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiMessaggio.Location = New System.Drawing.Point(2, 555)
        Me.EtiMessaggio.Name = "EtiMessaggio"
        Me.EtiMessaggio.Size = New System.Drawing.Size(203, 30)
        Me.EtiMessaggio.TabIndex = 70
        Me.EtiMessaggio.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'EtiProva
        '
        Me.EtiProva.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.EtiProva.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.EtiProva.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.EtiProva.Location = New System.Drawing.Point(89, 533)
        Me.EtiProva.Name = "EtiProva"
        Me.EtiProva.Size = New System.Drawing.Size(113, 19)
        Me.EtiProva.TabIndex = 71
        Me.EtiProva.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(5, 536)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(82, 14)
        Me.Label9.TabIndex = 72
        Me.Label9.Text = "Controllo ins."
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.BtnDisegna)
        Me.Panel1.Controls.Add(Me.EtiUmVis)
        Me.Panel1.Controls.Add(Me.EtiUSVel)
        Me.Panel1.Controls.Add(Me.EtiUMScabAss)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.CmdCalcola)
        Me.Panel1.Controls.Add(Me.EtiProva)
        Me.Panel1.Controls.Add(Me.CmbFluido)
        Me.Panel1.Controls.Add(Me.EtiUmDiam)
        Me.Panel1.Controls.Add(Me.EtiMessaggio)
        Me.Panel1.Controls.Add(Me.TxtVelocitaMedia)
        Me.Panel1.Controls.Add(Me.EtiViscositaCinematica)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.EtiScabrezzaAssoluta)
        Me.Panel1.Controls.Add(Me.CmbTipoCondotta)
        Me.Panel1.Controls.Add(Me.CkViscositaCinematica)
        Me.Panel1.Controls.Add(Me.txtDiametro)
        Me.Panel1.Controls.Add(Me.CkScabrezzaAssoluta)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label16)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.TxtScabrezzaAssoluta)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Controls.Add(Me.EtiScabrezzaRelativa)
        Me.Panel1.Controls.Add(Me.TxtViscositaCinematica)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.EtiCoeffAttrito)
        Me.Panel1.Controls.Add(Me.EtiNUmeroReynolds)
        Me.Panel1.Controls.Add(Me.CmbTipoFluido)
        Me.Panel1.Controls.Add(Me.CmdStampa)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.CmdEsci)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(213, 601)
        Me.Panel1.TabIndex = 73
        '
        'FrmAbacoMoody
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1104, 601)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.EtiPosiX)
        Me.Controls.Add(Me.GraficoMoody)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmAbacoMoody"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Abaco Moody"
        CType(Me.GraficoMoody, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CmdEsci As System.Windows.Forms.Button
    Friend WithEvents StampaDocumento As System.Drawing.Printing.PrintDocument
    Friend WithEvents CmdStampa As System.Windows.Forms.Button
    Friend WithEvents EtiPosiX As System.Windows.Forms.Label
    Friend WithEvents EtiNUmeroReynolds As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents EtiScabrezzaRelativa As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents EtiUSVel As System.Windows.Forms.Label
    Friend WithEvents EtiUmDiam As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtDiametro As System.Windows.Forms.TextBox
    Friend WithEvents CmbTipoCondotta As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxtVelocitaMedia As System.Windows.Forms.TextBox
    Friend WithEvents CmbFluido As System.Windows.Forms.ComboBox
    Friend WithEvents BtnDisegna As System.Windows.Forms.Button
    Friend WithEvents CmdCalcola As System.Windows.Forms.Button
    Friend WithEvents GraficoMoody As System.Windows.Forms.PictureBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents CmbTipoFluido As System.Windows.Forms.ComboBox
    Friend WithEvents EtiCoeffAttrito As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents EtiUmVis As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TxtViscositaCinematica As System.Windows.Forms.TextBox
    Friend WithEvents EtiUMScabAss As System.Windows.Forms.Label
    Friend WithEvents TxtScabrezzaAssoluta As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents CkScabrezzaAssoluta As System.Windows.Forms.CheckBox
    Friend WithEvents CkViscositaCinematica As System.Windows.Forms.CheckBox
    Friend WithEvents EtiScabrezzaAssoluta As System.Windows.Forms.Label
    Friend WithEvents EtiViscositaCinematica As System.Windows.Forms.Label
    Friend WithEvents EtiMessaggio As System.Windows.Forms.Label
    Friend WithEvents EtiProva As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
End Class
