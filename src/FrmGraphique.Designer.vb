Partial Class FrmGraphique
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmGraphique))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.TxtLatitude = New System.Windows.Forms.TextBox
        Me.LblLatitude = New System.Windows.Forms.Label
        Me.BoiteApercu = New System.Windows.Forms.PrintPreviewDialog
        Me.ImpDocument = New System.Drawing.Printing.PrintDocument
        Me.LblJour = New System.Windows.Forms.Label
        Me.TxtJours = New System.Windows.Forms.TextBox
        Me.BoiteErreur = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.GrpQuadrillage = New System.Windows.Forms.GroupBox
        Me.LblQuadrillage2 = New System.Windows.Forms.Label
        Me.TxtQuadrillage_V = New System.Windows.Forms.TextBox
        Me.LblQuadrillage1 = New System.Windows.Forms.Label
        Me.TxtQuadrillage_H = New System.Windows.Forms.TextBox
        Me.LblAngle = New System.Windows.Forms.Label
        Me.TxtAngle = New System.Windows.Forms.TextBox
        Me.GrilleLeverCoucher = New System.Windows.Forms.DataGridView
        Me.ColMois = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColLever = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColCoucher = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColDuree = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.GrpLeverCoucher = New System.Windows.Forms.GroupBox
        Me.GlissiereJour = New System.Windows.Forms.TrackBar
        Me.Commentaire = New System.Windows.Forms.ToolTip(Me.components)
        Me.BtnJours = New System.Windows.Forms.Button
        Me.TxtEpaisseur = New System.Windows.Forms.TextBox
        Me.BtnLatitude = New System.Windows.Forms.Button
        Me.BtnConversion = New System.Windows.Forms.Button
        Me.BtnAngle = New System.Windows.Forms.Button
        Me.GrilleMasque = New System.Windows.Forms.DataGridView
        Me.ColAngle = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColHauteur = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CadreMasque = New System.Windows.Forms.Panel
        Me.LblComMasques = New System.Windows.Forms.Label
        Me.LblComJours = New System.Windows.Forms.Label
        Me.GrpMois = New System.Windows.Forms.Panel
        Me.CadreJours = New System.Windows.Forms.Panel
        Me.LblMois12 = New System.Windows.Forms.Label
        Me.LblMois11 = New System.Windows.Forms.Label
        Me.LblMois10 = New System.Windows.Forms.Label
        Me.LblMois9 = New System.Windows.Forms.Label
        Me.LblMois8 = New System.Windows.Forms.Label
        Me.LblMois7 = New System.Windows.Forms.Label
        Me.LblMois6 = New System.Windows.Forms.Label
        Me.LblMois5 = New System.Windows.Forms.Label
        Me.LblMois4 = New System.Windows.Forms.Label
        Me.LblMois3 = New System.Windows.Forms.Label
        Me.LblMois2 = New System.Windows.Forms.Label
        Me.TxtMois12 = New System.Windows.Forms.TextBox
        Me.TxtMois11 = New System.Windows.Forms.TextBox
        Me.TxtMois10 = New System.Windows.Forms.TextBox
        Me.TxtMois9 = New System.Windows.Forms.TextBox
        Me.TxtMois8 = New System.Windows.Forms.TextBox
        Me.TxtMois7 = New System.Windows.Forms.TextBox
        Me.TxtMois6 = New System.Windows.Forms.TextBox
        Me.TxtMois5 = New System.Windows.Forms.TextBox
        Me.TxtMois4 = New System.Windows.Forms.TextBox
        Me.TxtMois3 = New System.Windows.Forms.TextBox
        Me.TxtMois2 = New System.Windows.Forms.TextBox
        Me.TxtMois1 = New System.Windows.Forms.TextBox
        Me.LblMois1 = New System.Windows.Forms.Label
        Me.GlissiereLatitude = New System.Windows.Forms.TrackBar
        Me.GlissiereAngle = New System.Windows.Forms.TrackBar
        Me.LblEpaisseur = New System.Windows.Forms.Label
        Me.LblAzimut = New System.Windows.Forms.Label
        Me.LblHauteur = New System.Windows.Forms.Label
        Me.Lbl_Azimut = New System.Windows.Forms.Label
        Me.Lbl_Hauteur = New System.Windows.Forms.Label
        Me.GrpLatitude = New System.Windows.Forms.Panel
        Me.OptVille2 = New System.Windows.Forms.RadioButton
        Me.OptVille1 = New System.Windows.Forms.RadioButton
        Me.BarreProgress = New System.Windows.Forms.ProgressBar
        Me.GrilleVilles = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.LblNomVille = New System.Windows.Forms.Label
        Me.TxtRecherche = New System.Windows.Forms.TextBox
        Me.LblDegres = New System.Windows.Forms.Label
        Me.TxtConversion1 = New System.Windows.Forms.TextBox
        Me.GrpConversion = New System.Windows.Forms.Panel
        Me.LblConversion2 = New System.Windows.Forms.Label
        Me.LblConversion1 = New System.Windows.Forms.Label
        Me.TxtConversion2 = New System.Windows.Forms.TextBox
        Me.BtnQuitter = New System.Windows.Forms.Button
        Me.BtnConversion_Annuler = New System.Windows.Forms.Button
        Me.BtnConversion_OK = New System.Windows.Forms.Button
        Me.BtnComJours = New System.Windows.Forms.Button
        Me.BtnJours_Annuler = New System.Windows.Forms.Button
        Me.BtnJours_OK = New System.Windows.Forms.Button
        Me.BtnComMasques = New System.Windows.Forms.Button
        Me.BtnMasque_Annuler = New System.Windows.Forms.Button
        Me.BtnMasque_OK = New System.Windows.Forms.Button
        Me.PicGraph = New System.Windows.Forms.PictureBox
        Me.BtnAide = New System.Windows.Forms.Button
        Me.BtnImprimer = New System.Windows.Forms.Button
        Me.BtnApercu = New System.Windows.Forms.Button
        Me.BtnMasque = New System.Windows.Forms.Button
        Me.BtnTracer = New System.Windows.Forms.Button
        CType(Me.BoiteErreur, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpQuadrillage.SuspendLayout()
        CType(Me.GrilleLeverCoucher, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpLeverCoucher.SuspendLayout()
        CType(Me.GlissiereJour, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrilleMasque, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CadreMasque.SuspendLayout()
        Me.GrpMois.SuspendLayout()
        Me.CadreJours.SuspendLayout()
        CType(Me.GlissiereLatitude, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GlissiereAngle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpLatitude.SuspendLayout()
        CType(Me.GrilleVilles, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpConversion.SuspendLayout()
        CType(Me.PicGraph, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TxtLatitude
        '
        Me.TxtLatitude.BackColor = System.Drawing.Color.White
        Me.TxtLatitude.ForeColor = System.Drawing.Color.Black
        Me.TxtLatitude.Location = New System.Drawing.Point(12, 23)
        Me.TxtLatitude.Name = "TxtLatitude"
        Me.TxtLatitude.Size = New System.Drawing.Size(60, 20)
        Me.TxtLatitude.TabIndex = 0
        Me.TxtLatitude.Text = "48"
        Me.TxtLatitude.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Commentaire.SetToolTip(Me.TxtLatitude, "Latitude du lieu (de -90° à 90°)")
        '
        'LblLatitude
        '
        Me.LblLatitude.ForeColor = System.Drawing.Color.Black
        Me.LblLatitude.Location = New System.Drawing.Point(12, 0)
        Me.LblLatitude.Name = "LblLatitude"
        Me.LblLatitude.Size = New System.Drawing.Size(60, 20)
        Me.LblLatitude.TabIndex = 2
        Me.LblLatitude.Text = "Latitude"
        Me.LblLatitude.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BoiteApercu
        '
        Me.BoiteApercu.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.BoiteApercu.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.BoiteApercu.ClientSize = New System.Drawing.Size(400, 300)
        Me.BoiteApercu.Enabled = True
        Me.BoiteApercu.Icon = CType(resources.GetObject("BoiteApercu.Icon"), System.Drawing.Icon)
        Me.BoiteApercu.Name = "BoiteApercu"
        Me.BoiteApercu.Visible = False
        '
        'LblJour
        '
        Me.LblJour.ForeColor = System.Drawing.Color.Black
        Me.LblJour.Location = New System.Drawing.Point(100, 0)
        Me.LblJour.Name = "LblJour"
        Me.LblJour.Size = New System.Drawing.Size(71, 20)
        Me.LblJour.TabIndex = 9
        Me.LblJour.Text = "Jour du mois"
        Me.LblJour.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtJours
        '
        Me.TxtJours.BackColor = System.Drawing.Color.White
        Me.TxtJours.ForeColor = System.Drawing.Color.Black
        Me.TxtJours.Location = New System.Drawing.Point(107, 23)
        Me.TxtJours.Name = "TxtJours"
        Me.TxtJours.Size = New System.Drawing.Size(60, 20)
        Me.TxtJours.TabIndex = 1
        Me.TxtJours.Text = "21"
        Me.TxtJours.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Commentaire.SetToolTip(Me.TxtJours, "Jour du mois (1 à 31)")
        '
        'BoiteErreur
        '
        Me.BoiteErreur.ContainerControl = Me
        '
        'GrpQuadrillage
        '
        Me.GrpQuadrillage.Controls.Add(Me.LblQuadrillage2)
        Me.GrpQuadrillage.Controls.Add(Me.TxtQuadrillage_V)
        Me.GrpQuadrillage.Controls.Add(Me.LblQuadrillage1)
        Me.GrpQuadrillage.Controls.Add(Me.TxtQuadrillage_H)
        Me.GrpQuadrillage.ForeColor = System.Drawing.Color.Black
        Me.GrpQuadrillage.Location = New System.Drawing.Point(365, 0)
        Me.GrpQuadrillage.Name = "GrpQuadrillage"
        Me.GrpQuadrillage.Size = New System.Drawing.Size(157, 85)
        Me.GrpQuadrillage.TabIndex = 4
        Me.GrpQuadrillage.TabStop = False
        Me.GrpQuadrillage.Text = "Quadrillage"
        '
        'LblQuadrillage2
        '
        Me.LblQuadrillage2.Location = New System.Drawing.Point(6, 49)
        Me.LblQuadrillage2.Name = "LblQuadrillage2"
        Me.LblQuadrillage2.Size = New System.Drawing.Size(88, 22)
        Me.LblQuadrillage2.TabIndex = 15
        Me.LblQuadrillage2.Text = "Interligne vertical"
        Me.LblQuadrillage2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtQuadrillage_V
        '
        Me.TxtQuadrillage_V.BackColor = System.Drawing.Color.White
        Me.TxtQuadrillage_V.ForeColor = System.Drawing.Color.Black
        Me.TxtQuadrillage_V.Location = New System.Drawing.Point(101, 51)
        Me.TxtQuadrillage_V.Name = "TxtQuadrillage_V"
        Me.TxtQuadrillage_V.Size = New System.Drawing.Size(41, 20)
        Me.TxtQuadrillage_V.TabIndex = 1
        Me.TxtQuadrillage_V.Text = "10"
        Me.TxtQuadrillage_V.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Commentaire.SetToolTip(Me.TxtQuadrillage_V, "Espacement vertical des traits du cadrillage (1 à 80)")
        '
        'LblQuadrillage1
        '
        Me.LblQuadrillage1.Location = New System.Drawing.Point(6, 16)
        Me.LblQuadrillage1.Name = "LblQuadrillage1"
        Me.LblQuadrillage1.Size = New System.Drawing.Size(98, 22)
        Me.LblQuadrillage1.TabIndex = 13
        Me.LblQuadrillage1.Text = "Interligne horizontal"
        Me.LblQuadrillage1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtQuadrillage_H
        '
        Me.TxtQuadrillage_H.BackColor = System.Drawing.Color.White
        Me.TxtQuadrillage_H.ForeColor = System.Drawing.Color.Black
        Me.TxtQuadrillage_H.Location = New System.Drawing.Point(101, 19)
        Me.TxtQuadrillage_H.Name = "TxtQuadrillage_H"
        Me.TxtQuadrillage_H.Size = New System.Drawing.Size(41, 20)
        Me.TxtQuadrillage_H.TabIndex = 0
        Me.TxtQuadrillage_H.Text = "10"
        Me.TxtQuadrillage_H.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Commentaire.SetToolTip(Me.TxtQuadrillage_H, "Espacement horizontal des traits du cadrillage (1 à 45)")
        '
        'LblAngle
        '
        Me.LblAngle.ForeColor = System.Drawing.Color.Black
        Me.LblAngle.Location = New System.Drawing.Point(195, 2)
        Me.LblAngle.Name = "LblAngle"
        Me.LblAngle.Size = New System.Drawing.Size(79, 20)
        Me.LblAngle.TabIndex = 14
        Me.LblAngle.Text = "Angle du graph"
        Me.LblAngle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtAngle
        '
        Me.TxtAngle.BackColor = System.Drawing.Color.White
        Me.TxtAngle.ForeColor = System.Drawing.Color.Black
        Me.TxtAngle.Location = New System.Drawing.Point(202, 25)
        Me.TxtAngle.Name = "TxtAngle"
        Me.TxtAngle.Size = New System.Drawing.Size(60, 20)
        Me.TxtAngle.TabIndex = 2
        Me.TxtAngle.Text = "240"
        Me.TxtAngle.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Commentaire.SetToolTip(Me.TxtAngle, "Angle de visibilité du diagramme (180° à 360°)")
        '
        'GrilleLeverCoucher
        '
        Me.GrilleLeverCoucher.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.GrilleLeverCoucher.AllowUserToAddRows = False
        Me.GrilleLeverCoucher.AllowUserToDeleteRows = False
        Me.GrilleLeverCoucher.AllowUserToResizeColumns = False
        Me.GrilleLeverCoucher.AllowUserToResizeRows = False
        Me.GrilleLeverCoucher.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        Me.GrilleLeverCoucher.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.GrilleLeverCoucher.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.GrilleLeverCoucher.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColMois, Me.ColLever, Me.ColCoucher, Me.ColDuree})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GrilleLeverCoucher.DefaultCellStyle = DataGridViewCellStyle2
        Me.GrilleLeverCoucher.Location = New System.Drawing.Point(15, 21)
        Me.GrilleLeverCoucher.MultiSelect = False
        Me.GrilleLeverCoucher.Name = "GrilleLeverCoucher"
        Me.GrilleLeverCoucher.ReadOnly = True
        Me.GrilleLeverCoucher.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.GrilleLeverCoucher.RowHeadersVisible = False
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Black
        Me.GrilleLeverCoucher.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.GrilleLeverCoucher.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GrilleLeverCoucher.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GrilleLeverCoucher.Size = New System.Drawing.Size(422, 48)
        Me.GrilleLeverCoucher.TabIndex = 0
        '
        'ColMois
        '
        Me.ColMois.HeaderText = "Mois"
        Me.ColMois.Name = "ColMois"
        Me.ColMois.ReadOnly = True
        '
        'ColLever
        '
        Me.ColLever.HeaderText = "Lever"
        Me.ColLever.Name = "ColLever"
        Me.ColLever.ReadOnly = True
        '
        'ColCoucher
        '
        Me.ColCoucher.HeaderText = "Coucher"
        Me.ColCoucher.Name = "ColCoucher"
        Me.ColCoucher.ReadOnly = True
        '
        'ColDuree
        '
        Me.ColDuree.HeaderText = "Durée du jour"
        Me.ColDuree.Name = "ColDuree"
        Me.ColDuree.ReadOnly = True
        '
        'GrpLeverCoucher
        '
        Me.GrpLeverCoucher.Controls.Add(Me.GrilleLeverCoucher)
        Me.GrpLeverCoucher.ForeColor = System.Drawing.Color.Black
        Me.GrpLeverCoucher.Location = New System.Drawing.Point(528, 0)
        Me.GrpLeverCoucher.Name = "GrpLeverCoucher"
        Me.GrpLeverCoucher.Size = New System.Drawing.Size(450, 85)
        Me.GrpLeverCoucher.TabIndex = 8
        Me.GrpLeverCoucher.TabStop = False
        Me.GrpLeverCoucher.Text = "Heures de lever et coucher du soleil"
        '
        'GlissiereJour
        '
        Me.GlissiereJour.AutoSize = False
        Me.GlissiereJour.LargeChange = 1
        Me.GlissiereJour.Location = New System.Drawing.Point(102, 41)
        Me.GlissiereJour.Maximum = 31
        Me.GlissiereJour.Minimum = 1
        Me.GlissiereJour.Name = "GlissiereJour"
        Me.GlissiereJour.Size = New System.Drawing.Size(94, 18)
        Me.GlissiereJour.TabIndex = 6
        Me.GlissiereJour.Value = 21
        '
        'BtnJours
        '
        Me.BtnJours.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnJours.Location = New System.Drawing.Point(165, 22)
        Me.BtnJours.Name = "BtnJours"
        Me.BtnJours.Size = New System.Drawing.Size(27, 20)
        Me.BtnJours.TabIndex = 13
        Me.BtnJours.Text = "..."
        Me.BtnJours.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Commentaire.SetToolTip(Me.BtnJours, "Entrer la valeur pour un jour particulier pour chaque mois")
        Me.BtnJours.UseVisualStyleBackColor = True
        '
        'TxtEpaisseur
        '
        Me.TxtEpaisseur.BackColor = System.Drawing.Color.White
        Me.TxtEpaisseur.ForeColor = System.Drawing.Color.Black
        Me.TxtEpaisseur.Location = New System.Drawing.Point(294, 25)
        Me.TxtEpaisseur.Name = "TxtEpaisseur"
        Me.TxtEpaisseur.Size = New System.Drawing.Size(60, 20)
        Me.TxtEpaisseur.TabIndex = 3
        Me.TxtEpaisseur.Text = "3"
        Me.TxtEpaisseur.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Commentaire.SetToolTip(Me.TxtEpaisseur, "Epaisseur des traits de courbes solaires (1 à 10)")
        '
        'BtnLatitude
        '
        Me.BtnLatitude.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnLatitude.Location = New System.Drawing.Point(69, 22)
        Me.BtnLatitude.Name = "BtnLatitude"
        Me.BtnLatitude.Size = New System.Drawing.Size(27, 20)
        Me.BtnLatitude.TabIndex = 37
        Me.BtnLatitude.Text = "..."
        Me.BtnLatitude.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Commentaire.SetToolTip(Me.BtnLatitude, "Définir la latitude du lieu considéré")
        Me.BtnLatitude.UseVisualStyleBackColor = True
        '
        'BtnConversion
        '
        Me.BtnConversion.Location = New System.Drawing.Point(299, 65)
        Me.BtnConversion.Name = "BtnConversion"
        Me.BtnConversion.Size = New System.Drawing.Size(27, 23)
        Me.BtnConversion.TabIndex = 40
        Me.BtnConversion.Text = ">"
        Me.Commentaire.SetToolTip(Me.BtnConversion, "Conversion degrés  décimaux vers degrés sexagésimaux")
        Me.BtnConversion.UseVisualStyleBackColor = True
        '
        'BtnAngle
        '
        Me.BtnAngle.Image = My.Resources.Resources.angle
        Me.BtnAngle.Location = New System.Drawing.Point(332, 65)
        Me.BtnAngle.Name = "BtnAngle"
        Me.BtnAngle.Size = New System.Drawing.Size(27, 23)
        Me.BtnAngle.TabIndex = 43
        Me.BtnAngle.Text = ">"
        Me.Commentaire.SetToolTip(Me.BtnAngle, "Calculer un angle déporté")
        Me.BtnAngle.UseVisualStyleBackColor = True
        '
        'GrilleMasque
        '
        Me.GrilleMasque.AllowUserToResizeColumns = False
        Me.GrilleMasque.AllowUserToResizeRows = False
        Me.GrilleMasque.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.GrilleMasque.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GrilleMasque.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColAngle, Me.ColHauteur})
        Me.GrilleMasque.Location = New System.Drawing.Point(12, 91)
        Me.GrilleMasque.Name = "GrilleMasque"
        Me.GrilleMasque.RowHeadersVisible = False
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Black
        Me.GrilleMasque.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.GrilleMasque.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GrilleMasque.Size = New System.Drawing.Size(217, 185)
        Me.GrilleMasque.TabIndex = 16
        Me.GrilleMasque.Visible = False
        '
        'ColAngle
        '
        Me.ColAngle.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.ColAngle.HeaderText = "Azimut"
        Me.ColAngle.Name = "ColAngle"
        Me.ColAngle.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ColAngle.Width = 107
        '
        'ColHauteur
        '
        Me.ColHauteur.HeaderText = "Hauteur"
        Me.ColHauteur.Name = "ColHauteur"
        Me.ColHauteur.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'CadreMasque
        '
        Me.CadreMasque.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CadreMasque.Controls.Add(Me.BtnComMasques)
        Me.CadreMasque.Controls.Add(Me.BtnMasque_Annuler)
        Me.CadreMasque.Controls.Add(Me.BtnMasque_OK)
        Me.CadreMasque.Location = New System.Drawing.Point(12, 275)
        Me.CadreMasque.Name = "CadreMasque"
        Me.CadreMasque.Size = New System.Drawing.Size(217, 29)
        Me.CadreMasque.TabIndex = 18
        Me.CadreMasque.Visible = False
        '
        'LblComMasques
        '
        Me.LblComMasques.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblComMasques.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblComMasques.Location = New System.Drawing.Point(157, 305)
        Me.LblComMasques.Name = "LblComMasques"
        Me.LblComMasques.Size = New System.Drawing.Size(222, 149)
        Me.LblComMasques.TabIndex = 19
        Me.LblComMasques.Text = resources.GetString("LblComMasques.Text")
        Me.LblComMasques.Visible = False
        '
        'LblComJours
        '
        Me.LblComJours.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblComJours.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblComJours.Location = New System.Drawing.Point(691, 286)
        Me.LblComJours.Name = "LblComJours"
        Me.LblComJours.Size = New System.Drawing.Size(228, 70)
        Me.LblComJours.TabIndex = 24
        Me.LblComJours.Text = "Saisissez le jour de chaque mois afin de tracer la courbe correspondante."&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"Si vous ne souhaitez pas ut"& _
            "iliser les jours entrés dans cette grille, cliquez sur le bouton d'annulation."
        Me.LblComJours.Visible = False
        '
        'GrpMois
        '
        Me.GrpMois.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GrpMois.Controls.Add(Me.CadreJours)
        Me.GrpMois.Controls.Add(Me.LblMois12)
        Me.GrpMois.Controls.Add(Me.LblMois11)
        Me.GrpMois.Controls.Add(Me.LblMois10)
        Me.GrpMois.Controls.Add(Me.LblMois9)
        Me.GrpMois.Controls.Add(Me.LblMois8)
        Me.GrpMois.Controls.Add(Me.LblMois7)
        Me.GrpMois.Controls.Add(Me.LblMois6)
        Me.GrpMois.Controls.Add(Me.LblMois5)
        Me.GrpMois.Controls.Add(Me.LblMois4)
        Me.GrpMois.Controls.Add(Me.LblMois3)
        Me.GrpMois.Controls.Add(Me.LblMois2)
        Me.GrpMois.Controls.Add(Me.TxtMois12)
        Me.GrpMois.Controls.Add(Me.TxtMois11)
        Me.GrpMois.Controls.Add(Me.TxtMois10)
        Me.GrpMois.Controls.Add(Me.TxtMois9)
        Me.GrpMois.Controls.Add(Me.TxtMois8)
        Me.GrpMois.Controls.Add(Me.TxtMois7)
        Me.GrpMois.Controls.Add(Me.TxtMois6)
        Me.GrpMois.Controls.Add(Me.TxtMois5)
        Me.GrpMois.Controls.Add(Me.TxtMois4)
        Me.GrpMois.Controls.Add(Me.TxtMois3)
        Me.GrpMois.Controls.Add(Me.TxtMois2)
        Me.GrpMois.Controls.Add(Me.TxtMois1)
        Me.GrpMois.Controls.Add(Me.LblMois1)
        Me.GrpMois.Location = New System.Drawing.Point(518, 91)
        Me.GrpMois.Name = "GrpMois"
        Me.GrpMois.Size = New System.Drawing.Size(246, 194)
        Me.GrpMois.TabIndex = 14
        Me.GrpMois.Visible = False
        '
        'CadreJours
        '
        Me.CadreJours.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CadreJours.Controls.Add(Me.BtnComJours)
        Me.CadreJours.Controls.Add(Me.BtnJours_Annuler)
        Me.CadreJours.Controls.Add(Me.BtnJours_OK)
        Me.CadreJours.Location = New System.Drawing.Point(-1, 164)
        Me.CadreJours.Name = "CadreJours"
        Me.CadreJours.Size = New System.Drawing.Size(246, 29)
        Me.CadreJours.TabIndex = 25
        '
        'LblMois12
        '
        Me.LblMois12.AutoSize = True
        Me.LblMois12.ForeColor = System.Drawing.Color.Black
        Me.LblMois12.Location = New System.Drawing.Point(104, 141)
        Me.LblMois12.Name = "LblMois12"
        Me.LblMois12.Size = New System.Drawing.Size(54, 13)
        Me.LblMois12.TabIndex = 24
        Me.LblMois12.Text = "décembre"
        '
        'LblMois11
        '
        Me.LblMois11.AutoSize = True
        Me.LblMois11.ForeColor = System.Drawing.Color.Black
        Me.LblMois11.Location = New System.Drawing.Point(104, 115)
        Me.LblMois11.Name = "LblMois11"
        Me.LblMois11.Size = New System.Drawing.Size(54, 13)
        Me.LblMois11.TabIndex = 23
        Me.LblMois11.Text = "novembre"
        '
        'LblMois10
        '
        Me.LblMois10.AutoSize = True
        Me.LblMois10.ForeColor = System.Drawing.Color.Black
        Me.LblMois10.Location = New System.Drawing.Point(104, 89)
        Me.LblMois10.Name = "LblMois10"
        Me.LblMois10.Size = New System.Drawing.Size(43, 13)
        Me.LblMois10.TabIndex = 22
        Me.LblMois10.Text = "octobre"
        '
        'LblMois9
        '
        Me.LblMois9.AutoSize = True
        Me.LblMois9.ForeColor = System.Drawing.Color.Black
        Me.LblMois9.Location = New System.Drawing.Point(104, 63)
        Me.LblMois9.Name = "LblMois9"
        Me.LblMois9.Size = New System.Drawing.Size(56, 13)
        Me.LblMois9.TabIndex = 21
        Me.LblMois9.Text = "septembre"
        '
        'LblMois8
        '
        Me.LblMois8.AutoSize = True
        Me.LblMois8.ForeColor = System.Drawing.Color.Black
        Me.LblMois8.Location = New System.Drawing.Point(104, 37)
        Me.LblMois8.Name = "LblMois8"
        Me.LblMois8.Size = New System.Drawing.Size(28, 13)
        Me.LblMois8.TabIndex = 20
        Me.LblMois8.Text = "août"
        '
        'LblMois7
        '
        Me.LblMois7.AutoSize = True
        Me.LblMois7.ForeColor = System.Drawing.Color.Black
        Me.LblMois7.Location = New System.Drawing.Point(104, 11)
        Me.LblMois7.Name = "LblMois7"
        Me.LblMois7.Size = New System.Drawing.Size(30, 13)
        Me.LblMois7.TabIndex = 19
        Me.LblMois7.Text = "juillet"
        '
        'LblMois6
        '
        Me.LblMois6.AutoSize = True
        Me.LblMois6.ForeColor = System.Drawing.Color.Black
        Me.LblMois6.Location = New System.Drawing.Point(7, 143)
        Me.LblMois6.Name = "LblMois6"
        Me.LblMois6.Size = New System.Drawing.Size(23, 13)
        Me.LblMois6.TabIndex = 18
        Me.LblMois6.Text = "juin"
        '
        'LblMois5
        '
        Me.LblMois5.AutoSize = True
        Me.LblMois5.ForeColor = System.Drawing.Color.Black
        Me.LblMois5.Location = New System.Drawing.Point(7, 117)
        Me.LblMois5.Name = "LblMois5"
        Me.LblMois5.Size = New System.Drawing.Size(23, 13)
        Me.LblMois5.TabIndex = 17
        Me.LblMois5.Text = "mai"
        '
        'LblMois4
        '
        Me.LblMois4.AutoSize = True
        Me.LblMois4.ForeColor = System.Drawing.Color.Black
        Me.LblMois4.Location = New System.Drawing.Point(7, 91)
        Me.LblMois4.Name = "LblMois4"
        Me.LblMois4.Size = New System.Drawing.Size(26, 13)
        Me.LblMois4.TabIndex = 16
        Me.LblMois4.Text = "avril"
        '
        'LblMois3
        '
        Me.LblMois3.AutoSize = True
        Me.LblMois3.ForeColor = System.Drawing.Color.Black
        Me.LblMois3.Location = New System.Drawing.Point(7, 65)
        Me.LblMois3.Name = "LblMois3"
        Me.LblMois3.Size = New System.Drawing.Size(29, 13)
        Me.LblMois3.TabIndex = 15
        Me.LblMois3.Text = "mars"
        '
        'LblMois2
        '
        Me.LblMois2.AutoSize = True
        Me.LblMois2.ForeColor = System.Drawing.Color.Black
        Me.LblMois2.Location = New System.Drawing.Point(7, 39)
        Me.LblMois2.Name = "LblMois2"
        Me.LblMois2.Size = New System.Drawing.Size(36, 13)
        Me.LblMois2.TabIndex = 14
        Me.LblMois2.Text = "février"
        '
        'TxtMois12
        '
        Me.TxtMois12.BackColor = System.Drawing.Color.White
        Me.TxtMois12.ForeColor = System.Drawing.Color.Black
        Me.TxtMois12.Location = New System.Drawing.Point(162, 136)
        Me.TxtMois12.Name = "TxtMois12"
        Me.TxtMois12.Size = New System.Drawing.Size(58, 20)
        Me.TxtMois12.TabIndex = 11
        Me.TxtMois12.Text = "21"
        Me.TxtMois12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtMois11
        '
        Me.TxtMois11.BackColor = System.Drawing.Color.White
        Me.TxtMois11.ForeColor = System.Drawing.Color.Black
        Me.TxtMois11.Location = New System.Drawing.Point(162, 110)
        Me.TxtMois11.Name = "TxtMois11"
        Me.TxtMois11.Size = New System.Drawing.Size(58, 20)
        Me.TxtMois11.TabIndex = 10
        Me.TxtMois11.Text = "21"
        Me.TxtMois11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtMois10
        '
        Me.TxtMois10.BackColor = System.Drawing.Color.White
        Me.TxtMois10.ForeColor = System.Drawing.Color.Black
        Me.TxtMois10.Location = New System.Drawing.Point(162, 84)
        Me.TxtMois10.Name = "TxtMois10"
        Me.TxtMois10.Size = New System.Drawing.Size(58, 20)
        Me.TxtMois10.TabIndex = 9
        Me.TxtMois10.Text = "21"
        Me.TxtMois10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtMois9
        '
        Me.TxtMois9.BackColor = System.Drawing.Color.White
        Me.TxtMois9.ForeColor = System.Drawing.Color.Black
        Me.TxtMois9.Location = New System.Drawing.Point(162, 58)
        Me.TxtMois9.Name = "TxtMois9"
        Me.TxtMois9.Size = New System.Drawing.Size(58, 20)
        Me.TxtMois9.TabIndex = 8
        Me.TxtMois9.Text = "21"
        Me.TxtMois9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtMois8
        '
        Me.TxtMois8.BackColor = System.Drawing.Color.White
        Me.TxtMois8.ForeColor = System.Drawing.Color.Black
        Me.TxtMois8.Location = New System.Drawing.Point(162, 32)
        Me.TxtMois8.Name = "TxtMois8"
        Me.TxtMois8.Size = New System.Drawing.Size(58, 20)
        Me.TxtMois8.TabIndex = 7
        Me.TxtMois8.Text = "21"
        Me.TxtMois8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtMois7
        '
        Me.TxtMois7.BackColor = System.Drawing.Color.White
        Me.TxtMois7.ForeColor = System.Drawing.Color.Black
        Me.TxtMois7.Location = New System.Drawing.Point(162, 6)
        Me.TxtMois7.Name = "TxtMois7"
        Me.TxtMois7.Size = New System.Drawing.Size(58, 20)
        Me.TxtMois7.TabIndex = 6
        Me.TxtMois7.Text = "21"
        Me.TxtMois7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtMois6
        '
        Me.TxtMois6.BackColor = System.Drawing.Color.White
        Me.TxtMois6.ForeColor = System.Drawing.Color.Black
        Me.TxtMois6.Location = New System.Drawing.Point(45, 138)
        Me.TxtMois6.Name = "TxtMois6"
        Me.TxtMois6.Size = New System.Drawing.Size(58, 20)
        Me.TxtMois6.TabIndex = 5
        Me.TxtMois6.Text = "21"
        Me.TxtMois6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtMois5
        '
        Me.TxtMois5.BackColor = System.Drawing.Color.White
        Me.TxtMois5.ForeColor = System.Drawing.Color.Black
        Me.TxtMois5.Location = New System.Drawing.Point(45, 112)
        Me.TxtMois5.Name = "TxtMois5"
        Me.TxtMois5.Size = New System.Drawing.Size(58, 20)
        Me.TxtMois5.TabIndex = 4
        Me.TxtMois5.Text = "21"
        Me.TxtMois5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtMois4
        '
        Me.TxtMois4.BackColor = System.Drawing.Color.White
        Me.TxtMois4.ForeColor = System.Drawing.Color.Black
        Me.TxtMois4.Location = New System.Drawing.Point(45, 86)
        Me.TxtMois4.Name = "TxtMois4"
        Me.TxtMois4.Size = New System.Drawing.Size(58, 20)
        Me.TxtMois4.TabIndex = 3
        Me.TxtMois4.Text = "21"
        Me.TxtMois4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtMois3
        '
        Me.TxtMois3.BackColor = System.Drawing.Color.White
        Me.TxtMois3.ForeColor = System.Drawing.Color.Black
        Me.TxtMois3.Location = New System.Drawing.Point(45, 60)
        Me.TxtMois3.Name = "TxtMois3"
        Me.TxtMois3.Size = New System.Drawing.Size(58, 20)
        Me.TxtMois3.TabIndex = 2
        Me.TxtMois3.Text = "21"
        Me.TxtMois3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtMois2
        '
        Me.TxtMois2.BackColor = System.Drawing.Color.White
        Me.TxtMois2.ForeColor = System.Drawing.Color.Black
        Me.TxtMois2.Location = New System.Drawing.Point(45, 34)
        Me.TxtMois2.Name = "TxtMois2"
        Me.TxtMois2.Size = New System.Drawing.Size(58, 20)
        Me.TxtMois2.TabIndex = 1
        Me.TxtMois2.Text = "21"
        Me.TxtMois2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtMois1
        '
        Me.TxtMois1.BackColor = System.Drawing.Color.White
        Me.TxtMois1.ForeColor = System.Drawing.Color.Black
        Me.TxtMois1.Location = New System.Drawing.Point(45, 8)
        Me.TxtMois1.Name = "TxtMois1"
        Me.TxtMois1.Size = New System.Drawing.Size(58, 20)
        Me.TxtMois1.TabIndex = 0
        Me.TxtMois1.Text = "21"
        Me.TxtMois1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LblMois1
        '
        Me.LblMois1.AutoSize = True
        Me.LblMois1.ForeColor = System.Drawing.Color.Black
        Me.LblMois1.Location = New System.Drawing.Point(7, 13)
        Me.LblMois1.Name = "LblMois1"
        Me.LblMois1.Size = New System.Drawing.Size(38, 13)
        Me.LblMois1.TabIndex = 1
        Me.LblMois1.Text = "janvier"
        '
        'GlissiereLatitude
        '
        Me.GlissiereLatitude.AutoSize = False
        Me.GlissiereLatitude.LargeChange = 1
        Me.GlissiereLatitude.Location = New System.Drawing.Point(7, 41)
        Me.GlissiereLatitude.Maximum = 90
        Me.GlissiereLatitude.Minimum = -90
        Me.GlissiereLatitude.Name = "GlissiereLatitude"
        Me.GlissiereLatitude.Size = New System.Drawing.Size(94, 18)
        Me.GlissiereLatitude.TabIndex = 5
        Me.GlissiereLatitude.Value = 48
        '
        'GlissiereAngle
        '
        Me.GlissiereAngle.AutoSize = False
        Me.GlissiereAngle.LargeChange = 2
        Me.GlissiereAngle.Location = New System.Drawing.Point(198, 41)
        Me.GlissiereAngle.Maximum = 360
        Me.GlissiereAngle.Minimum = 180
        Me.GlissiereAngle.Name = "GlissiereAngle"
        Me.GlissiereAngle.Size = New System.Drawing.Size(94, 18)
        Me.GlissiereAngle.SmallChange = 2
        Me.GlissiereAngle.TabIndex = 7
        Me.GlissiereAngle.Value = 240
        '
        'LblEpaisseur
        '
        Me.LblEpaisseur.ForeColor = System.Drawing.Color.Black
        Me.LblEpaisseur.Location = New System.Drawing.Point(287, 0)
        Me.LblEpaisseur.Name = "LblEpaisseur"
        Me.LblEpaisseur.Size = New System.Drawing.Size(79, 20)
        Me.LblEpaisseur.TabIndex = 29
        Me.LblEpaisseur.Text = "Ep. des traits"
        Me.LblEpaisseur.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblAzimut
        '
        Me.LblAzimut.AutoSize = True
        Me.LblAzimut.ForeColor = System.Drawing.Color.Black
        Me.LblAzimut.Location = New System.Drawing.Point(984, 7)
        Me.LblAzimut.Name = "LblAzimut"
        Me.LblAzimut.Size = New System.Drawing.Size(57, 13)
        Me.LblAzimut.TabIndex = 30
        Me.LblAzimut.Text = "Azimut (°) :"
        '
        'LblHauteur
        '
        Me.LblHauteur.AutoSize = True
        Me.LblHauteur.ForeColor = System.Drawing.Color.Black
        Me.LblHauteur.Location = New System.Drawing.Point(984, 33)
        Me.LblHauteur.Name = "LblHauteur"
        Me.LblHauteur.Size = New System.Drawing.Size(64, 13)
        Me.LblHauteur.TabIndex = 31
        Me.LblHauteur.Text = "Hauteur (°) :"
        '
        'Lbl_Azimut
        '
        Me.Lbl_Azimut.Location = New System.Drawing.Point(1047, 7)
        Me.Lbl_Azimut.Name = "Lbl_Azimut"
        Me.Lbl_Azimut.Size = New System.Drawing.Size(50, 14)
        Me.Lbl_Azimut.TabIndex = 32
        '
        'Lbl_Hauteur
        '
        Me.Lbl_Hauteur.Location = New System.Drawing.Point(1047, 33)
        Me.Lbl_Hauteur.Name = "Lbl_Hauteur"
        Me.Lbl_Hauteur.Size = New System.Drawing.Size(50, 14)
        Me.Lbl_Hauteur.TabIndex = 33
        '
        'GrpLatitude
        '
        Me.GrpLatitude.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GrpLatitude.Controls.Add(Me.OptVille2)
        Me.GrpLatitude.Controls.Add(Me.OptVille1)
        Me.GrpLatitude.Controls.Add(Me.BarreProgress)
        Me.GrpLatitude.Controls.Add(Me.GrilleVilles)
        Me.GrpLatitude.Controls.Add(Me.LblNomVille)
        Me.GrpLatitude.Controls.Add(Me.TxtRecherche)
        Me.GrpLatitude.Location = New System.Drawing.Point(546, 369)
        Me.GrpLatitude.Name = "GrpLatitude"
        Me.GrpLatitude.Size = New System.Drawing.Size(400, 218)
        Me.GrpLatitude.TabIndex = 38
        Me.GrpLatitude.Visible = False
        '
        'OptVille2
        '
        Me.OptVille2.AutoSize = True
        Me.OptVille2.ForeColor = System.Drawing.Color.Black
        Me.OptVille2.Location = New System.Drawing.Point(222, 32)
        Me.OptVille2.Name = "OptVille2"
        Me.OptVille2.Size = New System.Drawing.Size(165, 17)
        Me.OptVille2.TabIndex = 6
        Me.OptVille2.Text = "Recherche par le code postal"
        Me.OptVille2.UseVisualStyleBackColor = True
        '
        'OptVille1
        '
        Me.OptVille1.AutoSize = True
        Me.OptVille1.Checked = True
        Me.OptVille1.ForeColor = System.Drawing.Color.Black
        Me.OptVille1.Location = New System.Drawing.Point(222, 8)
        Me.OptVille1.Name = "OptVille1"
        Me.OptVille1.Size = New System.Drawing.Size(177, 17)
        Me.OptVille1.TabIndex = 5
        Me.OptVille1.TabStop = True
        Me.OptVille1.Text = "Recherche par le nom de la ville"
        Me.OptVille1.UseVisualStyleBackColor = True
        '
        'BarreProgress
        '
        Me.BarreProgress.Location = New System.Drawing.Point(7, 199)
        Me.BarreProgress.Name = "BarreProgress"
        Me.BarreProgress.Size = New System.Drawing.Size(382, 14)
        Me.BarreProgress.TabIndex = 4
        '
        'GrilleVilles
        '
        Me.GrilleVilles.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.GrilleVilles.AllowUserToAddRows = False
        Me.GrilleVilles.AllowUserToDeleteRows = False
        Me.GrilleVilles.AllowUserToResizeColumns = False
        Me.GrilleVilles.AllowUserToResizeRows = False
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.Black
        Me.GrilleVilles.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle5
        Me.GrilleVilles.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        Me.GrilleVilles.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.GrilleVilles.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.GrilleVilles.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3})
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GrilleVilles.DefaultCellStyle = DataGridViewCellStyle7
        Me.GrilleVilles.Location = New System.Drawing.Point(7, 60)
        Me.GrilleVilles.MultiSelect = False
        Me.GrilleVilles.Name = "GrilleVilles"
        Me.GrilleVilles.ReadOnly = True
        Me.GrilleVilles.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.GrilleVilles.RowHeadersVisible = False
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.Black
        Me.GrilleVilles.RowsDefaultCellStyle = DataGridViewCellStyle8
        Me.GrilleVilles.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GrilleVilles.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GrilleVilles.Size = New System.Drawing.Size(382, 133)
        Me.GrilleVilles.TabIndex = 3
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewTextBoxColumn1.HeaderText = "Villes"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 222
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Code postal"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 80
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Latitude"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 80
        '
        'LblNomVille
        '
        Me.LblNomVille.ForeColor = System.Drawing.Color.Black
        Me.LblNomVille.Location = New System.Drawing.Point(8, 13)
        Me.LblNomVille.Name = "LblNomVille"
        Me.LblNomVille.Size = New System.Drawing.Size(208, 13)
        Me.LblNomVille.TabIndex = 2
        Me.LblNomVille.Text = "Champ de recherche"
        '
        'TxtRecherche
        '
        Me.TxtRecherche.BackColor = System.Drawing.Color.White
        Me.TxtRecherche.ForeColor = System.Drawing.Color.Black
        Me.TxtRecherche.Location = New System.Drawing.Point(6, 31)
        Me.TxtRecherche.Name = "TxtRecherche"
        Me.TxtRecherche.Size = New System.Drawing.Size(211, 20)
        Me.TxtRecherche.TabIndex = 1
        '
        'LblDegres
        '
        Me.LblDegres.BackColor = System.Drawing.Color.White
        Me.LblDegres.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblDegres.Location = New System.Drawing.Point(12, 65)
        Me.LblDegres.Name = "LblDegres"
        Me.LblDegres.Size = New System.Drawing.Size(89, 20)
        Me.LblDegres.TabIndex = 39
        Me.LblDegres.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtConversion1
        '
        Me.TxtConversion1.BackColor = System.Drawing.Color.White
        Me.TxtConversion1.ForeColor = System.Drawing.Color.Black
        Me.TxtConversion1.Location = New System.Drawing.Point(117, 5)
        Me.TxtConversion1.Name = "TxtConversion1"
        Me.TxtConversion1.Size = New System.Drawing.Size(97, 20)
        Me.TxtConversion1.TabIndex = 41
        Me.TxtConversion1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GrpConversion
        '
        Me.GrpConversion.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GrpConversion.Controls.Add(Me.BtnConversion_Annuler)
        Me.GrpConversion.Controls.Add(Me.BtnConversion_OK)
        Me.GrpConversion.Controls.Add(Me.LblConversion2)
        Me.GrpConversion.Controls.Add(Me.LblConversion1)
        Me.GrpConversion.Controls.Add(Me.TxtConversion2)
        Me.GrpConversion.Controls.Add(Me.TxtConversion1)
        Me.GrpConversion.Location = New System.Drawing.Point(260, 176)
        Me.GrpConversion.Name = "GrpConversion"
        Me.GrpConversion.Size = New System.Drawing.Size(225, 87)
        Me.GrpConversion.TabIndex = 42
        Me.GrpConversion.Visible = False
        '
        'LblConversion2
        '
        Me.LblConversion2.AutoSize = True
        Me.LblConversion2.ForeColor = System.Drawing.Color.Black
        Me.LblConversion2.Location = New System.Drawing.Point(3, 8)
        Me.LblConversion2.Name = "LblConversion2"
        Me.LblConversion2.Size = New System.Drawing.Size(110, 13)
        Me.LblConversion2.TabIndex = 44
        Me.LblConversion2.Text = "Degrés sexagésimaux"
        '
        'LblConversion1
        '
        Me.LblConversion1.AutoSize = True
        Me.LblConversion1.ForeColor = System.Drawing.Color.Black
        Me.LblConversion1.Location = New System.Drawing.Point(3, 34)
        Me.LblConversion1.Name = "LblConversion1"
        Me.LblConversion1.Size = New System.Drawing.Size(89, 13)
        Me.LblConversion1.TabIndex = 43
        Me.LblConversion1.Text = "Degrés décimaux"
        '
        'TxtConversion2
        '
        Me.TxtConversion2.BackColor = System.Drawing.Color.White
        Me.TxtConversion2.ForeColor = System.Drawing.Color.Black
        Me.TxtConversion2.Location = New System.Drawing.Point(117, 31)
        Me.TxtConversion2.Name = "TxtConversion2"
        Me.TxtConversion2.ReadOnly = True
        Me.TxtConversion2.Size = New System.Drawing.Size(97, 20)
        Me.TxtConversion2.TabIndex = 42
        Me.TxtConversion2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'BtnQuitter
        '
        Me.BtnQuitter.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnQuitter.Image = My.Resources.Resources.Fermer
        Me.BtnQuitter.Location = New System.Drawing.Point(104, 65)
        Me.BtnQuitter.Name = "BtnQuitter"
        Me.BtnQuitter.Size = New System.Drawing.Size(27, 23)
        Me.BtnQuitter.TabIndex = 36
        Me.Commentaire.SetToolTip(Me.BtnQuitter, "Fermer Diagsol")
        Me.BtnQuitter.UseVisualStyleBackColor = True
        '
        'BtnConversion_Annuler
        '
        Me.BtnConversion_Annuler.Image = My.Resources.Resources.Annuler
        Me.BtnConversion_Annuler.Location = New System.Drawing.Point(187, 59)
        Me.BtnConversion_Annuler.Name = "BtnConversion_Annuler"
        Me.BtnConversion_Annuler.Size = New System.Drawing.Size(27, 23)
        Me.BtnConversion_Annuler.TabIndex = 46
        Me.Commentaire.SetToolTip(Me.BtnConversion_Annuler, "Vider la grille et effacer les masques")
        Me.BtnConversion_Annuler.UseVisualStyleBackColor = True
        '
        'BtnConversion_OK
        '
        Me.BtnConversion_OK.Image = My.Resources.Resources.OK2
        Me.BtnConversion_OK.Location = New System.Drawing.Point(6, 56)
        Me.BtnConversion_OK.Name = "BtnConversion_OK"
        Me.BtnConversion_OK.Size = New System.Drawing.Size(27, 23)
        Me.BtnConversion_OK.TabIndex = 45
        Me.Commentaire.SetToolTip(Me.BtnConversion_OK, "Tracer les masques")
        Me.BtnConversion_OK.UseVisualStyleBackColor = True
        '
        'BtnComJours
        '
        Me.BtnComJours.Image = My.Resources.Resources.Comment
        Me.BtnComJours.Location = New System.Drawing.Point(172, 3)
        Me.BtnComJours.Name = "BtnComJours"
        Me.BtnComJours.Size = New System.Drawing.Size(27, 23)
        Me.BtnComJours.TabIndex = 1
        Me.Commentaire.SetToolTip(Me.BtnComJours, "Commentaire")
        Me.BtnComJours.UseVisualStyleBackColor = True
        '
        'BtnJours_Annuler
        '
        Me.BtnJours_Annuler.Image = My.Resources.Resources.Annuler
        Me.BtnJours_Annuler.Location = New System.Drawing.Point(205, 3)
        Me.BtnJours_Annuler.Name = "BtnJours_Annuler"
        Me.BtnJours_Annuler.Size = New System.Drawing.Size(27, 23)
        Me.BtnJours_Annuler.TabIndex = 2
        Me.Commentaire.SetToolTip(Me.BtnJours_Annuler, "Vider la grille et effacer les masques")
        Me.BtnJours_Annuler.UseVisualStyleBackColor = True
        '
        'BtnJours_OK
        '
        Me.BtnJours_OK.Image = My.Resources.Resources.OK2
        Me.BtnJours_OK.Location = New System.Drawing.Point(13, 3)
        Me.BtnJours_OK.Name = "BtnJours_OK"
        Me.BtnJours_OK.Size = New System.Drawing.Size(27, 23)
        Me.BtnJours_OK.TabIndex = 0
        Me.Commentaire.SetToolTip(Me.BtnJours_OK, "Tracer les masques")
        Me.BtnJours_OK.UseVisualStyleBackColor = True
        '
        'BtnComMasques
        '
        Me.BtnComMasques.Image = My.Resources.Resources.Comment
        Me.BtnComMasques.Location = New System.Drawing.Point(144, 3)
        Me.BtnComMasques.Name = "BtnComMasques"
        Me.BtnComMasques.Size = New System.Drawing.Size(27, 23)
        Me.BtnComMasques.TabIndex = 1
        Me.Commentaire.SetToolTip(Me.BtnComMasques, "Commentaire")
        Me.BtnComMasques.UseVisualStyleBackColor = True
        '
        'BtnMasque_Annuler
        '
        Me.BtnMasque_Annuler.Image = My.Resources.Resources.Annuler
        Me.BtnMasque_Annuler.Location = New System.Drawing.Point(177, 3)
        Me.BtnMasque_Annuler.Name = "BtnMasque_Annuler"
        Me.BtnMasque_Annuler.Size = New System.Drawing.Size(27, 23)
        Me.BtnMasque_Annuler.TabIndex = 2
        Me.Commentaire.SetToolTip(Me.BtnMasque_Annuler, "Vider la grille et effacer les masques")
        Me.BtnMasque_Annuler.UseVisualStyleBackColor = True
        '
        'BtnMasque_OK
        '
        Me.BtnMasque_OK.Image = My.Resources.Resources.OK2
        Me.BtnMasque_OK.Location = New System.Drawing.Point(13, 3)
        Me.BtnMasque_OK.Name = "BtnMasque_OK"
        Me.BtnMasque_OK.Size = New System.Drawing.Size(27, 23)
        Me.BtnMasque_OK.TabIndex = 0
        Me.Commentaire.SetToolTip(Me.BtnMasque_OK, "Tracer les masques")
        Me.BtnMasque_OK.UseVisualStyleBackColor = True
        '
        'PicGraph
        '
        Me.PicGraph.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PicGraph.BackColor = System.Drawing.Color.White
        Me.PicGraph.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PicGraph.Cursor = System.Windows.Forms.Cursors.Default
        Me.PicGraph.Location = New System.Drawing.Point(12, 91)
        Me.PicGraph.Name = "PicGraph"
        Me.PicGraph.Size = New System.Drawing.Size(1084, 662)
        Me.PicGraph.TabIndex = 4
        Me.PicGraph.TabStop = False
        '
        'BtnAide
        '
        Me.BtnAide.Image = My.Resources.Resources.Aide
        Me.BtnAide.Location = New System.Drawing.Point(266, 65)
        Me.BtnAide.Name = "BtnAide"
        Me.BtnAide.Size = New System.Drawing.Size(27, 23)
        Me.BtnAide.TabIndex = 12
        Me.Commentaire.SetToolTip(Me.BtnAide, "Aide sur Diagsol")
        Me.BtnAide.UseVisualStyleBackColor = True
        '
        'BtnImprimer
        '
        Me.BtnImprimer.Image = My.Resources.Resources.Imprimer
        Me.BtnImprimer.Location = New System.Drawing.Point(233, 65)
        Me.BtnImprimer.Name = "BtnImprimer"
        Me.BtnImprimer.Size = New System.Drawing.Size(27, 23)
        Me.BtnImprimer.TabIndex = 11
        Me.Commentaire.SetToolTip(Me.BtnImprimer, "Imprimer")
        Me.BtnImprimer.UseVisualStyleBackColor = True
        '
        'BtnApercu
        '
        Me.BtnApercu.Image = My.Resources.Resources.Aperçu
        Me.BtnApercu.Location = New System.Drawing.Point(202, 65)
        Me.BtnApercu.Name = "BtnApercu"
        Me.BtnApercu.Size = New System.Drawing.Size(27, 23)
        Me.BtnApercu.TabIndex = 10
        Me.Commentaire.SetToolTip(Me.BtnApercu, "Aperçu avant impression")
        Me.BtnApercu.UseVisualStyleBackColor = True
        '
        'BtnMasque
        '
        Me.BtnMasque.Image = CType(resources.GetObject("BtnMasque.Image"), System.Drawing.Image)
        Me.BtnMasque.Location = New System.Drawing.Point(169, 65)
        Me.BtnMasque.Name = "BtnMasque"
        Me.BtnMasque.Size = New System.Drawing.Size(27, 23)
        Me.BtnMasque.TabIndex = 9
        Me.Commentaire.SetToolTip(Me.BtnMasque, "Saisir les couples d'angles des masques (azimut et hauteur)")
        Me.BtnMasque.UseVisualStyleBackColor = True
        '
        'BtnTracer
        '
        Me.BtnTracer.Image = My.Resources.Resources.tracer
        Me.BtnTracer.Location = New System.Drawing.Point(136, 65)
        Me.BtnTracer.Name = "BtnTracer"
        Me.BtnTracer.Size = New System.Drawing.Size(27, 23)
        Me.BtnTracer.TabIndex = 8
        Me.Commentaire.SetToolTip(Me.BtnTracer, "Tracer le diagramme solaire")
        Me.BtnTracer.UseVisualStyleBackColor = True
        '
        'FrmGraphique
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnQuitter
        Me.ClientSize = New System.Drawing.Size(1108, 765)
        Me.Controls.Add(Me.BtnAngle)
        Me.Controls.Add(Me.GrpLatitude)
        Me.Controls.Add(Me.GrpConversion)
        Me.Controls.Add(Me.GrpMois)
        Me.Controls.Add(Me.BtnLatitude)
        Me.Controls.Add(Me.Lbl_Hauteur)
        Me.Controls.Add(Me.Lbl_Azimut)
        Me.Controls.Add(Me.LblHauteur)
        Me.Controls.Add(Me.LblAzimut)
        Me.Controls.Add(Me.LblEpaisseur)
        Me.Controls.Add(Me.TxtEpaisseur)
        Me.Controls.Add(Me.GlissiereAngle)
        Me.Controls.Add(Me.GlissiereLatitude)
        Me.Controls.Add(Me.LblComJours)
        Me.Controls.Add(Me.BtnJours)
        Me.Controls.Add(Me.LblComMasques)
        Me.Controls.Add(Me.CadreMasque)
        Me.Controls.Add(Me.GrilleMasque)
        Me.Controls.Add(Me.GlissiereJour)
        Me.Controls.Add(Me.GrpLeverCoucher)
        Me.Controls.Add(Me.LblAngle)
        Me.Controls.Add(Me.TxtAngle)
        Me.Controls.Add(Me.GrpQuadrillage)
        Me.Controls.Add(Me.LblJour)
        Me.Controls.Add(Me.TxtJours)
        Me.Controls.Add(Me.LblLatitude)
        Me.Controls.Add(Me.TxtLatitude)
        Me.Controls.Add(Me.PicGraph)
        Me.Controls.Add(Me.LblDegres)
        Me.Controls.Add(Me.BtnConversion)
        Me.Controls.Add(Me.BtnAide)
        Me.Controls.Add(Me.BtnImprimer)
        Me.Controls.Add(Me.BtnApercu)
        Me.Controls.Add(Me.BtnMasque)
        Me.Controls.Add(Me.BtnTracer)
        Me.Controls.Add(Me.BtnQuitter)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmGraphique"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DiagSol"
        CType(Me.BoiteErreur, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpQuadrillage.ResumeLayout(False)
        Me.GrpQuadrillage.PerformLayout()
        CType(Me.GrilleLeverCoucher, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpLeverCoucher.ResumeLayout(False)
        CType(Me.GlissiereJour, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrilleMasque, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CadreMasque.ResumeLayout(False)
        Me.GrpMois.ResumeLayout(False)
        Me.GrpMois.PerformLayout()
        Me.CadreJours.ResumeLayout(False)
        CType(Me.GlissiereLatitude, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GlissiereAngle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpLatitude.ResumeLayout(False)
        Me.GrpLatitude.PerformLayout()
        CType(Me.GrilleVilles, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpConversion.ResumeLayout(False)
        Me.GrpConversion.PerformLayout()
        CType(Me.PicGraph, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
